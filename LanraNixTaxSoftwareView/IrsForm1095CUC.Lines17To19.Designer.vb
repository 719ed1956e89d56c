Partial Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'chkIs19Oct
        '
        Me.chkIs19Oct.UseVisualStyleBackColor = True
        '
        'Panel144
        '
        Me.Panel144.BackColor = System.Drawing.Color.Transparent
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.chkIs19Sep)
        Me.Panel144.Location = New System.Drawing.Point(611, 191)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(33, 32)
        Me.Panel144.TabIndex = 85
        '
        'chkIs19Sep
        '
        Me.chkIs19Sep.AutoSize = True
        Me.chkIs19Sep.Enabled = False
        Me.chkIs19Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Sep.Name = "chkIs19Sep"
        Me.chkIs19Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Sep.TabIndex = 483
        Me.chkIs19Sep.UseVisualStyleBackColor = True
        '
        'Panel145
        '
        Me.Panel145.BackColor = System.Drawing.Color.Transparent
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.chkIs19Aug)
        Me.Panel145.Location = New System.Drawing.Point(580, 191)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(33, 32)
        Me.Panel145.TabIndex = 84
        '
        'chkIs19Aug
        '
        Me.chkIs19Aug.AutoSize = True
        Me.chkIs19Aug.Enabled = False
        Me.chkIs19Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Aug.Name = "chkIs19Aug"
        Me.chkIs19Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Aug.TabIndex = 483
        Me.chkIs19Aug.UseVisualStyleBackColor = True
        '
        'Panel146
        '
        Me.Panel146.BackColor = System.Drawing.Color.Transparent
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.chkIs19Dec)
        Me.Panel146.Location = New System.Drawing.Point(704, 191)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(33, 32)
        Me.Panel146.TabIndex = 88
        '
        'chkIs19Dec
        '
        Me.chkIs19Dec.AutoSize = True
        Me.chkIs19Dec.Enabled = False
        Me.chkIs19Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Dec.Name = "chkIs19Dec"
        Me.chkIs19Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Dec.TabIndex = 483
        Me.chkIs19Dec.UseVisualStyleBackColor = True
        '
        'Panel147
        '
        Me.Panel147.BackColor = System.Drawing.Color.Transparent
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.chkIs19July)
        Me.Panel147.Location = New System.Drawing.Point(549, 191)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(33, 32)
        Me.Panel147.TabIndex = 83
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
        Me.Panel148.Location = New System.Drawing.Point(487, 191)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(33, 32)
        Me.Panel148.TabIndex = 81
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
        'Panel149
        '
        Me.Panel149.BackColor = System.Drawing.Color.Transparent
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.chkIs19April)
        Me.Panel149.Location = New System.Drawing.Point(456, 191)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(33, 32)
        Me.Panel149.TabIndex = 80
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
        'Panel150
        '
        Me.Panel150.BackColor = System.Drawing.Color.Transparent
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.chkIs19Mar)
        Me.Panel150.Location = New System.Drawing.Point(425, 191)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(33, 32)
        Me.Panel150.TabIndex = 79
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
        'Panel151
        '
        Me.Panel151.BackColor = System.Drawing.Color.Transparent
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.chkIs19Feb)
        Me.Panel151.Location = New System.Drawing.Point(394, 191)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(33, 32)
        Me.Panel151.TabIndex = 78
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
        'Panel152
        '
        Me.Panel152.BackColor = System.Drawing.Color.Transparent
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.chkIs19June)
        Me.Panel152.Location = New System.Drawing.Point(518, 191)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(33, 32)
        Me.Panel152.TabIndex = 82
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
        Me.Panel153.TabIndex = 77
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
        'Panel154
        '
        Me.Panel154.BackColor = System.Drawing.Color.Transparent
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.chkIs19AllMonths)
        Me.Panel154.Location = New System.Drawing.Point(320, 191)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(45, 32)
        Me.Panel154.TabIndex = 76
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
        'Panel155
        '
        Me.Panel155.BackColor = System.Drawing.Color.Transparent
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.DtpL19_Dob)
        Me.Panel155.Location = New System.Drawing.Point(251, 191)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(71, 32)
        Me.Panel155.TabIndex = 75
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
        Me.Panel156.TabIndex = 74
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
        Me.txtL19_TIN.TabStop = False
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
        Me.Panel157.TabIndex = 73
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
        Me.txtL19_Name.TabStop = False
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
        Me.Label67.Text = "19"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.chkIs18Nov)
        Me.Panel26.Location = New System.Drawing.Point(673, 160)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(33, 32)
        Me.Panel26.TabIndex = 71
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
        Me.Panel28.Location = New System.Drawing.Point(642, 160)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(33, 32)
        Me.Panel28.TabIndex = 70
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
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.chkIs18Sep)
        Me.Panel29.Location = New System.Drawing.Point(611, 160)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(33, 32)
        Me.Panel29.TabIndex = 69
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
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Transparent
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.chkIs18Aug)
        Me.Panel32.Location = New System.Drawing.Point(580, 160)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(33, 32)
        Me.Panel32.TabIndex = 68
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
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Transparent
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.chkIs18Dec)
        Me.Panel33.Location = New System.Drawing.Point(704, 160)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(33, 32)
        Me.Panel33.TabIndex = 72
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
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.chkIs18July)
        Me.Panel34.Location = New System.Drawing.Point(549, 160)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(33, 32)
        Me.Panel34.TabIndex = 67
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
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.chkIs18May)
        Me.Panel35.Location = New System.Drawing.Point(487, 160)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(33, 32)
        Me.Panel35.TabIndex = 65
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
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Transparent
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.chkIs18April)
        Me.Panel36.Location = New System.Drawing.Point(456, 160)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(33, 32)
        Me.Panel36.TabIndex = 64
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
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.Transparent
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.chkIs18Mar)
        Me.Panel39.Location = New System.Drawing.Point(425, 160)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(33, 32)
        Me.Panel39.TabIndex = 63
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
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.Transparent
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.chkIs18Feb)
        Me.Panel40.Location = New System.Drawing.Point(394, 160)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(33, 32)
        Me.Panel40.TabIndex = 62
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
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.Transparent
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.chkIs18June)
        Me.Panel41.Location = New System.Drawing.Point(518, 160)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(33, 32)
        Me.Panel41.TabIndex = 66
        '
        'chkIs18June
        '
        Me.chkIs18June.AutoSize = True
        Me.chkIs18June.Enabled = False
        Me.chkIs18June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18June.Name = "chkIs18June"
        Me.chkIs18June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18June.TabIndex = 483
        Me.chkIs18June.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.Transparent
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.chkIs18Jan)
        Me.Panel42.Location = New System.Drawing.Point(363, 160)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(33, 32)
        Me.Panel42.TabIndex = 61
        '
        'chkIs18Jan
        '
        Me.chkIs18Jan.AutoSize = True
        Me.chkIs18Jan.Enabled = False
        Me.chkIs18Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs18Jan.Name = "chkIs18Jan"
        Me.chkIs18Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18Jan.TabIndex = 483
        Me.chkIs18Jan.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.Transparent
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.chkIs18AllMonths)
        Me.Panel43.Location = New System.Drawing.Point(320, 160)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(45, 32)
        Me.Panel43.TabIndex = 60
        '
        'chkIs18AllMonths
        '
        Me.chkIs18AllMonths.AutoSize = True
        Me.chkIs18AllMonths.Enabled = False
        Me.chkIs18AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs18AllMonths.Name = "chkIs18AllMonths"
        Me.chkIs18AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs18AllMonths.TabIndex = 482
        Me.chkIs18AllMonths.UseVisualStyleBackColor = True
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.Transparent
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.DtpL18_Dob)
        Me.Panel44.Location = New System.Drawing.Point(251, 160)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(71, 32)
        Me.Panel44.TabIndex = 59
        '
        'DtpL18_Dob
        '
        Me.DtpL18_Dob.AcceptsReturn = True
        Me.DtpL18_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL18_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL18_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL18_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL18_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL18_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL18_Dob.MaxLength = 10
        Me.DtpL18_Dob.Name = "DtpL18_Dob"
        Me.DtpL18_Dob.ReadOnly = True
        Me.DtpL18_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL18_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL18_Dob.TabIndex = 1
        Me.DtpL18_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.Transparent
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.txtL18_TIN)
        Me.Panel45.Location = New System.Drawing.Point(182, 160)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(71, 32)
        Me.Panel45.TabIndex = 58
        '
        'txtL18_TIN
        '
        Me.txtL18_TIN.AcceptsReturn = True
        Me.txtL18_TIN.BackColor = System.Drawing.Color.White
        Me.txtL18_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL18_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL18_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL18_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL18_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL18_TIN.MaxLength = 11
        Me.txtL18_TIN.Name = "txtL18_TIN"
        Me.txtL18_TIN.ReadOnly = True
        Me.txtL18_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL18_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL18_TIN.TabIndex = 344
        Me.txtL18_TIN.TabStop = False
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
        Me.Panel46.TabIndex = 57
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
        Me.txtL18_Name.TabStop = False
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
        Me.Label65.Text = "18"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.chkIs17Nov)
        Me.Panel20.Location = New System.Drawing.Point(673, 129)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(33, 32)
        Me.Panel20.TabIndex = 55
        '
        'chkIs17Nov
        '
        Me.chkIs17Nov.AutoSize = True
        Me.chkIs17Nov.Enabled = False
        Me.chkIs17Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Nov.Name = "chkIs17Nov"
        Me.chkIs17Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Nov.TabIndex = 483
        Me.chkIs17Nov.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.chkIs17Oct)
        Me.Panel21.Location = New System.Drawing.Point(642, 129)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(33, 32)
        Me.Panel21.TabIndex = 54
        '
        'chkIs17Oct
        '
        Me.chkIs17Oct.AutoSize = True
        Me.chkIs17Oct.Enabled = False
        Me.chkIs17Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Oct.Name = "chkIs17Oct"
        Me.chkIs17Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Oct.TabIndex = 483
        Me.chkIs17Oct.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.chkIs17Sep)
        Me.Panel22.Location = New System.Drawing.Point(611, 129)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(33, 32)
        Me.Panel22.TabIndex = 53
        '
        'chkIs17Sep
        '
        Me.chkIs17Sep.AutoSize = True
        Me.chkIs17Sep.Enabled = False
        Me.chkIs17Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Sep.Name = "chkIs17Sep"
        Me.chkIs17Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Sep.TabIndex = 483
        Me.chkIs17Sep.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.chkIs17Aug)
        Me.Panel23.Location = New System.Drawing.Point(580, 129)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(33, 32)
        Me.Panel23.TabIndex = 52
        '
        'chkIs17Aug
        '
        Me.chkIs17Aug.AutoSize = True
        Me.chkIs17Aug.Enabled = False
        Me.chkIs17Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Aug.Name = "chkIs17Aug"
        Me.chkIs17Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Aug.TabIndex = 483
        Me.chkIs17Aug.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Transparent
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.chkIs17Dec)
        Me.Panel24.Location = New System.Drawing.Point(704, 129)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(33, 32)
        Me.Panel24.TabIndex = 56
        '
        'chkIs17Dec
        '
        Me.chkIs17Dec.AutoSize = True
        Me.chkIs17Dec.Enabled = False
        Me.chkIs17Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Dec.Name = "chkIs17Dec"
        Me.chkIs17Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Dec.TabIndex = 483
        Me.chkIs17Dec.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.chkIs17July)
        Me.Panel25.Location = New System.Drawing.Point(549, 129)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(33, 32)
        Me.Panel25.TabIndex = 51
        '
        'chkIs17July
        '
        Me.chkIs17July.AutoSize = True
        Me.chkIs17July.Enabled = False
        Me.chkIs17July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17July.Name = "chkIs17July"
        Me.chkIs17July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17July.TabIndex = 483
        Me.chkIs17July.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.chkIs17May)
        Me.Panel10.Location = New System.Drawing.Point(487, 129)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(33, 32)
        Me.Panel10.TabIndex = 49
        '
        'chkIs17May
        '
        Me.chkIs17May.AutoSize = True
        Me.chkIs17May.Enabled = False
        Me.chkIs17May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17May.Name = "chkIs17May"
        Me.chkIs17May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17May.TabIndex = 483
        Me.chkIs17May.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.chkIs17April)
        Me.Panel15.Location = New System.Drawing.Point(456, 129)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(33, 32)
        Me.Panel15.TabIndex = 48
        '
        'chkIs17April
        '
        Me.chkIs17April.AutoSize = True
        Me.chkIs17April.Enabled = False
        Me.chkIs17April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17April.Name = "chkIs17April"
        Me.chkIs17April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17April.TabIndex = 483
        Me.chkIs17April.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.chkIs17Mar)
        Me.Panel17.Location = New System.Drawing.Point(425, 129)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(33, 32)
        Me.Panel17.TabIndex = 47
        '
        'chkIs17Mar
        '
        Me.chkIs17Mar.AutoSize = True
        Me.chkIs17Mar.Enabled = False
        Me.chkIs17Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Mar.Name = "chkIs17Mar"
        Me.chkIs17Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Mar.TabIndex = 483
        Me.chkIs17Mar.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.chkIs17Feb)
        Me.Panel19.Location = New System.Drawing.Point(394, 129)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(33, 32)
        Me.Panel19.TabIndex = 46
        '
        'chkIs17Feb
        '
        Me.chkIs17Feb.AutoSize = True
        Me.chkIs17Feb.Enabled = False
        Me.chkIs17Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Feb.Name = "chkIs17Feb"
        Me.chkIs17Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Feb.TabIndex = 483
        Me.chkIs17Feb.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.chkIs17June)
        Me.Panel9.Location = New System.Drawing.Point(518, 129)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(33, 32)
        Me.Panel9.TabIndex = 50
        '
        'chkIs17June
        '
        Me.chkIs17June.AutoSize = True
        Me.chkIs17June.Enabled = False
        Me.chkIs17June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17June.Name = "chkIs17June"
        Me.chkIs17June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17June.TabIndex = 483
        Me.chkIs17June.UseVisualStyleBackColor = True
        '
        'Panel140
        '
        Me.Panel140.BackColor = System.Drawing.Color.Transparent
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label61)
        Me.Panel140.Location = New System.Drawing.Point(704, 96)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(33, 34)
        Me.Panel140.TabIndex = 1804
        Me.Panel140.TabStop = True
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label61.Location = New System.Drawing.Point(3, 9)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(30, 17)
        Me.Label61.TabIndex = 475
        Me.Label61.Text = "Dec"
        '
        'Panel141
        '
        Me.Panel141.BackColor = System.Drawing.Color.Transparent
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label62)
        Me.Panel141.Location = New System.Drawing.Point(673, 96)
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
        'Panel142
        '
        Me.Panel142.BackColor = System.Drawing.Color.Transparent
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Label63)
        Me.Panel142.Location = New System.Drawing.Point(642, 96)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(33, 34)
        Me.Panel142.TabIndex = 1802
        Me.Panel142.TabStop = True
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label63.Location = New System.Drawing.Point(3, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(32, 17)
        Me.Label63.TabIndex = 475
        Me.Label63.Text = "Oct"
        '
        'Panel143
        '
        Me.Panel143.BackColor = System.Drawing.Color.Transparent
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label64)
        Me.Panel143.Location = New System.Drawing.Point(611, 96)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(33, 34)
        Me.Panel143.TabIndex = 1801
        Me.Panel143.TabStop = True
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label64.Location = New System.Drawing.Point(3, 9)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(31, 17)
        Me.Label64.TabIndex = 475
        Me.Label64.Text = "Sept"
        '
        'Panel136
        '
        Me.Panel136.BackColor = System.Drawing.Color.Transparent
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label57)
        Me.Panel136.Location = New System.Drawing.Point(580, 96)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(33, 34)
        Me.Panel136.TabIndex = 1800
        Me.Panel136.TabStop = True
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label57.Location = New System.Drawing.Point(3, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(30, 17)
        Me.Label57.TabIndex = 475
        Me.Label57.Text = "Aug"
        '
        'Panel137
        '
        Me.Panel137.BackColor = System.Drawing.Color.Transparent
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Label58)
        Me.Panel137.Location = New System.Drawing.Point(549, 96)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(33, 34)
        Me.Panel137.TabIndex = 1799
        Me.Panel137.TabStop = True
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label58.Location = New System.Drawing.Point(1, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(30, 17)
        Me.Label58.TabIndex = 475
        Me.Label58.Text = "July"
        '
        'Panel138
        '
        Me.Panel138.BackColor = System.Drawing.Color.Transparent
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.Label59)
        Me.Panel138.Location = New System.Drawing.Point(518, 96)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(33, 34)
        Me.Panel138.TabIndex = 1798
        Me.Panel138.TabStop = True
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label59.Location = New System.Drawing.Point(-1, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(34, 17)
        Me.Label59.TabIndex = 475
        Me.Label59.Text = "June"
        '
        'Panel139
        '
        Me.Panel139.BackColor = System.Drawing.Color.Transparent
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label60)
        Me.Panel139.Location = New System.Drawing.Point(487, 96)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(33, 34)
        Me.Panel139.TabIndex = 1797
        Me.Panel139.TabStop = True
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label60.Location = New System.Drawing.Point(3, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(28, 17)
        Me.Label60.TabIndex = 475
        Me.Label60.Text = "May"
        '
        'Panel134
        '
        Me.Panel134.BackColor = System.Drawing.Color.Transparent
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Label55)
        Me.Panel134.Location = New System.Drawing.Point(456, 96)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(33, 34)
        Me.Panel134.TabIndex = 1796
        Me.Panel134.TabStop = True
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label55.Location = New System.Drawing.Point(3, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(29, 17)
        Me.Label55.TabIndex = 475
        Me.Label55.Text = "Apr"
        '
        'Panel135
        '
        Me.Panel135.BackColor = System.Drawing.Color.Transparent
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Label56)
        Me.Panel135.Location = New System.Drawing.Point(425, 96)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(33, 34)
        Me.Panel135.TabIndex = 1795
        Me.Panel135.TabStop = True
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label56.Location = New System.Drawing.Point(3, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(28, 17)
        Me.Label56.TabIndex = 475
        Me.Label56.Text = "Mar"
        '
        'Panel133
        '
        Me.Panel133.BackColor = System.Drawing.Color.Transparent
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Label53)
        Me.Panel133.Location = New System.Drawing.Point(394, 96)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(33, 34)
        Me.Panel133.TabIndex = 1794
        Me.Panel133.TabStop = True
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(3, 9)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(31, 17)
        Me.Label53.TabIndex = 475
        Me.Label53.Text = "Feb"
        '
        'Panel132
        '
        Me.Panel132.BackColor = System.Drawing.Color.Transparent
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Label125)
        Me.Panel132.Location = New System.Drawing.Point(363, 96)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(33, 34)
        Me.Panel132.TabIndex = 1793
        Me.Panel132.TabStop = True
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label125.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label125.Location = New System.Drawing.Point(3, 8)
        Me.Label125.Name = "Label125"
        Me.Label125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label125.Size = New System.Drawing.Size(30, 18)
        Me.Label125.TabIndex = 475
        Me.Label125.Text = "Jan"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Location = New System.Drawing.Point(363, 71)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(374, 26)
        Me.Panel7.TabIndex = 1792
        Me.Panel7.TabStop = True
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label52.Location = New System.Drawing.Point(120, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(203, 15)
        Me.Label52.TabIndex = 400
        Me.Label52.Text = "(e) Months of Coverage"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(11, 11)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(142, 16)
        Me.Label51.TabIndex = 1791
        Me.Label51.Text = "Part III: Covered Individuals "
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label118.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label118.Location = New System.Drawing.Point(11, 37)
        Me.Label118.Name = "Label118"
        Me.Label118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label118.Size = New System.Drawing.Size(692, 31)
        Me.Label118.TabIndex = 400
        Me.Label118.Text = "If Employer provided self-insured coverage, check the box and enter the informati" & _
    "on for each individual enrolled in coverage, including the employee."
        '
        'chkIsCOVERAGE
        '
        Me.chkIsCOVERAGE.AutoSize = True
        Me.chkIsCOVERAGE.Location = New System.Drawing.Point(719, 49)
        Me.chkIsCOVERAGE.Name = "chkIsCOVERAGE"
        Me.chkIsCOVERAGE.Size = New System.Drawing.Size(15, 14)
        Me.chkIsCOVERAGE.TabIndex = 40
        Me.chkIsCOVERAGE.TabStop = False
        Me.chkIsCOVERAGE.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.Transparent
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.chkIs17Jan)
        Me.Panel49.Location = New System.Drawing.Point(363, 129)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(33, 32)
        Me.Panel49.TabIndex = 45
        '
        'chkIs17Jan
        '
        Me.chkIs17Jan.AutoSize = True
        Me.chkIs17Jan.Enabled = False
        Me.chkIs17Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs17Jan.Name = "chkIs17Jan"
        Me.chkIs17Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17Jan.TabIndex = 483
        Me.chkIs17Jan.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.Transparent
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.chkIs17AllMonths)
        Me.Panel51.Location = New System.Drawing.Point(320, 129)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(45, 32)
        Me.Panel51.TabIndex = 44
        '
        'chkIs17AllMonths
        '
        Me.chkIs17AllMonths.AutoSize = True
        Me.chkIs17AllMonths.Enabled = False
        Me.chkIs17AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs17AllMonths.Name = "chkIs17AllMonths"
        Me.chkIs17AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs17AllMonths.TabIndex = 482
        Me.chkIs17AllMonths.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.Transparent
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label122)
        Me.Panel50.Location = New System.Drawing.Point(320, 71)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(45, 59)
        Me.Panel50.TabIndex = 1781
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label122.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label122.Location = New System.Drawing.Point(-2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label122.Size = New System.Drawing.Size(47, 57)
        Me.Label122.TabIndex = 400
        Me.Label122.Text = "(d) Covered all 12 months"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.Transparent
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label121)
        Me.Panel37.Location = New System.Drawing.Point(251, 71)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(71, 59)
        Me.Panel37.TabIndex = 1771
        Me.Panel37.TabStop = True
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label121.Location = New System.Drawing.Point(2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label121.Size = New System.Drawing.Size(68, 56)
        Me.Label121.TabIndex = 400
        Me.Label121.Text = "(c) DOB (If SSN or other TIN is not available)"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.Transparent
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.DtpL17_Dob)
        Me.Panel38.Location = New System.Drawing.Point(251, 129)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(71, 32)
        Me.Panel38.TabIndex = 43
        '
        'DtpL17_Dob
        '
        Me.DtpL17_Dob.AcceptsReturn = True
        Me.DtpL17_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL17_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL17_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL17_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL17_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL17_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL17_Dob.MaxLength = 10
        Me.DtpL17_Dob.Name = "DtpL17_Dob"
        Me.DtpL17_Dob.ReadOnly = True
        Me.DtpL17_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL17_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL17_Dob.TabIndex = 1
        Me.DtpL17_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Transparent
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label120)
        Me.Panel30.Location = New System.Drawing.Point(182, 71)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(71, 59)
        Me.Panel30.TabIndex = 1762
        Me.Panel30.TabStop = True
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label120.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label120.Location = New System.Drawing.Point(8, 4)
        Me.Label120.Name = "Label120"
        Me.Label120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label120.Size = New System.Drawing.Size(60, 43)
        Me.Label120.TabIndex = 400
        Me.Label120.Text = "(b) SSN or other TIN"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Transparent
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.txtL17_TIN)
        Me.Panel31.Location = New System.Drawing.Point(182, 129)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(71, 32)
        Me.Panel31.TabIndex = 42
        '
        'txtL17_TIN
        '
        Me.txtL17_TIN.AcceptsReturn = True
        Me.txtL17_TIN.BackColor = System.Drawing.Color.White
        Me.txtL17_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL17_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL17_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL17_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL17_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL17_TIN.MaxLength = 11
        Me.txtL17_TIN.Name = "txtL17_TIN"
        Me.txtL17_TIN.ReadOnly = True
        Me.txtL17_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL17_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL17_TIN.TabIndex = 344
        Me.txtL17_TIN.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label119)
        Me.Panel8.Location = New System.Drawing.Point(4, 71)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(179, 59)
        Me.Panel8.TabIndex = 1753
        Me.Panel8.TabStop = True
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label119.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label119.Location = New System.Drawing.Point(0, 4)
        Me.Label119.Name = "Label119"
        Me.Label119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label119.Size = New System.Drawing.Size(187, 15)
        Me.Label119.TabIndex = 400
        Me.Label119.Text = "(a) Name of covered individual(s)"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.txtL17_Name)
        Me.Panel12.Controls.Add(Me.Label123)
        Me.Panel12.Location = New System.Drawing.Point(4, 129)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(179, 32)
        Me.Panel12.TabIndex = 41
        '
        'txtL17_Name
        '
        Me.txtL17_Name.AcceptsReturn = True
        Me.txtL17_Name.BackColor = System.Drawing.Color.White
        Me.txtL17_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL17_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL17_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL17_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL17_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL17_Name.MaxLength = 0
        Me.txtL17_Name.Name = "txtL17_Name"
        Me.txtL17_Name.ReadOnly = True
        Me.txtL17_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL17_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL17_Name.TabIndex = 477
        Me.txtL17_Name.TabStop = False
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label123.Location = New System.Drawing.Point(0, 6)
        Me.Label123.Name = "Label123"
        Me.Label123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label123.Size = New System.Drawing.Size(20, 14)
        Me.Label123.TabIndex = 476
        Me.Label123.Text = "17"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Panel281)
        Me.TabPage3.Controls.Add(Me.Panel282)
        Me.TabPage3.Controls.Add(Me.Panel283)
        Me.TabPage3.Controls.Add(Me.Panel284)
        Me.TabPage3.Controls.Add(Me.Panel285)
        Me.TabPage3.Controls.Add(Me.Panel286)
        Me.TabPage3.Controls.Add(Me.Panel287)
        Me.TabPage3.Controls.Add(Me.Panel288)
    End Sub

End Class
