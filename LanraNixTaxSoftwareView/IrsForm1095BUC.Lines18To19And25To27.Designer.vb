Partial Class IrsForm1095BUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'txtL23_Name
        '
        Me.txtL23_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL23_Name.TabIndex = 102
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label91.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label91.Location = New System.Drawing.Point(2, 4)
        Me.Label91.Name = "Label91"
        Me.Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label91.Size = New System.Drawing.Size(187, 15)
        Me.Label91.TabIndex = 400
        Me.Label91.Text = "(a) Name of covered individual(s)"
        '
        'txtL23_TIN
        '
        Me.txtL23_TIN.AcceptsReturn = True
        Me.txtL23_TIN.BackColor = System.Drawing.Color.White
        Me.txtL23_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL23_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL23_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL23_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL23_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL23_TIN.MaxLength = 11
        Me.txtL23_TIN.Name = "txtL23_TIN"
        Me.txtL23_TIN.ReadOnly = True
        Me.txtL23_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL23_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL23_TIN.TabIndex = 344
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label90.Location = New System.Drawing.Point(4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label90.Size = New System.Drawing.Size(61, 43)
        Me.Label90.TabIndex = 400
        Me.Label90.Text = "(b) SSN or other TIN"
        '
        'Panel266
        '
        Me.Panel266.BackColor = System.Drawing.Color.Transparent
        Me.Panel266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel266.Controls.Add(Me.Label82)
        Me.Panel266.Location = New System.Drawing.Point(494, 54)
        Me.Panel266.Name = "Panel266"
        Me.Panel266.Size = New System.Drawing.Size(33, 34)
        Me.Panel266.TabIndex = 1910
        Me.Panel266.TabStop = True
        '
        'DtpL23_Dob
        '
        Me.DtpL23_Dob.AcceptsReturn = True
        Me.DtpL23_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL23_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL23_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL23_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL23_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL23_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL23_Dob.MaxLength = 10
        Me.DtpL23_Dob.Name = "DtpL23_Dob"
        Me.DtpL23_Dob.ReadOnly = True
        Me.DtpL23_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL23_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL23_Dob.TabIndex = 1
        Me.DtpL23_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel273
        '
        Me.Panel273.BackColor = System.Drawing.Color.Transparent
        Me.Panel273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel273.Controls.Add(Me.chkIs23AllMonths)
        Me.Panel273.Location = New System.Drawing.Point(323, 87)
        Me.Panel273.Name = "Panel273"
        Me.Panel273.Size = New System.Drawing.Size(45, 26)
        Me.Panel273.TabIndex = 105
        Me.Panel273.TabStop = True
        '
        'chkIs23AllMonths
        '
        Me.chkIs23AllMonths.AutoSize = True
        Me.chkIs23AllMonths.Enabled = False
        Me.chkIs23AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs23AllMonths.Name = "chkIs23AllMonths"
        Me.chkIs23AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23AllMonths.TabIndex = 482
        Me.chkIs23AllMonths.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label89.Location = New System.Drawing.Point(2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label89.Size = New System.Drawing.Size(66, 56)
        Me.Label89.TabIndex = 400
        Me.Label89.Text = "(c) DOB (If SSN or other TIN is not available)"
        '
        'Panel275
        '
        Me.Panel275.BackColor = System.Drawing.Color.Transparent
        Me.Panel275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel275.Controls.Add(Me.Label89)
        Me.Panel275.Location = New System.Drawing.Point(253, 29)
        Me.Panel275.Name = "Panel275"
        Me.Panel275.Size = New System.Drawing.Size(71, 59)
        Me.Panel275.TabIndex = 1897
        Me.Panel275.TabStop = True
        '
        'Panel278
        '
        Me.Panel278.BackColor = System.Drawing.Color.Transparent
        Me.Panel278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel278.Controls.Add(Me.txtL23_TIN)
        Me.Panel278.Location = New System.Drawing.Point(183, 87)
        Me.Panel278.Name = "Panel278"
        Me.Panel278.Size = New System.Drawing.Size(71, 26)
        Me.Panel278.TabIndex = 103
        Me.Panel278.TabStop = True
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label88.Location = New System.Drawing.Point(-2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(54, 56)
        Me.Label88.TabIndex = 400
        Me.Label88.Text = "(d) Covered all 12 months"
        '
        'Panel274
        '
        Me.Panel274.BackColor = System.Drawing.Color.Transparent
        Me.Panel274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel274.Controls.Add(Me.Label88)
        Me.Panel274.Location = New System.Drawing.Point(323, 29)
        Me.Panel274.Name = "Panel274"
        Me.Panel274.Size = New System.Drawing.Size(45, 59)
        Me.Panel274.TabIndex = 1898
        Me.Panel274.TabStop = True
        '
        'Panel279
        '
        Me.Panel279.BackColor = System.Drawing.Color.Transparent
        Me.Panel279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel279.Controls.Add(Me.Label91)
        Me.Panel279.Location = New System.Drawing.Point(5, 29)
        Me.Panel279.Name = "Panel279"
        Me.Panel279.Size = New System.Drawing.Size(179, 59)
        Me.Panel279.TabIndex = 1893
        Me.Panel279.TabStop = True
        '
        'Panel280
        '
        Me.Panel280.BackColor = System.Drawing.Color.Transparent
        Me.Panel280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel280.Controls.Add(Me.txtL23_Name)
        Me.Panel280.Controls.Add(Me.Label92)
        Me.Panel280.Location = New System.Drawing.Point(5, 87)
        Me.Panel280.Name = "Panel280"
        Me.Panel280.Size = New System.Drawing.Size(179, 26)
        Me.Panel280.TabIndex = 102
        Me.Panel280.TabStop = True
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label92.Location = New System.Drawing.Point(0, 4)
        Me.Label92.Name = "Label92"
        Me.Label92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label92.Size = New System.Drawing.Size(20, 14)
        Me.Label92.TabIndex = 476
        Me.Label92.Text = "29"
        '
        'Panel276
        '
        Me.Panel276.BackColor = System.Drawing.Color.Transparent
        Me.Panel276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel276.Controls.Add(Me.DtpL23_Dob)
        Me.Panel276.Location = New System.Drawing.Point(253, 87)
        Me.Panel276.Name = "Panel276"
        Me.Panel276.Size = New System.Drawing.Size(71, 26)
        Me.Panel276.TabIndex = 104
        Me.Panel276.TabStop = True
        '
        'Panel277
        '
        Me.Panel277.BackColor = System.Drawing.Color.Transparent
        Me.Panel277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel277.Controls.Add(Me.Label90)
        Me.Panel277.Location = New System.Drawing.Point(183, 29)
        Me.Panel277.Name = "Panel277"
        Me.Panel277.Size = New System.Drawing.Size(71, 59)
        Me.Panel277.TabIndex = 1895
        Me.Panel277.TabStop = True
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label81.Location = New System.Drawing.Point(-1, 9)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(34, 17)
        Me.Label81.TabIndex = 475
        Me.Label81.Text = "June"
        '
        'Panel258
        '
        Me.Panel258.BackColor = System.Drawing.Color.Transparent
        Me.Panel258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel258.Controls.Add(Me.chkIs23June)
        Me.Panel258.Location = New System.Drawing.Point(525, 87)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(33, 26)
        Me.Panel258.TabIndex = 111
        Me.Panel258.TabStop = True
        '
        'chkIs23June
        '
        Me.chkIs23June.AutoSize = True
        Me.chkIs23June.Enabled = False
        Me.chkIs23June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23June.Name = "chkIs23June"
        Me.chkIs23June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23June.TabIndex = 483
        Me.chkIs23June.UseVisualStyleBackColor = True
        '
        'Panel149
        '
        Me.Panel149.BackColor = System.Drawing.Color.Transparent
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.chkIs19April)
        Me.Panel149.Location = New System.Drawing.Point(457, 191)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(33, 32)
        Me.Panel149.TabIndex = 45
        Me.Panel149.TabStop = True
        '
        'chkIs19April
        '
        Me.chkIs19April.AutoSize = True
        Me.chkIs19April.Enabled = False
        Me.chkIs19April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19April.Name = "chkIs19April"
        Me.chkIs19April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19April.TabIndex = 483
        Me.chkIs19April.UseVisualStyleBackColor = True
        '
        'Panel260
        '
        Me.Panel260.BackColor = System.Drawing.Color.Transparent
        Me.Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel260.Controls.Add(Me.Label76)
        Me.Panel260.Location = New System.Drawing.Point(683, 54)
        Me.Panel260.Name = "Panel260"
        Me.Panel260.Size = New System.Drawing.Size(33, 34)
        Me.Panel260.TabIndex = 1916
        Me.Panel260.TabStop = True
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label76.Location = New System.Drawing.Point(2, 9)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(28, 17)
        Me.Label76.TabIndex = 475
        Me.Label76.Text = "Nov"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label75.Location = New System.Drawing.Point(2, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(28, 17)
        Me.Label75.TabIndex = 475
        Me.Label75.Text = "Dec"
        '
        'Panel147
        '
        Me.Panel147.BackColor = System.Drawing.Color.Transparent
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.chkIs19July)
        Me.Panel147.Location = New System.Drawing.Point(550, 191)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(33, 32)
        Me.Panel147.TabIndex = 48
        Me.Panel147.TabStop = True
        '
        'chkIs19July
        '
        Me.chkIs19July.AutoSize = True
        Me.chkIs19July.Enabled = False
        Me.chkIs19July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19July.Name = "chkIs19July"
        Me.chkIs19July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19July.TabIndex = 483
        Me.chkIs19July.UseVisualStyleBackColor = True
        '
        'Panel148
        '
        Me.Panel148.BackColor = System.Drawing.Color.Transparent
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.chkIs19May)
        Me.Panel148.Location = New System.Drawing.Point(488, 191)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(33, 32)
        Me.Panel148.TabIndex = 46
        Me.Panel148.TabStop = True
        '
        'chkIs19May
        '
        Me.chkIs19May.AutoSize = True
        Me.chkIs19May.Enabled = False
        Me.chkIs19May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19May.Name = "chkIs19May"
        Me.chkIs19May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19May.TabIndex = 483
        Me.chkIs19May.UseVisualStyleBackColor = True
        '
        'Panel150
        '
        Me.Panel150.BackColor = System.Drawing.Color.Transparent
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.chkIs19Mar)
        Me.Panel150.Location = New System.Drawing.Point(426, 191)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(33, 32)
        Me.Panel150.TabIndex = 44
        Me.Panel150.TabStop = True
        '
        'chkIs19Mar
        '
        Me.chkIs19Mar.AutoSize = True
        Me.chkIs19Mar.Enabled = False
        Me.chkIs19Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Mar.Name = "chkIs19Mar"
        Me.chkIs19Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Mar.TabIndex = 483
        Me.chkIs19Mar.UseVisualStyleBackColor = True
        '
        'Panel152
        '
        Me.Panel152.BackColor = System.Drawing.Color.Transparent
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.chkIs19June)
        Me.Panel152.Location = New System.Drawing.Point(519, 191)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(33, 32)
        Me.Panel152.TabIndex = 47
        Me.Panel152.TabStop = True
        '
        'chkIs19June
        '
        Me.chkIs19June.AutoSize = True
        Me.chkIs19June.Enabled = False
        Me.chkIs19June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19June.Name = "chkIs19June"
        Me.chkIs19June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19June.TabIndex = 483
        Me.chkIs19June.UseVisualStyleBackColor = True
        '
        'Panel153
        '
        Me.Panel153.BackColor = System.Drawing.Color.Transparent
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.chkIs19Jan)
        Me.Panel153.Location = New System.Drawing.Point(363, 191)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(33, 32)
        Me.Panel153.TabIndex = 43
        Me.Panel153.TabStop = True
        '
        'chkIs19Jan
        '
        Me.chkIs19Jan.AutoSize = True
        Me.chkIs19Jan.Enabled = False
        Me.chkIs19Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Jan.Name = "chkIs19Jan"
        Me.chkIs19Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Jan.TabIndex = 483
        Me.chkIs19Jan.UseVisualStyleBackColor = True
        '
        'Panel155
        '
        Me.Panel155.BackColor = System.Drawing.Color.Transparent
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.DtpL19_Dob)
        Me.Panel155.Location = New System.Drawing.Point(251, 191)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(71, 32)
        Me.Panel155.TabIndex = 41
        Me.Panel155.TabStop = True
        '
        'DtpL19_Dob
        '
        Me.DtpL19_Dob.AcceptsReturn = True
        Me.DtpL19_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL19_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL19_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL19_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL19_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL19_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL19_Dob.MaxLength = 10
        Me.DtpL19_Dob.Name = "DtpL19_Dob"
        Me.DtpL19_Dob.ReadOnly = True
        Me.DtpL19_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL19_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL19_Dob.TabIndex = 1
        Me.DtpL19_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel156
        '
        Me.Panel156.BackColor = System.Drawing.Color.Transparent
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.txtL19_TIN)
        Me.Panel156.Location = New System.Drawing.Point(182, 191)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(71, 32)
        Me.Panel156.TabIndex = 40
        Me.Panel156.TabStop = True
        '
        'txtL19_TIN
        '
        Me.txtL19_TIN.AcceptsReturn = True
        Me.txtL19_TIN.BackColor = System.Drawing.Color.White
        Me.txtL19_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL19_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL19_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL19_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL19_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL19_TIN.MaxLength = 11
        Me.txtL19_TIN.Name = "txtL19_TIN"
        Me.txtL19_TIN.ReadOnly = True
        Me.txtL19_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL19_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL19_TIN.TabIndex = 344
        '
        'Panel151
        '
        Me.Panel151.BackColor = System.Drawing.Color.Transparent
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.chkIs19Feb)
        Me.Panel151.Location = New System.Drawing.Point(395, 191)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(33, 32)
        Me.Panel151.TabIndex = 43
        Me.Panel151.TabStop = True
        '
        'chkIs19Feb
        '
        Me.chkIs19Feb.AutoSize = True
        Me.chkIs19Feb.Enabled = False
        Me.chkIs19Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Feb.Name = "chkIs19Feb"
        Me.chkIs19Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Feb.TabIndex = 483
        Me.chkIs19Feb.UseVisualStyleBackColor = True
        '
        'Panel157
        '
        Me.Panel157.BackColor = System.Drawing.Color.Transparent
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.txtL19_Name)
        Me.Panel157.Controls.Add(Me.Label67)
        Me.Panel157.Location = New System.Drawing.Point(4, 191)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(179, 32)
        Me.Panel157.TabIndex = 39
        Me.Panel157.TabStop = True
        '
        'txtL19_Name
        '
        Me.txtL19_Name.AcceptsReturn = True
        Me.txtL19_Name.BackColor = System.Drawing.Color.White
        Me.txtL19_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL19_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL19_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL19_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL19_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL19_Name.MaxLength = 0
        Me.txtL19_Name.Name = "txtL19_Name"
        Me.txtL19_Name.ReadOnly = True
        Me.txtL19_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL19_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL19_Name.TabIndex = 477
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label67.Location = New System.Drawing.Point(0, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(20, 14)
        Me.Label67.TabIndex = 476
        Me.Label67.Text = "25"
        '
        'Panel259
        '
        Me.Panel259.BackColor = System.Drawing.Color.Transparent
        Me.Panel259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel259.Controls.Add(Me.Label75)
        Me.Panel259.Location = New System.Drawing.Point(715, 54)
        Me.Panel259.Name = "Panel259"
        Me.Panel259.Size = New System.Drawing.Size(33, 34)
        Me.Panel259.TabIndex = 1917
        Me.Panel259.TabStop = True
        '
        'Panel154
        '
        Me.Panel154.BackColor = System.Drawing.Color.Transparent
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.chkIs19AllMonths)
        Me.Panel154.Location = New System.Drawing.Point(320, 191)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(45, 32)
        Me.Panel154.TabIndex = 42
        Me.Panel154.TabStop = True
        '
        'chkIs19AllMonths
        '
        Me.chkIs19AllMonths.AutoSize = True
        Me.chkIs19AllMonths.Enabled = False
        Me.chkIs19AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs19AllMonths.Name = "chkIs19AllMonths"
        Me.chkIs19AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19AllMonths.TabIndex = 482
        Me.chkIs19AllMonths.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.chkIs18Nov)
        Me.Panel26.Location = New System.Drawing.Point(676, 160)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(33, 32)
        Me.Panel26.TabIndex = 37
        Me.Panel26.TabStop = True
        '
        'chkIs18Nov
        '
        Me.chkIs18Nov.AutoSize = True
        Me.chkIs18Nov.Enabled = False
        Me.chkIs18Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Nov.Name = "chkIs18Nov"
        Me.chkIs18Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Nov.TabIndex = 483
        Me.chkIs18Nov.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.chkIs18Oct)
        Me.Panel28.Location = New System.Drawing.Point(644, 160)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(33, 32)
        Me.Panel28.TabIndex = 36
        Me.Panel28.TabStop = True
        '
        'chkIs18Oct
        '
        Me.chkIs18Oct.AutoSize = True
        Me.chkIs18Oct.Enabled = False
        Me.chkIs18Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Oct.Name = "chkIs18Oct"
        Me.chkIs18Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Oct.TabIndex = 483
        Me.chkIs18Oct.UseVisualStyleBackColor = True
        '
        'Panel265
        '
        Me.Panel265.BackColor = System.Drawing.Color.Transparent
        Me.Panel265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel265.Controls.Add(Me.Label81)
        Me.Panel265.Location = New System.Drawing.Point(525, 54)
        Me.Panel265.Name = "Panel265"
        Me.Panel265.Size = New System.Drawing.Size(33, 34)
        Me.Panel265.TabIndex = 1911
        Me.Panel265.TabStop = True
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.chkIs18Sep)
        Me.Panel29.Location = New System.Drawing.Point(613, 160)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(33, 32)
        Me.Panel29.TabIndex = 35
        Me.Panel29.TabStop = True
        '
        'chkIs18Sep
        '
        Me.chkIs18Sep.AutoSize = True
        Me.chkIs18Sep.Enabled = False
        Me.chkIs18Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Sep.Name = "chkIs18Sep"
        Me.chkIs18Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Sep.TabIndex = 483
        Me.chkIs18Sep.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label80.Location = New System.Drawing.Point(2, 9)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(29, 17)
        Me.Label80.TabIndex = 475
        Me.Label80.Text = "July"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Transparent
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.chkIs18Aug)
        Me.Panel32.Location = New System.Drawing.Point(582, 160)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(33, 32)
        Me.Panel32.TabIndex = 34
        Me.Panel32.TabStop = True
        '
        'chkIs18Aug
        '
        Me.chkIs18Aug.AutoSize = True
        Me.chkIs18Aug.Enabled = False
        Me.chkIs18Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Aug.Name = "chkIs18Aug"
        Me.chkIs18Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Aug.TabIndex = 483
        Me.chkIs18Aug.UseVisualStyleBackColor = True
        '
        'Panel264
        '
        Me.Panel264.BackColor = System.Drawing.Color.Transparent
        Me.Panel264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel264.Controls.Add(Me.Label80)
        Me.Panel264.Location = New System.Drawing.Point(557, 54)
        Me.Panel264.Name = "Panel264"
        Me.Panel264.Size = New System.Drawing.Size(33, 34)
        Me.Panel264.TabIndex = 1912
        Me.Panel264.TabStop = True
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Transparent
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.chkIs18Dec)
        Me.Panel33.Location = New System.Drawing.Point(708, 160)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(33, 32)
        Me.Panel33.TabIndex = 38
        Me.Panel33.TabStop = True
        '
        'chkIs18Dec
        '
        Me.chkIs18Dec.AutoSize = True
        Me.chkIs18Dec.Enabled = False
        Me.chkIs18Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Dec.Name = "chkIs18Dec"
        Me.chkIs18Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Dec.TabIndex = 483
        Me.chkIs18Dec.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label79.Location = New System.Drawing.Point(2, 9)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(29, 17)
        Me.Label79.TabIndex = 475
        Me.Label79.Text = "Aug"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.chkIs18July)
        Me.Panel34.Location = New System.Drawing.Point(550, 160)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(33, 32)
        Me.Panel34.TabIndex = 33
        Me.Panel34.TabStop = True
        '
        'chkIs18July
        '
        Me.chkIs18July.AutoSize = True
        Me.chkIs18July.Enabled = False
        Me.chkIs18July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18July.Name = "chkIs18July"
        Me.chkIs18July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18July.TabIndex = 483
        Me.chkIs18July.UseVisualStyleBackColor = True
        '
        'Panel263
        '
        Me.Panel263.BackColor = System.Drawing.Color.Transparent
        Me.Panel263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel263.Controls.Add(Me.Label79)
        Me.Panel263.Location = New System.Drawing.Point(588, 54)
        Me.Panel263.Name = "Panel263"
        Me.Panel263.Size = New System.Drawing.Size(33, 34)
        Me.Panel263.TabIndex = 1913
        Me.Panel263.TabStop = True
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.chkIs18May)
        Me.Panel35.Location = New System.Drawing.Point(488, 160)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(33, 32)
        Me.Panel35.TabIndex = 31
        Me.Panel35.TabStop = True
        '
        'chkIs18May
        '
        Me.chkIs18May.AutoSize = True
        Me.chkIs18May.Enabled = False
        Me.chkIs18May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18May.Name = "chkIs18May"
        Me.chkIs18May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18May.TabIndex = 483
        Me.chkIs18May.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label78.Location = New System.Drawing.Point(2, 9)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(30, 17)
        Me.Label78.TabIndex = 475
        Me.Label78.Text = "Sept"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Transparent
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.chkIs18April)
        Me.Panel36.Location = New System.Drawing.Point(457, 160)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(33, 32)
        Me.Panel36.TabIndex = 30
        Me.Panel36.TabStop = True
        '
        'chkIs18April
        '
        Me.chkIs18April.AutoSize = True
        Me.chkIs18April.Enabled = False
        Me.chkIs18April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18April.Name = "chkIs18April"
        Me.chkIs18April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18April.TabIndex = 483
        Me.chkIs18April.UseVisualStyleBackColor = True
        '
        'Panel262
        '
        Me.Panel262.BackColor = System.Drawing.Color.Transparent
        Me.Panel262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel262.Controls.Add(Me.Label78)
        Me.Panel262.Location = New System.Drawing.Point(619, 54)
        Me.Panel262.Name = "Panel262"
        Me.Panel262.Size = New System.Drawing.Size(33, 34)
        Me.Panel262.TabIndex = 1914
        Me.Panel262.TabStop = True
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.Transparent
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.chkIs18Mar)
        Me.Panel39.Location = New System.Drawing.Point(426, 160)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(33, 32)
        Me.Panel39.TabIndex = 29
        Me.Panel39.TabStop = True
        '
        'chkIs18Mar
        '
        Me.chkIs18Mar.AutoSize = True
        Me.chkIs18Mar.Enabled = False
        Me.chkIs18Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Mar.Name = "chkIs18Mar"
        Me.chkIs18Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Mar.TabIndex = 483
        Me.chkIs18Mar.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label77.Location = New System.Drawing.Point(2, 9)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(29, 17)
        Me.Label77.TabIndex = 475
        Me.Label77.Text = "Oct"
        '
        'Panel261
        '
        Me.Panel261.BackColor = System.Drawing.Color.Transparent
        Me.Panel261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel261.Controls.Add(Me.Label77)
        Me.Panel261.Location = New System.Drawing.Point(651, 54)
        Me.Panel261.Name = "Panel261"
        Me.Panel261.Size = New System.Drawing.Size(33, 34)
        Me.Panel261.TabIndex = 1915
        Me.Panel261.TabStop = True
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.Transparent
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.chkIs18Feb)
        Me.Panel40.Location = New System.Drawing.Point(395, 160)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(33, 32)
        Me.Panel40.TabIndex = 28
        Me.Panel40.TabStop = True
        '
        'chkIs18Feb
        '
        Me.chkIs18Feb.AutoSize = True
        Me.chkIs18Feb.Enabled = False
        Me.chkIs18Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Feb.Name = "chkIs18Feb"
        Me.chkIs18Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Feb.TabIndex = 483
        Me.chkIs18Feb.UseVisualStyleBackColor = True
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.Transparent
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.txtL18_Name)
        Me.Panel46.Controls.Add(Me.Label65)
        Me.Panel46.Location = New System.Drawing.Point(4, 160)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(179, 32)
        Me.Panel46.TabIndex = 23
        Me.Panel46.TabStop = True
        '
        'txtL18_Name
        '
        Me.txtL18_Name.AcceptsReturn = True
        Me.txtL18_Name.BackColor = System.Drawing.Color.White
        Me.txtL18_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL18_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL18_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL18_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL18_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL18_Name.MaxLength = 0
        Me.txtL18_Name.Name = "txtL18_Name"
        Me.txtL18_Name.ReadOnly = True
        Me.txtL18_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL18_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL18_Name.TabIndex = 477
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label65.Location = New System.Drawing.Point(0, 6)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(20, 14)
        Me.Label65.TabIndex = 476
        Me.Label65.Text = "24"
        '
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.Color.Transparent
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.chkIs26July)
        Me.Panel90.Location = New System.Drawing.Point(557, 162)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(33, 26)
        Me.Panel90.TabIndex = 160
        Me.Panel90.TabStop = True
        '
        'chkIs26July
        '
        Me.chkIs26July.AutoSize = True
        Me.chkIs26July.Enabled = False
        Me.chkIs26July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26July.Name = "chkIs26July"
        Me.chkIs26July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26July.TabIndex = 483
        Me.chkIs26July.UseVisualStyleBackColor = True
        '
        'Panel206
        '
        Me.Panel206.BackColor = System.Drawing.Color.Transparent
        Me.Panel206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel206.Controls.Add(Me.chkIs26May)
        Me.Panel206.Location = New System.Drawing.Point(494, 162)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(33, 26)
        Me.Panel206.TabIndex = 158
        Me.Panel206.TabStop = True
        '
        'chkIs26May
        '
        Me.chkIs26May.AutoSize = True
        Me.chkIs26May.Enabled = False
        Me.chkIs26May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26May.Name = "chkIs26May"
        Me.chkIs26May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26May.TabIndex = 483
        Me.chkIs26May.UseVisualStyleBackColor = True
        '
        'Panel207
        '
        Me.Panel207.BackColor = System.Drawing.Color.Transparent
        Me.Panel207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel207.Controls.Add(Me.chkIs26April)
        Me.Panel207.Location = New System.Drawing.Point(462, 162)
        Me.Panel207.Name = "Panel207"
        Me.Panel207.Size = New System.Drawing.Size(33, 26)
        Me.Panel207.TabIndex = 157
        Me.Panel207.TabStop = True
        '
        'chkIs26April
        '
        Me.chkIs26April.AutoSize = True
        Me.chkIs26April.Enabled = False
        Me.chkIs26April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26April.Name = "chkIs26April"
        Me.chkIs26April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26April.TabIndex = 483
        Me.chkIs26April.UseVisualStyleBackColor = True
        '
        'Panel208
        '
        Me.Panel208.BackColor = System.Drawing.Color.Transparent
        Me.Panel208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel208.Controls.Add(Me.chkIs26Mar)
        Me.Panel208.Location = New System.Drawing.Point(430, 162)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(33, 26)
        Me.Panel208.TabIndex = 156
        Me.Panel208.TabStop = True
        '
        'chkIs26Mar
        '
        Me.chkIs26Mar.AutoSize = True
        Me.chkIs26Mar.Enabled = False
        Me.chkIs26Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Mar.Name = "chkIs26Mar"
        Me.chkIs26Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Mar.TabIndex = 483
        Me.chkIs26Mar.UseVisualStyleBackColor = True
        '
        'Panel209
        '
        Me.Panel209.BackColor = System.Drawing.Color.Transparent
        Me.Panel209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel209.Controls.Add(Me.chkIs26Feb)
        Me.Panel209.Location = New System.Drawing.Point(399, 162)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(33, 26)
        Me.Panel209.TabIndex = 155
        Me.Panel209.TabStop = True
        '
        'chkIs26Feb
        '
        Me.chkIs26Feb.AutoSize = True
        Me.chkIs26Feb.Enabled = False
        Me.chkIs26Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Feb.Name = "chkIs26Feb"
        Me.chkIs26Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Feb.TabIndex = 483
        Me.chkIs26Feb.UseVisualStyleBackColor = True
        '
        'Panel210
        '
        Me.Panel210.BackColor = System.Drawing.Color.Transparent
        Me.Panel210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel210.Controls.Add(Me.chkIs26June)
        Me.Panel210.Location = New System.Drawing.Point(525, 162)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(33, 26)
        Me.Panel210.TabIndex = 159
        Me.Panel210.TabStop = True
        '
        'chkIs26June
        '
        Me.chkIs26June.AutoSize = True
        Me.chkIs26June.Enabled = False
        Me.chkIs26June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26June.Name = "chkIs26June"
        Me.chkIs26June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26June.TabIndex = 483
        Me.chkIs26June.UseVisualStyleBackColor = True
        '
        'Panel211
        '
        Me.Panel211.BackColor = System.Drawing.Color.Transparent
        Me.Panel211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel211.Controls.Add(Me.chkIs26Jan)
        Me.Panel211.Location = New System.Drawing.Point(367, 162)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(33, 26)
        Me.Panel211.TabIndex = 154
        Me.Panel211.TabStop = True
        '
        'chkIs26Jan
        '
        Me.chkIs26Jan.AutoSize = True
        Me.chkIs26Jan.Enabled = False
        Me.chkIs26Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Jan.Name = "chkIs26Jan"
        Me.chkIs26Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Jan.TabIndex = 483
        Me.chkIs26Jan.UseVisualStyleBackColor = True
        '
        'Panel212
        '
        Me.Panel212.BackColor = System.Drawing.Color.Transparent
        Me.Panel212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel212.Controls.Add(Me.chkIs26AllMonths)
        Me.Panel212.Location = New System.Drawing.Point(323, 162)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(45, 26)
        Me.Panel212.TabIndex = 153
        Me.Panel212.TabStop = True
        '
        'chkIs26AllMonths
        '
        Me.chkIs26AllMonths.AutoSize = True
        Me.chkIs26AllMonths.Enabled = False
        Me.chkIs26AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs26AllMonths.Name = "chkIs26AllMonths"
        Me.chkIs26AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26AllMonths.TabIndex = 482
        Me.chkIs26AllMonths.UseVisualStyleBackColor = True
        '
        'Panel213
        '
        Me.Panel213.BackColor = System.Drawing.Color.Transparent
        Me.Panel213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel213.Controls.Add(Me.DtpL26_Dob)
        Me.Panel213.Location = New System.Drawing.Point(253, 162)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(71, 26)
        Me.Panel213.TabIndex = 152
        Me.Panel213.TabStop = True
        '
        'DtpL26_Dob
        '
        Me.DtpL26_Dob.AcceptsReturn = True
        Me.DtpL26_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL26_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL26_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL26_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL26_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL26_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL26_Dob.MaxLength = 10
        Me.DtpL26_Dob.Name = "DtpL26_Dob"
        Me.DtpL26_Dob.ReadOnly = True
        Me.DtpL26_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL26_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL26_Dob.TabIndex = 1
        Me.DtpL26_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel214
        '
        Me.Panel214.BackColor = System.Drawing.Color.Transparent
        Me.Panel214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel214.Controls.Add(Me.txtL26_TIN)
        Me.Panel214.Location = New System.Drawing.Point(183, 162)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(71, 26)
        Me.Panel214.TabIndex = 151
        Me.Panel214.TabStop = True
        '
        'txtL26_TIN
        '
        Me.txtL26_TIN.AcceptsReturn = True
        Me.txtL26_TIN.BackColor = System.Drawing.Color.White
        Me.txtL26_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL26_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL26_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL26_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL26_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL26_TIN.MaxLength = 11
        Me.txtL26_TIN.Name = "txtL26_TIN"
        Me.txtL26_TIN.ReadOnly = True
        Me.txtL26_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL26_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL26_TIN.TabIndex = 344
        '
        'Panel215
        '
        Me.Panel215.BackColor = System.Drawing.Color.Transparent
        Me.Panel215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel215.Controls.Add(Me.txtL26_Name)
        Me.Panel215.Controls.Add(Me.Label70)
        Me.Panel215.Location = New System.Drawing.Point(5, 162)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(179, 26)
        Me.Panel215.TabIndex = 150
        Me.Panel215.TabStop = True
        '
        'txtL26_Name
        '
        Me.txtL26_Name.AcceptsReturn = True
        Me.txtL26_Name.BackColor = System.Drawing.Color.White
        Me.txtL26_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL26_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL26_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL26_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL26_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL26_Name.MaxLength = 0
        Me.txtL26_Name.Name = "txtL26_Name"
        Me.txtL26_Name.ReadOnly = True
        Me.txtL26_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL26_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL26_Name.TabIndex = 477
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label70.Location = New System.Drawing.Point(0, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(20, 14)
        Me.Label70.TabIndex = 476
        Me.Label70.Text = "32"
        '
        'Panel216
        '
        Me.Panel216.BackColor = System.Drawing.Color.Transparent
        Me.Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel216.Controls.Add(Me.chkIs25Nov)
        Me.Panel216.Location = New System.Drawing.Point(683, 137)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(33, 26)
        Me.Panel216.TabIndex = 148
        Me.Panel216.TabStop = True
        '
        'chkIs25Nov
        '
        Me.chkIs25Nov.AutoSize = True
        Me.chkIs25Nov.Enabled = False
        Me.chkIs25Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Nov.Name = "chkIs25Nov"
        Me.chkIs25Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Nov.TabIndex = 483
        Me.chkIs25Nov.UseVisualStyleBackColor = True
        '
        'Panel141
        '
        Me.Panel141.BackColor = System.Drawing.Color.Transparent
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label62)
        Me.Panel141.Location = New System.Drawing.Point(676, 96)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(33, 34)
        Me.Panel141.TabIndex = 1803
        Me.Panel141.TabStop = True
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label62.Location = New System.Drawing.Point(3, 9)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(30, 17)
        Me.Label62.TabIndex = 475
        Me.Label62.Text = "Nov"
        '
        'chkIs26Dec
        '
        Me.chkIs26Dec.AutoSize = True
        Me.chkIs26Dec.Enabled = False
        Me.chkIs26Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Dec.Name = "chkIs26Dec"
        Me.chkIs26Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Dec.TabIndex = 483
        Me.chkIs26Dec.UseVisualStyleBackColor = True
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.Transparent
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.chkIs27Mar)
        Me.Panel76.Location = New System.Drawing.Point(430, 187)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(33, 26)
        Me.Panel76.TabIndex = 172
        Me.Panel76.TabStop = True
        '
        'chkIs27Mar
        '
        Me.chkIs27Mar.AutoSize = True
        Me.chkIs27Mar.Enabled = False
        Me.chkIs27Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Mar.Name = "chkIs27Mar"
        Me.chkIs27Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Mar.TabIndex = 483
        Me.chkIs27Mar.UseVisualStyleBackColor = True
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.Transparent
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.chkIs27Feb)
        Me.Panel77.Location = New System.Drawing.Point(399, 187)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(33, 26)
        Me.Panel77.TabIndex = 171
        Me.Panel77.TabStop = True
        '
        'chkIs27Feb
        '
        Me.chkIs27Feb.AutoSize = True
        Me.chkIs27Feb.Enabled = False
        Me.chkIs27Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Feb.Name = "chkIs27Feb"
        Me.chkIs27Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Feb.TabIndex = 483
        Me.chkIs27Feb.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.Transparent
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.chkIs27June)
        Me.Panel78.Location = New System.Drawing.Point(525, 187)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(33, 26)
        Me.Panel78.TabIndex = 175
        Me.Panel78.TabStop = True
        '
        'chkIs27June
        '
        Me.chkIs27June.AutoSize = True
        Me.chkIs27June.Enabled = False
        Me.chkIs27June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27June.Name = "chkIs27June"
        Me.chkIs27June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27June.TabIndex = 483
        Me.chkIs27June.UseVisualStyleBackColor = True
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.Color.Transparent
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.chkIs27Jan)
        Me.Panel79.Location = New System.Drawing.Point(367, 187)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(33, 26)
        Me.Panel79.TabIndex = 170
        Me.Panel79.TabStop = True
        '
        'chkIs27Jan
        '
        Me.chkIs27Jan.AutoSize = True
        Me.chkIs27Jan.Enabled = False
        Me.chkIs27Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Jan.Name = "chkIs27Jan"
        Me.chkIs27Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Jan.TabIndex = 483
        Me.chkIs27Jan.UseVisualStyleBackColor = True
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.Transparent
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.chkIs27AllMonths)
        Me.Panel80.Location = New System.Drawing.Point(323, 187)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(45, 26)
        Me.Panel80.TabIndex = 169
        Me.Panel80.TabStop = True
        '
        'chkIs27AllMonths
        '
        Me.chkIs27AllMonths.AutoSize = True
        Me.chkIs27AllMonths.Enabled = False
        Me.chkIs27AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs27AllMonths.Name = "chkIs27AllMonths"
        Me.chkIs27AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27AllMonths.TabIndex = 482
        Me.chkIs27AllMonths.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Transparent
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.DtpL27_Dob)
        Me.Panel81.Location = New System.Drawing.Point(253, 187)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(71, 26)
        Me.Panel81.TabIndex = 168
        Me.Panel81.TabStop = True
        '
        'DtpL27_Dob
        '
        Me.DtpL27_Dob.AcceptsReturn = True
        Me.DtpL27_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL27_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL27_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL27_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL27_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL27_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL27_Dob.MaxLength = 10
        Me.DtpL27_Dob.Name = "DtpL27_Dob"
        Me.DtpL27_Dob.ReadOnly = True
        Me.DtpL27_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL27_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL27_Dob.TabIndex = 1
        Me.DtpL27_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.Transparent
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.txtL27_TIN)
        Me.Panel82.Location = New System.Drawing.Point(183, 187)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(71, 26)
        Me.Panel82.TabIndex = 167
        Me.Panel82.TabStop = True
        '
        'txtL27_TIN
        '
        Me.txtL27_TIN.AcceptsReturn = True
        Me.txtL27_TIN.BackColor = System.Drawing.Color.White
        Me.txtL27_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL27_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL27_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL27_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL27_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL27_TIN.MaxLength = 11
        Me.txtL27_TIN.Name = "txtL27_TIN"
        Me.txtL27_TIN.ReadOnly = True
        Me.txtL27_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL27_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL27_TIN.TabIndex = 344
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.Transparent
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.txtL27_Name)
        Me.Panel83.Controls.Add(Me.Label68)
        Me.Panel83.Location = New System.Drawing.Point(5, 187)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(179, 26)
        Me.Panel83.TabIndex = 166
        Me.Panel83.TabStop = True
        '
        'txtL27_Name
        '
        Me.txtL27_Name.AcceptsReturn = True
        Me.txtL27_Name.BackColor = System.Drawing.Color.White
        Me.txtL27_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL27_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL27_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL27_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL27_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL27_Name.MaxLength = 0
        Me.txtL27_Name.Name = "txtL27_Name"
        Me.txtL27_Name.ReadOnly = True
        Me.txtL27_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL27_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL27_Name.TabIndex = 477
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label68.Location = New System.Drawing.Point(0, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(20, 14)
        Me.Label68.TabIndex = 476
        Me.Label68.Text = "33"
        '
        'Panel217
        '
        Me.Panel217.BackColor = System.Drawing.Color.Transparent
        Me.Panel217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel217.Controls.Add(Me.chkIs25Oct)
        Me.Panel217.Location = New System.Drawing.Point(651, 137)
        Me.Panel217.Name = "Panel217"
        Me.Panel217.Size = New System.Drawing.Size(33, 26)
        Me.Panel217.TabIndex = 147
        Me.Panel217.TabStop = True
        '
        'chkIs25Oct
        '
        Me.chkIs25Oct.AutoSize = True
        Me.chkIs25Oct.Enabled = False
        Me.chkIs25Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Oct.Name = "chkIs25Oct"
        Me.chkIs25Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Oct.TabIndex = 483
        Me.chkIs25Oct.UseVisualStyleBackColor = True
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.Transparent
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.chkIs26Nov)
        Me.Panel85.Location = New System.Drawing.Point(683, 162)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(33, 26)
        Me.Panel85.TabIndex = 164
        Me.Panel85.TabStop = True
        '
        'chkIs26Nov
        '
        Me.chkIs26Nov.AutoSize = True
        Me.chkIs26Nov.Enabled = False
        Me.chkIs26Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Nov.Name = "chkIs26Nov"
        Me.chkIs26Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Nov.TabIndex = 483
        Me.chkIs26Nov.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.Transparent
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.chkIs26Oct)
        Me.Panel86.Location = New System.Drawing.Point(651, 162)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(33, 26)
        Me.Panel86.TabIndex = 163
        Me.Panel86.TabStop = True
        '
        'chkIs26Oct
        '
        Me.chkIs26Oct.AutoSize = True
        Me.chkIs26Oct.Enabled = False
    End Sub
End Class
