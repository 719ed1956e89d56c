Partial Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.chkIs31Dec.UseVisualStyleBackColor = True
        Me.Panel334.BackColor = System.Drawing.Color.Transparent
        Me.Panel334.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel334.Controls.Add(Me.chkIs31July)
        Me.Panel334.Location = New System.Drawing.Point(551, 275)
        Me.Panel334.Name = "Panel334"
        Me.Panel334.Size = New System.Drawing.Size(33, 26)
        Me.Panel334.TabIndex = 275
        '
        'chkIs31July
        '
        Me.chkIs31July.AutoSize = True
        Me.chkIs31July.Enabled = False
        Me.chkIs31July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31July.Name = "chkIs31July"
        Me.chkIs31July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31July.TabIndex = 483
        Me.chkIs31July.UseVisualStyleBackColor = True
        '
        'Panel335
        '
        Me.Panel335.BackColor = System.Drawing.Color.Transparent
        Me.Panel335.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel335.Controls.Add(Me.chkIs31May)
        Me.Panel335.Location = New System.Drawing.Point(488, 275)
        Me.Panel335.Name = "Panel335"
        Me.Panel335.Size = New System.Drawing.Size(33, 26)
        Me.Panel335.TabIndex = 273
        '
        'chkIs31May
        '
        Me.chkIs31May.AutoSize = True
        Me.chkIs31May.Enabled = False
        Me.chkIs31May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31May.Name = "chkIs31May"
        Me.chkIs31May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31May.TabIndex = 483
        Me.chkIs31May.UseVisualStyleBackColor = True
        '
        'Panel336
        '
        Me.Panel336.BackColor = System.Drawing.Color.Transparent
        Me.Panel336.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel336.Controls.Add(Me.chkIs31April)
        Me.Panel336.Location = New System.Drawing.Point(457, 275)
        Me.Panel336.Name = "Panel336"
        Me.Panel336.Size = New System.Drawing.Size(33, 26)
        Me.Panel336.TabIndex = 272
        '
        'chkIs31April
        '
        Me.chkIs31April.AutoSize = True
        Me.chkIs31April.Enabled = False
        Me.chkIs31April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31April.Name = "chkIs31April"
        Me.chkIs31April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31April.TabIndex = 483
        Me.chkIs31April.UseVisualStyleBackColor = True
        '
        'Panel337
        '
        Me.Panel337.BackColor = System.Drawing.Color.Transparent
        Me.Panel337.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel337.Controls.Add(Me.chkIs31Mar)
        Me.Panel337.Location = New System.Drawing.Point(426, 275)
        Me.Panel337.Name = "Panel337"
        Me.Panel337.Size = New System.Drawing.Size(33, 26)
        Me.Panel337.TabIndex = 271
        '
        'chkIs31Mar
        '
        Me.chkIs31Mar.AutoSize = True
        Me.chkIs31Mar.Enabled = False
        Me.chkIs31Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Mar.Name = "chkIs31Mar"
        Me.chkIs31Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Mar.TabIndex = 483
        Me.chkIs31Mar.UseVisualStyleBackColor = True
        '
        'Panel338
        '
        Me.Panel338.BackColor = System.Drawing.Color.Transparent
        Me.Panel338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel338.Controls.Add(Me.chkIs31Feb)
        Me.Panel338.Location = New System.Drawing.Point(395, 275)
        Me.Panel338.Name = "Panel338"
        Me.Panel338.Size = New System.Drawing.Size(33, 26)
        Me.Panel338.TabIndex = 270
        '
        'chkIs31Feb
        '
        Me.chkIs31Feb.AutoSize = True
        Me.chkIs31Feb.Enabled = False
        Me.chkIs31Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Feb.Name = "chkIs31Feb"
        Me.chkIs31Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Feb.TabIndex = 483
        Me.chkIs31Feb.UseVisualStyleBackColor = True
        '
        'Panel339
        '
        Me.Panel339.BackColor = System.Drawing.Color.Transparent
        Me.Panel339.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel339.Controls.Add(Me.chkIs31June)
        Me.Panel339.Location = New System.Drawing.Point(519, 275)
        Me.Panel339.Name = "Panel339"
        Me.Panel339.Size = New System.Drawing.Size(33, 26)
        Me.Panel339.TabIndex = 274
        '
        'chkIs31June
        '
        Me.chkIs31June.AutoSize = True
        Me.chkIs31June.Enabled = False
        Me.chkIs31June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31June.Name = "chkIs31June"
        Me.chkIs31June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31June.TabIndex = 483
        Me.chkIs31June.UseVisualStyleBackColor = True
        '
        'Panel340
        '
        Me.Panel340.BackColor = System.Drawing.Color.Transparent
        Me.Panel340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel340.Controls.Add(Me.chkIs31Jan)
        Me.Panel340.Location = New System.Drawing.Point(363, 275)
        Me.Panel340.Name = "Panel340"
        Me.Panel340.Size = New System.Drawing.Size(33, 26)
        Me.Panel340.TabIndex = 269
        '
        'chkIs31Jan
        '
        Me.chkIs31Jan.AutoSize = True
        Me.chkIs31Jan.Enabled = False
        Me.chkIs31Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Jan.Name = "chkIs31Jan"
        Me.chkIs31Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Jan.TabIndex = 483
        Me.chkIs31Jan.UseVisualStyleBackColor = True
        '
        'Panel341
        '
        Me.Panel341.BackColor = System.Drawing.Color.Transparent
        Me.Panel341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel341.Controls.Add(Me.chkIs31AllMonths)
        Me.Panel341.Location = New System.Drawing.Point(320, 275)
        Me.Panel341.Name = "Panel341"
        Me.Panel341.Size = New System.Drawing.Size(45, 26)
        Me.Panel341.TabIndex = 268
        '
        'chkIs31AllMonths
        '
        Me.chkIs31AllMonths.AutoSize = True
        Me.chkIs31AllMonths.Enabled = False
        Me.chkIs31AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs31AllMonths.Name = "chkIs31AllMonths"
        Me.chkIs31AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31AllMonths.TabIndex = 482
        Me.chkIs31AllMonths.UseVisualStyleBackColor = True
        '
        'Panel342
        '
        Me.Panel342.BackColor = System.Drawing.Color.Transparent
        Me.Panel342.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel342.Controls.Add(Me.DtpL31_Dob)
        Me.Panel342.Location = New System.Drawing.Point(251, 275)
        Me.Panel342.Name = "Panel342"
        Me.Panel342.Size = New System.Drawing.Size(71, 26)
        Me.Panel342.TabIndex = 267
        '
        'DtpL31_Dob
        '
        Me.DtpL31_Dob.AcceptsReturn = True
        Me.DtpL31_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL31_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL31_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL31_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL31_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL31_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL31_Dob.MaxLength = 10
        Me.DtpL31_Dob.Name = "DtpL31_Dob"
        Me.DtpL31_Dob.ReadOnly = True
        Me.DtpL31_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL31_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL31_Dob.TabIndex = 1
        Me.DtpL31_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel343
        '
        Me.Panel343.BackColor = System.Drawing.Color.Transparent
        Me.Panel343.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel343.Controls.Add(Me.txtL31_TIN)
        Me.Panel343.Location = New System.Drawing.Point(182, 275)
        Me.Panel343.Name = "Panel343"
        Me.Panel343.Size = New System.Drawing.Size(71, 26)
        Me.Panel343.TabIndex = 266
        '
        'txtL31_TIN
        '
        Me.txtL31_TIN.AcceptsReturn = True
        Me.txtL31_TIN.BackColor = System.Drawing.Color.White
        Me.txtL31_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL31_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL31_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL31_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL31_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL31_TIN.MaxLength = 11
        Me.txtL31_TIN.Name = "txtL31_TIN"
        Me.txtL31_TIN.ReadOnly = True
        Me.txtL31_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL31_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL31_TIN.TabIndex = 344
        Me.txtL31_TIN.TabStop = False
        '
        'Panel344
        '
        Me.Panel344.BackColor = System.Drawing.Color.Transparent
        Me.Panel344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel344.Controls.Add(Me.txtL31_Name)
        Me.Panel344.Controls.Add(Me.Label97)
        Me.Panel344.Location = New System.Drawing.Point(4, 275)
        Me.Panel344.Name = "Panel344"
        Me.Panel344.Size = New System.Drawing.Size(179, 26)
        Me.Panel344.TabIndex = 265
        '
        'txtL31_Name
        '
        Me.txtL31_Name.AcceptsReturn = True
        Me.txtL31_Name.BackColor = System.Drawing.Color.White
        Me.txtL31_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL31_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL31_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL31_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL31_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL31_Name.MaxLength = 0
        Me.txtL31_Name.Name = "txtL31_Name"
        Me.txtL31_Name.ReadOnly = True
        Me.txtL31_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL31_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL31_Name.TabIndex = 477
        Me.txtL31_Name.TabStop = False
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label97.Location = New System.Drawing.Point(0, 4)
        Me.Label97.Name = "Label97"
        Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label97.Size = New System.Drawing.Size(20, 14)
        Me.Label97.TabIndex = 476
        Me.Label97.Text = "31"
        '
        'Panel345
        '
        Me.Panel345.BackColor = System.Drawing.Color.Transparent
        Me.Panel345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel345.Controls.Add(Me.chkIs30Nov)
        Me.Panel345.Location = New System.Drawing.Point(675, 250)
        Me.Panel345.Name = "Panel345"
        Me.Panel345.Size = New System.Drawing.Size(33, 26)
        Me.Panel345.TabIndex = 263
        '
        'chkIs30Nov
        '
        Me.chkIs30Nov.AutoSize = True
        Me.chkIs30Nov.Enabled = False
        Me.chkIs30Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Nov.Name = "chkIs30Nov"
        Me.chkIs30Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Nov.TabIndex = 483
        Me.chkIs30Nov.UseVisualStyleBackColor = True
        '
        'Panel346
        '
        Me.Panel346.BackColor = System.Drawing.Color.Transparent
        Me.Panel346.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel346.Controls.Add(Me.chkIs30Oct)
        Me.Panel346.Location = New System.Drawing.Point(644, 250)
        Me.Panel346.Name = "Panel346"
        Me.Panel346.Size = New System.Drawing.Size(33, 26)
        Me.Panel346.TabIndex = 262
        '
        'chkIs30Oct
        '
        Me.chkIs30Oct.AutoSize = True
        Me.chkIs30Oct.Enabled = False
        Me.chkIs30Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Oct.Name = "chkIs30Oct"
        Me.chkIs30Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Oct.TabIndex = 483
        Me.chkIs30Oct.UseVisualStyleBackColor = True
        '
        'Panel347
        '
        Me.Panel347.BackColor = System.Drawing.Color.Transparent
        Me.Panel347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel347.Controls.Add(Me.chkIs30Sep)
        Me.Panel347.Location = New System.Drawing.Point(613, 250)
        Me.Panel347.Name = "Panel347"
        Me.Panel347.Size = New System.Drawing.Size(33, 26)
        Me.Panel347.TabIndex = 261
        '
        'chkIs30Sep
        '
        Me.chkIs30Sep.AutoSize = True
        Me.chkIs30Sep.Enabled = False
        Me.chkIs30Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Sep.Name = "chkIs30Sep"
        Me.chkIs30Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Sep.TabIndex = 483
        Me.chkIs30Sep.UseVisualStyleBackColor = True
        '
        'Panel348
        '
        Me.Panel348.BackColor = System.Drawing.Color.Transparent
        Me.Panel348.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel348.Controls.Add(Me.chkIs30Aug)
        Me.Panel348.Location = New System.Drawing.Point(582, 250)
        Me.Panel348.Name = "Panel348"
        Me.Panel348.Size = New System.Drawing.Size(33, 26)
        Me.Panel348.TabIndex = 260
        '
        'chkIs30Aug
        '
        Me.chkIs30Aug.AutoSize = True
        Me.chkIs30Aug.Enabled = False
        Me.chkIs30Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Aug.Name = "chkIs30Aug"
        Me.chkIs30Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Aug.TabIndex = 483
        Me.chkIs30Aug.UseVisualStyleBackColor = True
        '
        'Panel349
        '
        Me.Panel349.BackColor = System.Drawing.Color.Transparent
        Me.Panel349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel349.Controls.Add(Me.chkIs30Dec)
        Me.Panel349.Location = New System.Drawing.Point(706, 250)
        Me.Panel349.Name = "Panel349"
        Me.Panel349.Size = New System.Drawing.Size(33, 26)
        Me.Panel349.TabIndex = 264
        '
        'chkIs30Dec
        '
        Me.chkIs30Dec.AutoSize = True
        Me.chkIs30Dec.Enabled = False
        Me.chkIs30Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Dec.Name = "chkIs30Dec"
        Me.chkIs30Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Dec.TabIndex = 483
        Me.chkIs30Dec.UseVisualStyleBackColor = True
        '
        'Panel350
        '
        Me.Panel350.BackColor = System.Drawing.Color.Transparent
        Me.Panel350.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel350.Controls.Add(Me.chkIs30July)
        Me.Panel350.Location = New System.Drawing.Point(551, 250)
        Me.Panel350.Name = "Panel350"
        Me.Panel350.Size = New System.Drawing.Size(33, 26)
        Me.Panel350.TabIndex = 259
        '
        'chkIs30July
        '
        Me.chkIs30July.AutoSize = True
        Me.chkIs30July.Enabled = False
        Me.chkIs30July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30July.Name = "chkIs30July"
        Me.chkIs30July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30July.TabIndex = 483
        Me.chkIs30July.UseVisualStyleBackColor = True
        '
        'Panel351
        '
        Me.Panel351.BackColor = System.Drawing.Color.Transparent
        Me.Panel351.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel351.Controls.Add(Me.chkIs30May)
        Me.Panel351.Location = New System.Drawing.Point(488, 250)
        Me.Panel351.Name = "Panel351"
        Me.Panel351.Size = New System.Drawing.Size(33, 26)
        Me.Panel351.TabIndex = 257
        '
        'chkIs30May
        '
        Me.chkIs30May.AutoSize = True
        Me.chkIs30May.Enabled = False
        Me.chkIs30May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30May.Name = "chkIs30May"
        Me.chkIs30May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30May.TabIndex = 483
        Me.chkIs30May.UseVisualStyleBackColor = True
        '
        'Panel352
        '
        Me.Panel352.BackColor = System.Drawing.Color.Transparent
        Me.Panel352.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel352.Controls.Add(Me.chkIs30April)
        Me.Panel352.Location = New System.Drawing.Point(457, 250)
        Me.Panel352.Name = "Panel352"
        Me.Panel352.Size = New System.Drawing.Size(33, 26)
        Me.Panel352.TabIndex = 256
        '
        'chkIs30April
        '
        Me.chkIs30April.AutoSize = True
        Me.chkIs30April.Enabled = False
        Me.chkIs30April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30April.Name = "chkIs30April"
        Me.chkIs30April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30April.TabIndex = 483
        Me.chkIs30April.UseVisualStyleBackColor = True
        '
        'Panel353
        '
        Me.Panel353.BackColor = System.Drawing.Color.Transparent
        Me.Panel353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel353.Controls.Add(Me.chkIs30Mar)
        Me.Panel353.Location = New System.Drawing.Point(426, 250)
        Me.Panel353.Name = "Panel353"
        Me.Panel353.Size = New System.Drawing.Size(33, 26)
        Me.Panel353.TabIndex = 255
        '
        'chkIs30Mar
        '
        Me.chkIs30Mar.AutoSize = True
        Me.chkIs30Mar.Enabled = False
        Me.chkIs30Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Mar.Name = "chkIs30Mar"
        Me.chkIs30Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Mar.TabIndex = 483
        Me.chkIs30Mar.UseVisualStyleBackColor = True
        '
        'Panel354
        '
        Me.Panel354.BackColor = System.Drawing.Color.Transparent
        Me.Panel354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel354.Controls.Add(Me.chkIs30Feb)
        Me.Panel354.Location = New System.Drawing.Point(395, 250)
        Me.Panel354.Name = "Panel354"
        Me.Panel354.Size = New System.Drawing.Size(33, 26)
        Me.Panel354.TabIndex = 254
        '
        'chkIs30Feb
        '
        Me.chkIs30Feb.AutoSize = True
        Me.chkIs30Feb.Enabled = False
        Me.chkIs30Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Feb.Name = "chkIs30Feb"
        Me.chkIs30Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Feb.TabIndex = 483
        Me.chkIs30Feb.UseVisualStyleBackColor = True
        '
        'Panel355
        '
        Me.Panel355.BackColor = System.Drawing.Color.Transparent
        Me.Panel355.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel355.Controls.Add(Me.chkIs30June)
        Me.Panel355.Location = New System.Drawing.Point(519, 250)
        Me.Panel355.Name = "Panel355"
        Me.Panel355.Size = New System.Drawing.Size(33, 26)
        Me.Panel355.TabIndex = 258
        '
        'chkIs30June
        '
        Me.chkIs30June.AutoSize = True
        Me.chkIs30June.Enabled = False
        Me.chkIs30June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30June.Name = "chkIs30June"
        Me.chkIs30June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30June.TabIndex = 483
        Me.chkIs30June.UseVisualStyleBackColor = True
        '
        'Panel356
        '
        Me.Panel356.BackColor = System.Drawing.Color.Transparent
        Me.Panel356.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel356.Controls.Add(Me.chkIs30Jan)
        Me.Panel356.Location = New System.Drawing.Point(363, 250)
        Me.Panel356.Name = "Panel356"
        Me.Panel356.Size = New System.Drawing.Size(33, 26)
        Me.Panel356.TabIndex = 253
        '
        'chkIs30Jan
        '
        Me.chkIs30Jan.AutoSize = True
        Me.chkIs30Jan.Enabled = False
        Me.chkIs30Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs30Jan.Name = "chkIs30Jan"
        Me.chkIs30Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30Jan.TabIndex = 483
        Me.chkIs30Jan.UseVisualStyleBackColor = True
        '
        'Panel357
        '
        Me.Panel357.BackColor = System.Drawing.Color.Transparent
        Me.Panel357.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel357.Controls.Add(Me.chkIs30AllMonths)
        Me.Panel357.Location = New System.Drawing.Point(320, 250)
        Me.Panel357.Name = "Panel357"
        Me.Panel357.Size = New System.Drawing.Size(45, 26)
        Me.Panel357.TabIndex = 252
        '
        'chkIs30AllMonths
        '
        Me.chkIs30AllMonths.AutoSize = True
        Me.chkIs30AllMonths.Enabled = False
        Me.chkIs30AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs30AllMonths.Name = "chkIs30AllMonths"
        Me.chkIs30AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs30AllMonths.TabIndex = 482
        Me.chkIs30AllMonths.UseVisualStyleBackColor = True
        '
        'Panel358
        '
        Me.Panel358.BackColor = System.Drawing.Color.Transparent
        Me.Panel358.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel358.Controls.Add(Me.DtpL30_Dob)
        Me.Panel358.Location = New System.Drawing.Point(251, 250)
        Me.Panel358.Name = "Panel358"
        Me.Panel358.Size = New System.Drawing.Size(71, 26)
        Me.Panel358.TabIndex = 251
        '
        'DtpL30_Dob
        '
        Me.DtpL30_Dob.AcceptsReturn = True
        Me.DtpL30_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL30_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL30_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL30_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL30_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL30_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL30_Dob.MaxLength = 10
        Me.DtpL30_Dob.Name = "DtpL30_Dob"
        Me.DtpL30_Dob.ReadOnly = True
        Me.DtpL30_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL30_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL30_Dob.TabIndex = 1
        Me.DtpL30_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel359
        '
        Me.Panel359.BackColor = System.Drawing.Color.Transparent
        Me.Panel359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel359.Controls.Add(Me.txtL30_TIN)
        Me.Panel359.Location = New System.Drawing.Point(182, 250)
        Me.Panel359.Name = "Panel359"
        Me.Panel359.Size = New System.Drawing.Size(71, 26)
        Me.Panel359.TabIndex = 250
        '
        'txtL30_TIN
        '
        Me.txtL30_TIN.AcceptsReturn = True
        Me.txtL30_TIN.BackColor = System.Drawing.Color.White
        Me.txtL30_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL30_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL30_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL30_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL30_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL30_TIN.MaxLength = 11
        Me.txtL30_TIN.Name = "txtL30_TIN"
        Me.txtL30_TIN.ReadOnly = True
        Me.txtL30_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL30_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL30_TIN.TabIndex = 344
        Me.txtL30_TIN.TabStop = False
        '
        'Panel360
        '
        Me.Panel360.BackColor = System.Drawing.Color.Transparent
        Me.Panel360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel360.Controls.Add(Me.txtL30_Name)
        Me.Panel360.Controls.Add(Me.Label98)
        Me.Panel360.Location = New System.Drawing.Point(4, 250)
        Me.Panel360.Name = "Panel360"
        Me.Panel360.Size = New System.Drawing.Size(179, 26)
        Me.Panel360.TabIndex = 249
        '
        'txtL30_Name
        '
        Me.txtL30_Name.AcceptsReturn = True
        Me.txtL30_Name.BackColor = System.Drawing.Color.White
        Me.txtL30_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL30_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL30_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL30_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL30_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL30_Name.MaxLength = 0
        Me.txtL30_Name.Name = "txtL30_Name"
        Me.txtL30_Name.ReadOnly = True
        Me.txtL30_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL30_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL30_Name.TabIndex = 477
        Me.txtL30_Name.TabStop = False
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label98.Location = New System.Drawing.Point(0, 4)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(20, 14)
        Me.Label98.TabIndex = 476
        Me.Label98.Text = "30"
        '
        'Panel361
        '
        Me.Panel361.BackColor = System.Drawing.Color.Transparent
        Me.Panel361.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel361.Controls.Add(Me.chkIs29Nov)
        Me.Panel361.Location = New System.Drawing.Point(675, 225)
        Me.Panel361.Name = "Panel361"
        Me.Panel361.Size = New System.Drawing.Size(33, 26)
        Me.Panel361.TabIndex = 247
        '
        'chkIs29Nov
        '
        Me.chkIs29Nov.AutoSize = True
        Me.chkIs29Nov.Enabled = False
        Me.chkIs29Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Nov.Name = "chkIs29Nov"
        Me.chkIs29Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Nov.TabIndex = 483
        Me.chkIs29Nov.UseVisualStyleBackColor = True
        '
        'Panel362
        '
        Me.Panel362.BackColor = System.Drawing.Color.Transparent
        Me.Panel362.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel362.Controls.Add(Me.chkIs29Oct)
        Me.Panel362.Location = New System.Drawing.Point(644, 225)
        Me.Panel362.Name = "Panel362"
        Me.Panel362.Size = New System.Drawing.Size(33, 26)
        Me.Panel362.TabIndex = 246
        '
        'chkIs29Oct
        '
        Me.chkIs29Oct.AutoSize = True
        Me.chkIs29Oct.Enabled = False
        Me.chkIs29Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Oct.Name = "chkIs29Oct"
        Me.chkIs29Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Oct.TabIndex = 483
        Me.chkIs29Oct.UseVisualStyleBackColor = True
        '
        'Panel363
        '
        Me.Panel363.BackColor = System.Drawing.Color.Transparent
        Me.Panel363.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel363.Controls.Add(Me.chkIs29Sep)
        Me.Panel363.Location = New System.Drawing.Point(613, 225)
        Me.Panel363.Name = "Panel363"
        Me.Panel363.Size = New System.Drawing.Size(33, 26)
        Me.Panel363.TabIndex = 245
        '
        'chkIs29Sep
        '
        Me.chkIs29Sep.AutoSize = True
        Me.chkIs29Sep.Enabled = False
        Me.chkIs29Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Sep.Name = "chkIs29Sep"
        Me.chkIs29Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Sep.TabIndex = 483
        Me.chkIs29Sep.UseVisualStyleBackColor = True
        '
        'Panel364
        '
        Me.Panel364.BackColor = System.Drawing.Color.Transparent
        Me.Panel364.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel364.Controls.Add(Me.chkIs29Aug)
        Me.Panel364.Location = New System.Drawing.Point(582, 225)
        Me.Panel364.Name = "Panel364"
        Me.Panel364.Size = New System.Drawing.Size(33, 26)
        Me.Panel364.TabIndex = 244
        '
        'chkIs29Aug
        '
        Me.chkIs29Aug.AutoSize = True
        Me.chkIs29Aug.Enabled = False
        Me.chkIs29Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Aug.Name = "chkIs29Aug"
        Me.chkIs29Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Aug.TabIndex = 483
        Me.chkIs29Aug.UseVisualStyleBackColor = True
        '
        'Panel365
        '
        Me.Panel365.BackColor = System.Drawing.Color.Transparent
        Me.Panel365.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel365.Controls.Add(Me.chkIs29Dec)
        Me.Panel365.Location = New System.Drawing.Point(706, 225)
        Me.Panel365.Name = "Panel365"
        Me.Panel365.Size = New System.Drawing.Size(33, 26)
        Me.Panel365.TabIndex = 248
        '
        'chkIs29Dec
        '
        Me.chkIs29Dec.AutoSize = True
        Me.chkIs29Dec.Enabled = False
        Me.chkIs29Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Dec.Name = "chkIs29Dec"
        Me.chkIs29Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Dec.TabIndex = 483
        Me.chkIs29Dec.UseVisualStyleBackColor = True
        '
        'Panel366
        '
        Me.Panel366.BackColor = System.Drawing.Color.Transparent
        Me.Panel366.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel366.Controls.Add(Me.chkIs29July)
        Me.Panel366.Location = New System.Drawing.Point(551, 225)
        Me.Panel366.Name = "Panel366"
        Me.Panel366.Size = New System.Drawing.Size(33, 26)
        Me.Panel366.TabIndex = 243
        '
        'chkIs29July
        '
        Me.chkIs29July.AutoSize = True
        Me.chkIs29July.Enabled = False
        Me.chkIs29July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29July.Name = "chkIs29July"
        Me.chkIs29July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29July.TabIndex = 483
        Me.chkIs29July.UseVisualStyleBackColor = True
        '
        'Panel367
        '
        Me.Panel367.BackColor = System.Drawing.Color.Transparent
        Me.Panel367.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel367.Controls.Add(Me.chkIs29May)
        Me.Panel367.Location = New System.Drawing.Point(488, 225)
        Me.Panel367.Name = "Panel367"
        Me.Panel367.Size = New System.Drawing.Size(33, 26)
        Me.Panel367.TabIndex = 241
        '
        'chkIs29May
        '
        Me.chkIs29May.AutoSize = True
        Me.chkIs29May.Enabled = False
        Me.chkIs29May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29May.Name = "chkIs29May"
        Me.chkIs29May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29May.TabIndex = 483
        Me.chkIs29May.UseVisualStyleBackColor = True
        '
        'Panel368
        '
        Me.Panel368.BackColor = System.Drawing.Color.Transparent
        Me.Panel368.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel368.Controls.Add(Me.chkIs29April)
        Me.Panel368.Location = New System.Drawing.Point(457, 225)
        Me.Panel368.Name = "Panel368"
        Me.Panel368.Size = New System.Drawing.Size(33, 26)
        Me.Panel368.TabIndex = 240
        '
        'chkIs29April
        '
        Me.chkIs29April.AutoSize = True
        Me.chkIs29April.Enabled = False
        Me.chkIs29April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29April.Name = "chkIs29April"
        Me.chkIs29April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29April.TabIndex = 483
        Me.chkIs29April.UseVisualStyleBackColor = True
        '
        'Panel369
        '
        Me.Panel369.BackColor = System.Drawing.Color.Transparent
        Me.Panel369.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel369.Controls.Add(Me.chkIs29Mar)
        Me.Panel369.Location = New System.Drawing.Point(426, 225)
        Me.Panel369.Name = "Panel369"
        Me.Panel369.Size = New System.Drawing.Size(33, 26)
        Me.Panel369.TabIndex = 239
        '
        'chkIs29Mar
        '
        Me.chkIs29Mar.AutoSize = True
        Me.chkIs29Mar.Enabled = False
        Me.chkIs29Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Mar.Name = "chkIs29Mar"
        Me.chkIs29Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Mar.TabIndex = 483
        Me.chkIs29Mar.UseVisualStyleBackColor = True
        '
        'Panel370
        '
        Me.Panel370.BackColor = System.Drawing.Color.Transparent
        Me.Panel370.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel370.Controls.Add(Me.chkIs29Feb)
        Me.Panel370.Location = New System.Drawing.Point(395, 225)
        Me.Panel370.Name = "Panel370"
        Me.Panel370.Size = New System.Drawing.Size(33, 26)
        Me.Panel370.TabIndex = 238
        '
        'chkIs29Feb
        '
        Me.chkIs29Feb.AutoSize = True
        Me.chkIs29Feb.Enabled = False
        Me.chkIs29Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Feb.Name = "chkIs29Feb"
        Me.chkIs29Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Feb.TabIndex = 483
        Me.chkIs29Feb.UseVisualStyleBackColor = True
        '
        'Panel371
        '
        Me.Panel371.BackColor = System.Drawing.Color.Transparent
        Me.Panel371.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel371.Controls.Add(Me.chkIs29June)
        Me.Panel371.Location = New System.Drawing.Point(519, 225)
        Me.Panel371.Name = "Panel371"
        Me.Panel371.Size = New System.Drawing.Size(33, 26)
        Me.Panel371.TabIndex = 242
        '
        'chkIs29June
        '
        Me.chkIs29June.AutoSize = True
        Me.chkIs29June.Enabled = False
        Me.chkIs29June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29June.Name = "chkIs29June"
        Me.chkIs29June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29June.TabIndex = 483
        Me.chkIs29June.UseVisualStyleBackColor = True
        '
        'Panel372
        '
        Me.Panel372.BackColor = System.Drawing.Color.Transparent
        Me.Panel372.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel372.Controls.Add(Me.chkIs29Jan)
        Me.Panel372.Location = New System.Drawing.Point(363, 225)
        Me.Panel372.Name = "Panel372"
        Me.Panel372.Size = New System.Drawing.Size(33, 26)
        Me.Panel372.TabIndex = 237
        '
        'chkIs29Jan
        '
        Me.chkIs29Jan.AutoSize = True
        Me.chkIs29Jan.Enabled = False
        Me.chkIs29Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs29Jan.Name = "chkIs29Jan"
        Me.chkIs29Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29Jan.TabIndex = 483
        Me.chkIs29Jan.UseVisualStyleBackColor = True
        '
        'Panel373
        '
        Me.Panel373.BackColor = System.Drawing.Color.Transparent
        Me.Panel373.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel373.Controls.Add(Me.chkIs29AllMonths)
        Me.Panel373.Location = New System.Drawing.Point(320, 225)
        Me.Panel373.Name = "Panel373"
        Me.Panel373.Size = New System.Drawing.Size(45, 26)
        Me.Panel373.TabIndex = 236
        '
        'chkIs29AllMonths
        '
        Me.chkIs29AllMonths.AutoSize = True
        Me.chkIs29AllMonths.Enabled = False
        Me.chkIs29AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs29AllMonths.Name = "chkIs29AllMonths"
        Me.chkIs29AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs29AllMonths.TabIndex = 482
        Me.chkIs29AllMonths.UseVisualStyleBackColor = True
        '
        'Panel374
        '
        Me.Panel374.BackColor = System.Drawing.Color.Transparent
        Me.Panel374.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel374.Controls.Add(Me.DtpL29_Dob)
        Me.Panel374.Location = New System.Drawing.Point(251, 225)
        Me.Panel374.Name = "Panel374"
        Me.Panel374.Size = New System.Drawing.Size(71, 26)
        Me.Panel374.TabIndex = 235
        '
        'DtpL29_Dob
        '
        Me.DtpL29_Dob.AcceptsReturn = True
        Me.DtpL29_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL29_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL29_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL29_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL29_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL29_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL29_Dob.MaxLength = 10
        Me.DtpL29_Dob.Name = "DtpL29_Dob"
        Me.DtpL29_Dob.ReadOnly = True
        Me.DtpL29_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL29_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL29_Dob.TabIndex = 1
        Me.DtpL29_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel375
        '
        Me.Panel375.BackColor = System.Drawing.Color.Transparent
        Me.Panel375.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel375.Controls.Add(Me.txtL29_TIN)
        Me.Panel375.Location = New System.Drawing.Point(182, 225)
        Me.Panel375.Name = "Panel375"
        Me.Panel375.Size = New System.Drawing.Size(71, 26)
        Me.Panel375.TabIndex = 234
        '
        'txtL29_TIN
        '
        Me.txtL29_TIN.AcceptsReturn = True
        Me.txtL29_TIN.BackColor = System.Drawing.Color.White
        Me.txtL29_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL29_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL29_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL29_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL29_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL29_TIN.MaxLength = 11
        Me.txtL29_TIN.Name = "txtL29_TIN"
        Me.txtL29_TIN.ReadOnly = True
        Me.txtL29_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL29_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL29_TIN.TabIndex = 344
        Me.txtL29_TIN.TabStop = False
        '
        'Panel376
        '
        Me.Panel376.BackColor = System.Drawing.Color.Transparent
        Me.Panel376.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel376.Controls.Add(Me.txtL29_Name)
        Me.Panel376.Controls.Add(Me.Label99)
        Me.Panel376.Location = New System.Drawing.Point(4, 225)
        Me.Panel376.Name = "Panel376"
        Me.Panel376.Size = New System.Drawing.Size(179, 26)
        Me.Panel376.TabIndex = 233
        '
        'txtL29_Name
        '
        Me.txtL29_Name.AcceptsReturn = True
        Me.txtL29_Name.BackColor = System.Drawing.Color.White
        Me.txtL29_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL29_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL29_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL29_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL29_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL29_Name.MaxLength = 0
        Me.txtL29_Name.Name = "txtL29_Name"
        Me.txtL29_Name.ReadOnly = True
        Me.txtL29_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL29_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL29_Name.TabIndex = 477
        Me.txtL29_Name.TabStop = False
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label99.Location = New System.Drawing.Point(0, 4)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(20, 14)
        Me.Label99.TabIndex = 476
        Me.Label99.Text = "29"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label93.Location = New System.Drawing.Point(3, 3)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(137, 13)
        Me.Label93.TabIndex = 2005
        Me.Label93.Text = "Part III: Covered Individuals"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Transparent
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.chkIs28Nov)
        Me.Panel52.Location = New System.Drawing.Point(675, 200)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(33, 26)
        Me.Panel52.TabIndex = 231
        '
        'chkIs28Nov
        '
        Me.chkIs28Nov.AutoSize = True
        Me.chkIs28Nov.Enabled = False
        Me.chkIs28Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Nov.Name = "chkIs28Nov"
        Me.chkIs28Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Nov.TabIndex = 483
        Me.chkIs28Nov.UseVisualStyleBackColor = True
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.Transparent
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.chkIs28Oct)
        Me.Panel53.Location = New System.Drawing.Point(644, 200)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(33, 26)
        Me.Panel53.TabIndex = 230
        '
        'chkIs28Oct
        '
        Me.chkIs28Oct.AutoSize = True
        Me.chkIs28Oct.Enabled = False
        Me.chkIs28Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Oct.Name = "chkIs28Oct"
        Me.chkIs28Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Oct.TabIndex = 483
        Me.chkIs28Oct.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.Transparent
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.chkIs28Sep)
        Me.Panel54.Location = New System.Drawing.Point(613, 200)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(33, 26)
        Me.Panel54.TabIndex = 229
        '
        'chkIs28Sep
        '
        Me.chkIs28Sep.AutoSize = True
        Me.chkIs28Sep.Enabled = False
        Me.chkIs28Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Sep.Name = "chkIs28Sep"
        Me.chkIs28Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Sep.TabIndex = 483
        Me.chkIs28Sep.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.Transparent
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.chkIs28Aug)
        Me.Panel55.Location = New System.Drawing.Point(582, 200)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(33, 26)
        Me.Panel55.TabIndex = 228
        '
        'chkIs28Aug
        '
        Me.chkIs28Aug.AutoSize = True
        Me.chkIs28Aug.Enabled = False
        Me.chkIs28Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Aug.Name = "chkIs28Aug"
        Me.chkIs28Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Aug.TabIndex = 483
        Me.chkIs28Aug.UseVisualStyleBackColor = True
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.Transparent
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.chkIs28Dec)
        Me.Panel56.Location = New System.Drawing.Point(706, 200)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(33, 26)
        Me.Panel56.TabIndex = 232
        '
        'chkIs28Dec
        '
        Me.chkIs28Dec.AutoSize = True
        Me.chkIs28Dec.Enabled = False
        Me.chkIs28Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Dec.Name = "chkIs28Dec"
        Me.chkIs28Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Dec.TabIndex = 483
        Me.chkIs28Dec.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.Transparent
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.chkIs28July)
        Me.Panel57.Location = New System.Drawing.Point(551, 200)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(33, 26)
        Me.Panel57.TabIndex = 227
        '
        'chkIs28July
        '
        Me.chkIs28July.AutoSize = True
        Me.chkIs28July.Enabled = False
        Me.chkIs28July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28July.Name = "chkIs28July"
        Me.chkIs28July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28July.TabIndex = 483
        Me.chkIs28July.UseVisualStyleBackColor = True
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.Transparent
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.chkIs28May)
        Me.Panel58.Location = New System.Drawing.Point(488, 200)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(33, 26)
        Me.Panel58.TabIndex = 225
        '
        'chkIs28May
        '
        Me.chkIs28May.AutoSize = True
        Me.chkIs28May.Enabled = False
        Me.chkIs28May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28May.Name = "chkIs28May"
        Me.chkIs28May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28May.TabIndex = 483
        Me.chkIs28May.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.Transparent
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.chkIs28April)
        Me.Panel59.Location = New System.Drawing.Point(457, 200)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(33, 26)
        Me.Panel59.TabIndex = 224
        '
        'chkIs28April
        '
        Me.chkIs28April.AutoSize = True
        Me.chkIs28April.Enabled = False
        Me.chkIs28April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28April.Name = "chkIs28April"
        Me.chkIs28April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28April.TabIndex = 483
        Me.chkIs28April.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.Transparent
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.chkIs28Mar)
        Me.Panel60.Location = New System.Drawing.Point(426, 200)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(33, 26)
        Me.Panel60.TabIndex = 223
        '
        'chkIs28Mar
        '
        Me.chkIs28Mar.AutoSize = True
        Me.chkIs28Mar.Enabled = False
        Me.chkIs28Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Mar.Name = "chkIs28Mar"
        Me.chkIs28Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Mar.TabIndex = 483
        Me.chkIs28Mar.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.Transparent
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.chkIs28Feb)
        Me.Panel61.Location = New System.Drawing.Point(395, 200)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(33, 26)
        Me.Panel61.TabIndex = 222
        '
        'chkIs28Feb
        '
        Me.chkIs28Feb.AutoSize = True
        Me.chkIs28Feb.Enabled = False
        Me.chkIs28Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Feb.Name = "chkIs28Feb"
        Me.chkIs28Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Feb.TabIndex = 483
        Me.chkIs28Feb.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.Transparent
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.chkIs28June)
        Me.Panel62.Location = New System.Drawing.Point(519, 200)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(33, 26)
        Me.Panel62.TabIndex = 226
        '
        'chkIs28June
        '
        Me.chkIs28June.AutoSize = True
        Me.chkIs28June.Enabled = False
        Me.chkIs28June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28June.Name = "chkIs28June"
        Me.chkIs28June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28June.TabIndex = 483
        Me.chkIs28June.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Transparent
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.chkIs28Jan)
        Me.Panel63.Location = New System.Drawing.Point(363, 200)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(33, 26)
        Me.Panel63.TabIndex = 221
        '
        'chkIs28Jan
        '
        Me.chkIs28Jan.AutoSize = True
        Me.chkIs28Jan.Enabled = False
        Me.chkIs28Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs28Jan.Name = "chkIs28Jan"
        Me.chkIs28Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28Jan.TabIndex = 483
        Me.chkIs28Jan.UseVisualStyleBackColor = True
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Transparent
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.chkIs28AllMonths)
        Me.Panel64.Location = New System.Drawing.Point(320, 200)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(45, 26)
        Me.Panel64.TabIndex = 220
        '
        'chkIs28AllMonths
        '
        Me.chkIs28AllMonths.AutoSize = True
        Me.chkIs28AllMonths.Enabled = False
        Me.chkIs28AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs28AllMonths.Name = "chkIs28AllMonths"
        Me.chkIs28AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs28AllMonths.TabIndex = 482
        Me.chkIs28AllMonths.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.Transparent
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.DtpL28_Dob)
        Me.Panel65.Location = New System.Drawing.Point(251, 200)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(71, 26)
        Me.Panel65.TabIndex = 219
        '
        'DtpL28_Dob
        '
        Me.DtpL28_Dob.AcceptsReturn = True
        Me.DtpL28_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL28_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL28_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL28_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL28_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL28_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL28_Dob.MaxLength = 10
        Me.DtpL28_Dob.Name = "DtpL28_Dob"
        Me.DtpL28_Dob.ReadOnly = True
        Me.DtpL28_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL28_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL28_Dob.TabIndex = 1
        Me.DtpL28_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.Transparent
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.txtL28_TIN)
        Me.Panel66.Location = New System.Drawing.Point(182, 200)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(71, 26)
        Me.Panel66.TabIndex = 218
        '
        'txtL28_TIN
        '
        Me.txtL28_TIN.AcceptsReturn = True
        Me.txtL28_TIN.BackColor = System.Drawing.Color.White
        Me.txtL28_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL28_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL28_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL28_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL28_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL28_TIN.MaxLength = 11
        Me.txtL28_TIN.Name = "txtL28_TIN"
        Me.txtL28_TIN.ReadOnly = True
        Me.txtL28_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL28_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL28_TIN.TabIndex = 344
        Me.txtL28_TIN.TabStop = False
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.Transparent
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.txtL28_Name)
        Me.Panel67.Controls.Add(Me.Label66)
        Me.Panel67.Location = New System.Drawing.Point(4, 200)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(179, 26)
        Me.Panel67.TabIndex = 217
        '
        'txtL28_Name
        '
        Me.txtL28_Name.AcceptsReturn = True
        Me.txtL28_Name.BackColor = System.Drawing.Color.White
        Me.txtL28_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL28_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL28_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL28_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL28_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL28_Name.MaxLength = 0
        Me.txtL28_Name.Name = "txtL28_Name"
        Me.txtL28_Name.ReadOnly = True
        Me.txtL28_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL28_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL28_Name.TabIndex = 477
        Me.txtL28_Name.TabStop = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label66.Location = New System.Drawing.Point(0, 4)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(20, 14)
        Me.Label66.TabIndex = 476
        Me.Label66.Text = "28"
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.Transparent
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.chkIs27Nov)
        Me.Panel68.Location = New System.Drawing.Point(675, 175)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(33, 26)
        Me.Panel68.TabIndex = 215
        '
        'chkIs27Nov
        '
        Me.chkIs27Nov.AutoSize = True
        Me.chkIs27Nov.Enabled = False
        Me.chkIs27Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Nov.Name = "chkIs27Nov"
        Me.chkIs27Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Nov.TabIndex = 483
        Me.chkIs27Nov.UseVisualStyleBackColor = True
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.Color.Transparent
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.chkIs27Oct)
        Me.Panel69.Location = New System.Drawing.Point(644, 175)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(33, 26)
        Me.Panel69.TabIndex = 214
        '
        'chkIs27Oct
        '
        Me.chkIs27Oct.AutoSize = True
        Me.chkIs27Oct.Enabled = False
        Me.chkIs27Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Oct.Name = "chkIs27Oct"
        Me.chkIs27Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Oct.TabIndex = 483
        Me.chkIs27Oct.UseVisualStyleBackColor = True
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.Transparent
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.chkIs27Sep)
        Me.Panel70.Location = New System.Drawing.Point(613, 175)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(33, 26)
        Me.Panel70.TabIndex = 213
        '
        'chkIs27Sep
        '
        Me.chkIs27Sep.AutoSize = True
        Me.chkIs27Sep.Enabled = False
        Me.chkIs27Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Sep.Name = "chkIs27Sep"
        Me.chkIs27Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Sep.TabIndex = 483
        Me.chkIs27Sep.UseVisualStyleBackColor = True
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.Transparent
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.chkIs27Aug)
        Me.Panel71.Location = New System.Drawing.Point(582, 175)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(33, 26)
        Me.Panel71.TabIndex = 212
        '
        'chkIs27Aug
        '
        Me.chkIs27Aug.AutoSize = True
        Me.chkIs27Aug.Enabled = False
        Me.chkIs27Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Aug.Name = "chkIs27Aug"
        Me.chkIs27Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Aug.TabIndex = 483
        Me.chkIs27Aug.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.Color.Transparent
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.chkIs27Dec)
        Me.Panel72.Location = New System.Drawing.Point(706, 175)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(33, 26)
        Me.Panel72.TabIndex = 216
        '
        'chkIs27Dec
        '
        Me.chkIs27Dec.AutoSize = True
        Me.chkIs27Dec.Enabled = False
        Me.chkIs27Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27Dec.Name = "chkIs27Dec"
        Me.chkIs27Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27Dec.TabIndex = 483
        Me.chkIs27Dec.UseVisualStyleBackColor = True
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.Transparent
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.chkIs27July)
        Me.Panel73.Location = New System.Drawing.Point(551, 175)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(33, 26)
        Me.Panel73.TabIndex = 211
        '
        'chkIs27July
        '
        Me.chkIs27July.AutoSize = True
        Me.chkIs27July.Enabled = False
        Me.chkIs27July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27July.Name = "chkIs27July"
        Me.chkIs27July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27July.TabIndex = 483
        Me.chkIs27July.UseVisualStyleBackColor = True
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.Transparent
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.chkIs27May)
        Me.Panel74.Location = New System.Drawing.Point(488, 175)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(33, 26)
        Me.Panel74.TabIndex = 209
        '
        'chkIs27May
        '
        Me.chkIs27May.AutoSize = True
        Me.chkIs27May.Enabled = False
        Me.chkIs27May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27May.Name = "chkIs27May"
        Me.chkIs27May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27May.TabIndex = 483
        Me.chkIs27May.UseVisualStyleBackColor = True
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Transparent
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.chkIs27April)
        Me.Panel75.Location = New System.Drawing.Point(457, 175)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(33, 26)
        Me.Panel75.TabIndex = 208
        '
        'chkIs27April
        '
        Me.chkIs27April.AutoSize = True
        Me.chkIs27April.Enabled = False
        Me.chkIs27April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs27April.Name = "chkIs27April"
        Me.chkIs27April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs27April.TabIndex = 483
        Me.chkIs27April.UseVisualStyleBackColor = True
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.Transparent
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.chkIs27Mar)
        Me.Panel76.Location = New System.Drawing.Point(426, 175)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(33, 26)
        Me.Panel76.TabIndex = 207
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
        Me.Panel77.Location = New System.Drawing.Point(395, 175)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(33, 26)
        Me.Panel77.TabIndex = 206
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
        Me.Panel78.Location = New System.Drawing.Point(519, 175)
        Me.Panel78.Name = "Panel78"
    End Sub

End Class
