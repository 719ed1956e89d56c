Partial Class IrsForm1095CUC
  Inherits System.Windows.Forms.UserControl

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart9()
    Me.Label78.Location = New System.Drawing.Point(2, 9)
    Me.Label78.Name = "Label78"
    Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label78.Size = New System.Drawing.Size(30, 17)
    Me.Label78.TabIndex = 475
    Me.Label78.Text = "Sept"
    '
    'Panel263
    '
    Me.Panel263.BackColor = System.Drawing.Color.Transparent
    Me.Panel263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel263.Controls.Add(Me.Label79)
    Me.Panel263.Location = New System.Drawing.Point(582, 42)
    Me.Panel263.Name = "Panel263"
    Me.Panel263.Size = New System.Drawing.Size(33, 34)
    Me.Panel263.TabIndex = 1913
    Me.Panel263.TabStop = True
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
    'Panel264
    '
    Me.Panel264.BackColor = System.Drawing.Color.Transparent
    Me.Panel264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel264.Controls.Add(Me.Label80)
    Me.Panel264.Location = New System.Drawing.Point(551, 42)
    Me.Panel264.Name = "Panel264"
    Me.Panel264.Size = New System.Drawing.Size(33, 34)
    Me.Panel264.TabIndex = 1912
    Me.Panel264.TabStop = True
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
    'Panel265
    '
    Me.Panel265.BackColor = System.Drawing.Color.Transparent
    Me.Panel265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel265.Controls.Add(Me.Label81)
    Me.Panel265.Location = New System.Drawing.Point(519, 42)
    Me.Panel265.Name = "Panel265"
    Me.Panel265.Size = New System.Drawing.Size(33, 34)
    Me.Panel265.TabIndex = 1911
    Me.Panel265.TabStop = True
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
    'Panel266
    '
    Me.Panel266.BackColor = System.Drawing.Color.Transparent
    Me.Panel266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel266.Controls.Add(Me.Label82)
    Me.Panel266.Location = New System.Drawing.Point(488, 42)
    Me.Panel266.Name = "Panel266"
    Me.Panel266.Size = New System.Drawing.Size(33, 34)
    Me.Panel266.TabIndex = 1910
    Me.Panel266.TabStop = True
    '
    'Label82
    '
    Me.Label82.BackColor = System.Drawing.Color.Transparent
    Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label82.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label82.Location = New System.Drawing.Point(2, 9)
    Me.Label82.Name = "Label82"
    Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label82.Size = New System.Drawing.Size(29, 17)
    Me.Label82.TabIndex = 475
    Me.Label82.Text = "May"
    '
    'Panel267
    '
    Me.Panel267.BackColor = System.Drawing.Color.Transparent
    Me.Panel267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel267.Controls.Add(Me.Label83)
    Me.Panel267.Location = New System.Drawing.Point(457, 42)
    Me.Panel267.Name = "Panel267"
    Me.Panel267.Size = New System.Drawing.Size(33, 34)
    Me.Panel267.TabIndex = 1909
    Me.Panel267.TabStop = True
    '
    'Label83
    '
    Me.Label83.BackColor = System.Drawing.Color.Transparent
    Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label83.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label83.Location = New System.Drawing.Point(3, 9)
    Me.Label83.Name = "Label83"
    Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label83.Size = New System.Drawing.Size(29, 17)
    Me.Label83.TabIndex = 475
    Me.Label83.Text = "Apr"
    '
    'Panel268
    '
    Me.Panel268.BackColor = System.Drawing.Color.Transparent
    Me.Panel268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel268.Controls.Add(Me.Label84)
    Me.Panel268.Location = New System.Drawing.Point(426, 42)
    Me.Panel268.Name = "Panel268"
    Me.Panel268.Size = New System.Drawing.Size(33, 34)
    Me.Panel268.TabIndex = 1908
    Me.Panel268.TabStop = True
    '
    'Label84
    '
    Me.Label84.BackColor = System.Drawing.Color.Transparent
    Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label84.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label84.Location = New System.Drawing.Point(2, 9)
    Me.Label84.Name = "Label84"
    Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label84.Size = New System.Drawing.Size(28, 17)
    Me.Label84.TabIndex = 475
    Me.Label84.Text = "Mar"
    '
    'Panel269
    '
    Me.Panel269.BackColor = System.Drawing.Color.Transparent
    Me.Panel269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel269.Controls.Add(Me.Label85)
    Me.Panel269.Location = New System.Drawing.Point(395, 42)
    Me.Panel269.Name = "Panel269"
    Me.Panel269.Size = New System.Drawing.Size(33, 34)
    Me.Panel269.TabIndex = 1907
    Me.Panel269.TabStop = True
    '
    'Label85
    '
    Me.Label85.BackColor = System.Drawing.Color.Transparent
    Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label85.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label85.Location = New System.Drawing.Point(2, 9)
    Me.Label85.Name = "Label85"
    Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label85.Size = New System.Drawing.Size(27, 17)
    Me.Label85.TabIndex = 475
    Me.Label85.Text = "Feb"
    '
    'Panel270
    '
    Me.Panel270.BackColor = System.Drawing.Color.Transparent
    Me.Panel270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel270.Controls.Add(Me.Label86)
    Me.Panel270.Location = New System.Drawing.Point(363, 42)
    Me.Panel270.Name = "Panel270"
    Me.Panel270.Size = New System.Drawing.Size(33, 34)
    Me.Panel270.TabIndex = 1906
    Me.Panel270.TabStop = True
    '
    'Label86
    '
    Me.Label86.BackColor = System.Drawing.Color.Transparent
    Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label86.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label86.Location = New System.Drawing.Point(2, 8)
    Me.Label86.Name = "Label86"
    Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label86.Size = New System.Drawing.Size(26, 18)
    Me.Label86.TabIndex = 475
    Me.Label86.Text = "Jan"
    '
    'Panel271
    '
    Me.Panel271.BackColor = System.Drawing.Color.Transparent
    Me.Panel271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel271.Controls.Add(Me.Label87)
    Me.Panel271.Location = New System.Drawing.Point(363, 17)
    Me.Panel271.Name = "Panel271"
    Me.Panel271.Size = New System.Drawing.Size(376, 26)
    Me.Panel271.TabIndex = 1905
    Me.Panel271.TabStop = True
    '
    'Label87
    '
    Me.Label87.BackColor = System.Drawing.Color.Transparent
    Me.Label87.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label87.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label87.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label87.Location = New System.Drawing.Point(120, 4)
    Me.Label87.Name = "Label87"
    Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label87.Size = New System.Drawing.Size(203, 15)
    Me.Label87.TabIndex = 400
    Me.Label87.Text = "(e) Months of Coverage"
    '
    'Panel272
    '
    Me.Panel272.BackColor = System.Drawing.Color.Transparent
    Me.Panel272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel272.Controls.Add(Me.chkIs23Jan)
    Me.Panel272.Location = New System.Drawing.Point(363, 75)
    Me.Panel272.Name = "Panel272"
    Me.Panel272.Size = New System.Drawing.Size(33, 26)
    Me.Panel272.TabIndex = 141
    '
    'chkIs23Jan
    '
    Me.chkIs23Jan.AutoSize = True
    Me.chkIs23Jan.Enabled = False
    Me.chkIs23Jan.Location = New System.Drawing.Point(10, 5)
    Me.chkIs23Jan.Name = "chkIs23Jan"
    Me.chkIs23Jan.Size = New System.Drawing.Size(15, 14)
    Me.chkIs23Jan.TabIndex = 483
    Me.chkIs23Jan.UseVisualStyleBackColor = True
    '
    'Panel273
    '
    Me.Panel273.BackColor = System.Drawing.Color.Transparent
    Me.Panel273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel273.Controls.Add(Me.chkIs23AllMonths)
    Me.Panel273.Location = New System.Drawing.Point(320, 75)
    Me.Panel273.Name = "Panel273"
    Me.Panel273.Size = New System.Drawing.Size(45, 26)
    Me.Panel273.TabIndex = 140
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
    'Panel274
    '
    Me.Panel274.BackColor = System.Drawing.Color.Transparent
    Me.Panel274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel274.Controls.Add(Me.Label88)
    Me.Panel274.Location = New System.Drawing.Point(320, 17)
    Me.Panel274.Name = "Panel274"
    Me.Panel274.Size = New System.Drawing.Size(45, 59)
    Me.Panel274.TabIndex = 1898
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
    'Panel275
    '
    Me.Panel275.BackColor = System.Drawing.Color.Transparent
    Me.Panel275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel275.Controls.Add(Me.Label89)
    Me.Panel275.Location = New System.Drawing.Point(251, 17)
    Me.Panel275.Name = "Panel275"
    Me.Panel275.Size = New System.Drawing.Size(71, 59)
    Me.Panel275.TabIndex = 1897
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
    'Panel276
    '
    Me.Panel276.BackColor = System.Drawing.Color.Transparent
    Me.Panel276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel276.Controls.Add(Me.DtpL23_Dob)
    Me.Panel276.Location = New System.Drawing.Point(251, 75)
    Me.Panel276.Name = "Panel276"
    Me.Panel276.Size = New System.Drawing.Size(71, 26)
    Me.Panel276.TabIndex = 139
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
    'Panel277
    '
    Me.Panel277.BackColor = System.Drawing.Color.Transparent
    Me.Panel277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel277.Controls.Add(Me.Label90)
    Me.Panel277.Location = New System.Drawing.Point(182, 17)
    Me.Panel277.Name = "Panel277"
    Me.Panel277.Size = New System.Drawing.Size(71, 59)
    Me.Panel277.TabIndex = 1895
    Me.Panel277.TabStop = True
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
    'Panel278
    '
    Me.Panel278.BackColor = System.Drawing.Color.Transparent
    Me.Panel278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel278.Controls.Add(Me.txtL23_TIN)
    Me.Panel278.Location = New System.Drawing.Point(182, 75)
    Me.Panel278.Name = "Panel278"
    Me.Panel278.Size = New System.Drawing.Size(71, 26)
    Me.Panel278.TabIndex = 138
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
    Me.txtL23_TIN.TabStop = False
    '
    'Panel279
    '
    Me.Panel279.BackColor = System.Drawing.Color.Transparent
    Me.Panel279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel279.Controls.Add(Me.Label91)
    Me.Panel279.Location = New System.Drawing.Point(4, 17)
    Me.Panel279.Name = "Panel279"
    Me.Panel279.Size = New System.Drawing.Size(179, 59)
    Me.Panel279.TabIndex = 1893
    Me.Panel279.TabStop = True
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
    'Panel280
    '
    Me.Panel280.BackColor = System.Drawing.Color.Transparent
    Me.Panel280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel280.Controls.Add(Me.txtL23_Name)
    Me.Panel280.Controls.Add(Me.Label92)
    Me.Panel280.Location = New System.Drawing.Point(4, 75)
    Me.Panel280.Name = "Panel280"
    Me.Panel280.Size = New System.Drawing.Size(179, 26)
    Me.Panel280.TabIndex = 137
    '
    'txtL23_Name
    '
    Me.txtL23_Name.AcceptsReturn = True
    Me.txtL23_Name.BackColor = System.Drawing.Color.White
    Me.txtL23_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtL23_Name.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtL23_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtL23_Name.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtL23_Name.Location = New System.Drawing.Point(18, 5)
    Me.txtL23_Name.MaxLength = 0
    Me.txtL23_Name.Name = "txtL23_Name"
    Me.txtL23_Name.ReadOnly = True
    Me.txtL23_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtL23_Name.Size = New System.Drawing.Size(157, 13)
    Me.txtL23_Name.TabIndex = 477
    Me.txtL23_Name.TabStop = False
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
    Me.Label92.Text = "23"
    '
    'lblInstruction
    '
    Me.lblInstruction.AutoSize = True
    Me.lblInstruction.BackColor = System.Drawing.Color.Transparent
    Me.lblInstruction.Cursor = System.Windows.Forms.Cursors.Hand
    Me.lblInstruction.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInstruction.ForeColor = System.Drawing.Color.Blue
    Me.lblInstruction.Location = New System.Drawing.Point(6, 450)
    Me.lblInstruction.Name = "lblInstruction"
    Me.lblInstruction.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblInstruction.Size = New System.Drawing.Size(183, 15)
    Me.lblInstruction.TabIndex = 1849
    Me.lblInstruction.Text = "Official 1095-C IRS Instructions"
    '
    'IrsForm1095CUC
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Silver
    Me.Controls.Add(Me.lblInstruction)
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.chkIsVoid)
    Me.Controls.Add(Me.chkIsCorrected)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label36)
    Me.Controls.Add(Me.lblFormYear)
    Me.Controls.Add(Me.Label19)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Name = "IrsForm1095CUC"
    Me.Size = New System.Drawing.Size(766, 464)
    Me.TabControl1.ResumeLayout(false)
    Me.TabPage1.ResumeLayout(false)
    Me.TabPage1.PerformLayout
    Me.Panel120.ResumeLayout(false)
    Me.Panel121.ResumeLayout(false)
    Me.Panel121.PerformLayout
    Me.Panel122.ResumeLayout(false)
    Me.Panel123.ResumeLayout(false)
    Me.Panel124.ResumeLayout(false)
    Me.Panel124.PerformLayout
    Me.Panel125.ResumeLayout(false)
    Me.Panel126.ResumeLayout(false)
    Me.Panel127.ResumeLayout(false)
    Me.Panel127.PerformLayout
    Me.Panel128.ResumeLayout(false)
    Me.Panel129.ResumeLayout(false)
    Me.Panel130.ResumeLayout(false)
    Me.Panel130.PerformLayout
    Me.Panel131.ResumeLayout(false)
    Me.Panel108.ResumeLayout(false)
    Me.Panel109.ResumeLayout(false)
    Me.Panel109.PerformLayout
    Me.Panel110.ResumeLayout(false)
    Me.Panel111.ResumeLayout(false)
    Me.Panel112.ResumeLayout(false)
    Me.Panel112.PerformLayout
    Me.Panel113.ResumeLayout(false)
    Me.Panel114.ResumeLayout(false)
    Me.Panel115.ResumeLayout(false)
    Me.Panel115.PerformLayout
    Me.Panel116.ResumeLayout(false)
    Me.Panel117.ResumeLayout(false)
    Me.Panel118.ResumeLayout(false)
    Me.Panel118.PerformLayout
    Me.Panel119.ResumeLayout(false)
    Me.Panel105.ResumeLayout(false)
    Me.Panel106.ResumeLayout(false)
    Me.Panel106.PerformLayout
    Me.Panel107.ResumeLayout(false)
    Me.Panel102.ResumeLayout(false)
    Me.Panel103.ResumeLayout(false)
    Me.Panel103.PerformLayout
    Me.Panel104.ResumeLayout(false)
    Me.Panel99.ResumeLayout(false)
    Me.Panel100.ResumeLayout(false)
    Me.Panel100.PerformLayout
    Me.Panel101.ResumeLayout(false)
    Me.Panel98.ResumeLayout(false)
    Me.Panel97.ResumeLayout(false)
    Me.Panel97.PerformLayout
    Me.Panel96.ResumeLayout(false)
    Me.Panel95.ResumeLayout(false)
    Me.Panel94.ResumeLayout(false)
    Me.Panel94.PerformLayout
    Me.Panel93.ResumeLayout(false)
    Me.Panel27.ResumeLayout(false)
    Me.Panel27.PerformLayout
    Me.Panel84.ResumeLayout(false)
    Me.Panel84.PerformLayout
    Me.Panel91.ResumeLayout(false)
    Me.Panel91.PerformLayout
    Me.Panel92.ResumeLayout(false)
    Me.Panel92.PerformLayout
    Me.Panel13.ResumeLayout(false)
    Me.Panel13.PerformLayout
    Me.Panel14.ResumeLayout(false)
    Me.Panel14.PerformLayout
    Me.Panel16.ResumeLayout(false)
    Me.Panel16.PerformLayout
    Me.Panel18.ResumeLayout(false)
    Me.Panel18.PerformLayout
    Me.Panel6.ResumeLayout(false)
    Me.Panel6.PerformLayout
    Me.Panel11.ResumeLayout(false)
    Me.Panel11.PerformLayout
    Me.Panel5.ResumeLayout(false)
    Me.Panel5.PerformLayout
    Me.Panel4.ResumeLayout(false)
    Me.Panel4.PerformLayout
    Me.Panel3.ResumeLayout(false)
    Me.Panel3.PerformLayout
    Me.Panel1.ResumeLayout(false)
    Me.TabPage2.ResumeLayout(false)
    Me.TabPage2.PerformLayout
    Me.Panel190.ResumeLayout(false)
    Me.Panel190.PerformLayout
    Me.Panel191.ResumeLayout(false)
    Me.Panel191.PerformLayout
    Me.Panel192.ResumeLayout(false)
    Me.Panel192.PerformLayout
    Me.Panel193.ResumeLayout(false)
    Me.Panel193.PerformLayout
    Me.Panel194.ResumeLayout(false)
    Me.Panel194.PerformLayout
    Me.Panel195.ResumeLayout(false)
    Me.Panel195.PerformLayout
    Me.Panel196.ResumeLayout(false)
    Me.Panel196.PerformLayout
    Me.Panel197.ResumeLayout(false)
    Me.Panel197.PerformLayout
    Me.Panel198.ResumeLayout(false)
    Me.Panel198.PerformLayout
    Me.Panel199.ResumeLayout(false)
    Me.Panel199.PerformLayout
    Me.Panel200.ResumeLayout(false)
    Me.Panel200.PerformLayout
    Me.Panel201.ResumeLayout(false)
    Me.Panel201.PerformLayout
    Me.Panel202.ResumeLayout(false)
    Me.Panel202.PerformLayout
    Me.Panel203.ResumeLayout(false)
    Me.Panel203.PerformLayout
    Me.Panel204.ResumeLayout(false)
    Me.Panel204.PerformLayout
    Me.Panel205.ResumeLayout(false)
    Me.Panel205.PerformLayout
    Me.Panel174.ResumeLayout(false)
    Me.Panel174.PerformLayout
    Me.Panel175.ResumeLayout(false)
    Me.Panel175.PerformLayout
    Me.Panel176.ResumeLayout(false)
    Me.Panel176.PerformLayout
    Me.Panel177.ResumeLayout(false)
    Me.Panel177.PerformLayout
    Me.Panel178.ResumeLayout(false)
    Me.Panel178.PerformLayout
    Me.Panel179.ResumeLayout(false)
    Me.Panel179.PerformLayout
    Me.Panel180.ResumeLayout(false)
    Me.Panel180.PerformLayout
    Me.Panel181.ResumeLayout(false)
    Me.Panel181.PerformLayout
    Me.Panel182.ResumeLayout(false)
    Me.Panel182.PerformLayout
    Me.Panel183.ResumeLayout(false)
    Me.Panel183.PerformLayout
    Me.Panel184.ResumeLayout(false)
    Me.Panel184.PerformLayout
    Me.Panel185.ResumeLayout(false)
    Me.Panel185.PerformLayout
    Me.Panel186.ResumeLayout(false)
    Me.Panel186.PerformLayout
    Me.Panel187.ResumeLayout(false)
    Me.Panel187.PerformLayout
    Me.Panel188.ResumeLayout(false)
    Me.Panel188.PerformLayout
    Me.Panel189.ResumeLayout(false)
    Me.Panel189.PerformLayout
    Me.Panel158.ResumeLayout(false)
    Me.Panel158.PerformLayout
    Me.Panel159.ResumeLayout(false)
    Me.Panel159.PerformLayout
    Me.Panel160.ResumeLayout(false)
    Me.Panel160.PerformLayout
    Me.Panel161.ResumeLayout(false)
    Me.Panel161.PerformLayout
    Me.Panel162.ResumeLayout(false)
    Me.Panel162.PerformLayout
    Me.Panel163.ResumeLayout(false)
    Me.Panel163.PerformLayout
    Me.Panel164.ResumeLayout(false)
    Me.Panel164.PerformLayout
    Me.Panel165.ResumeLayout(false)
    Me.Panel165.PerformLayout
    Me.Panel166.ResumeLayout(false)
    Me.Panel166.PerformLayout
    Me.Panel167.ResumeLayout(false)
    Me.Panel167.PerformLayout
    Me.Panel168.ResumeLayout(false)
    Me.Panel168.PerformLayout
    Me.Panel169.ResumeLayout(false)
    Me.Panel169.PerformLayout
    Me.Panel170.ResumeLayout(false)
    Me.Panel170.PerformLayout
    Me.Panel171.ResumeLayout(false)
    Me.Panel171.PerformLayout
    Me.Panel172.ResumeLayout(false)
    Me.Panel172.PerformLayout
    Me.Panel173.ResumeLayout(false)
    Me.Panel173.PerformLayout
    Me.Panel47.ResumeLayout(false)
    Me.Panel47.PerformLayout
    Me.Panel48.ResumeLayout(false)
    Me.Panel48.PerformLayout
    Me.Panel144.ResumeLayout(false)
    Me.Panel144.PerformLayout
    Me.Panel145.ResumeLayout(false)
    Me.Panel145.PerformLayout
    Me.Panel146.ResumeLayout(false)
    Me.Panel146.PerformLayout
    Me.Panel147.ResumeLayout(false)
    Me.Panel147.PerformLayout
    Me.Panel148.ResumeLayout(false)
    Me.Panel148.PerformLayout
    Me.Panel149.ResumeLayout(false)
    Me.Panel149.PerformLayout
    Me.Panel150.ResumeLayout(false)
    Me.Panel150.PerformLayout
    Me.Panel151.ResumeLayout(false)
    Me.Panel151.PerformLayout
    Me.Panel152.ResumeLayout(false)
    Me.Panel152.PerformLayout
    Me.Panel153.ResumeLayout(false)
    Me.Panel153.PerformLayout
    Me.Panel154.ResumeLayout(false)
    Me.Panel154.PerformLayout
    Me.Panel155.ResumeLayout(false)
    Me.Panel155.PerformLayout
    Me.Panel156.ResumeLayout(false)
    Me.Panel156.PerformLayout
    Me.Panel157.ResumeLayout(false)
    Me.Panel157.PerformLayout
    Me.Panel26.ResumeLayout(false)
    Me.Panel26.PerformLayout
    Me.Panel28.ResumeLayout(false)
    Me.Panel28.PerformLayout
    Me.Panel29.ResumeLayout(false)
    Me.Panel29.PerformLayout
    Me.Panel32.ResumeLayout(false)
    Me.Panel32.PerformLayout
    Me.Panel33.ResumeLayout(false)
    Me.Panel33.PerformLayout
    Me.Panel34.ResumeLayout(false)
    Me.Panel34.PerformLayout
    Me.Panel35.ResumeLayout(false)
    Me.Panel35.PerformLayout
    Me.Panel36.ResumeLayout(false)
    Me.Panel36.PerformLayout
    Me.Panel39.ResumeLayout(false)
    Me.Panel39.PerformLayout
    Me.Panel40.ResumeLayout(false)
    Me.Panel40.PerformLayout
    Me.Panel41.ResumeLayout(false)
    Me.Panel41.PerformLayout
    Me.Panel42.ResumeLayout(false)
    Me.Panel42.PerformLayout
    Me.Panel43.ResumeLayout(false)
    Me.Panel43.PerformLayout
    Me.Panel44.ResumeLayout(false)
    Me.Panel44.PerformLayout
    Me.Panel45.ResumeLayout(false)
    Me.Panel45.PerformLayout
    Me.Panel46.ResumeLayout(false)
    Me.Panel46.PerformLayout
    Me.Panel20.ResumeLayout(false)
    Me.Panel20.PerformLayout
    Me.Panel21.ResumeLayout(false)
    Me.Panel21.PerformLayout
    Me.Panel22.ResumeLayout(false)
    Me.Panel22.PerformLayout
    Me.Panel23.ResumeLayout(false)
    Me.Panel23.PerformLayout
    Me.Panel24.ResumeLayout(false)
    Me.Panel24.PerformLayout
    Me.Panel25.ResumeLayout(false)
    Me.Panel25.PerformLayout
    Me.Panel10.ResumeLayout(false)
    Me.Panel10.PerformLayout
    Me.Panel15.ResumeLayout(false)
    Me.Panel15.PerformLayout
    Me.Panel17.ResumeLayout(false)
    Me.Panel17.PerformLayout
    Me.Panel19.ResumeLayout(false)
    Me.Panel19.PerformLayout
    Me.Panel9.ResumeLayout(false)
    Me.Panel9.PerformLayout
    Me.Panel140.ResumeLayout(false)
    Me.Panel141.ResumeLayout(false)
    Me.Panel142.ResumeLayout(false)
    Me.Panel143.ResumeLayout(false)
    Me.Panel136.ResumeLayout(false)
    Me.Panel137.ResumeLayout(false)
    Me.Panel138.ResumeLayout(false)
    Me.Panel139.ResumeLayout(false)
    Me.Panel134.ResumeLayout(false)
    Me.Panel135.ResumeLayout(false)
    Me.Panel133.ResumeLayout(false)
    Me.Panel132.ResumeLayout(false)
    Me.Panel7.ResumeLayout(false)
    Me.Panel49.ResumeLayout(false)
    Me.Panel49.PerformLayout
    Me.Panel51.ResumeLayout(false)
    Me.Panel51.PerformLayout
    Me.Panel50.ResumeLayout(false)
    Me.Panel37.ResumeLayout(false)
    Me.Panel38.ResumeLayout(false)
    Me.Panel38.PerformLayout
    Me.Panel30.ResumeLayout(false)
    Me.Panel31.ResumeLayout(false)
    Me.Panel31.PerformLayout
    Me.Panel8.ResumeLayout(false)
    Me.Panel12.ResumeLayout(false)
    Me.Panel12.PerformLayout
    Me.TabPage3.ResumeLayout(false)
    Me.TabPage3.PerformLayout
    Me.Panel281.ResumeLayout(false)
    Me.Panel281.PerformLayout
    Me.Panel282.ResumeLayout(false)
    Me.Panel282.PerformLayout
    Me.Panel283.ResumeLayout(false)
    Me.Panel283.PerformLayout
    Me.Panel284.ResumeLayout(false)
    Me.Panel284.PerformLayout
    Me.Panel285.ResumeLayout(false)
    Me.Panel285.PerformLayout
    Me.Panel286.ResumeLayout(false)
    Me.Panel286.PerformLayout
    Me.Panel287.ResumeLayout(false)
    Me.Panel287.PerformLayout
    Me.Panel288.ResumeLayout(false)
    Me.Panel288.PerformLayout
    Me.Panel289.ResumeLayout(false)
    Me.Panel289.PerformLayout
    Me.Panel290.ResumeLayout(false)
    Me.Panel290.PerformLayout
    Me.Panel291.ResumeLayout(false)
    Me.Panel291.PerformLayout
    Me.Panel292.ResumeLayout(false)
    Me.Panel292.PerformLayout
    Me.Panel293.ResumeLayout(false)
    Me.Panel293.PerformLayout
    Me.Panel294.ResumeLayout(false)
    Me.Panel294.PerformLayout
    Me.Panel295.ResumeLayout(false)
    Me.Panel295.PerformLayout
    Me.Panel296.ResumeLayout(false)
    Me.Panel296.PerformLayout
    Me.Panel297.ResumeLayout(false)
    Me.Panel297.PerformLayout
    Me.Panel298.ResumeLayout(false)
    Me.Panel298.PerformLayout
    Me.Panel299.ResumeLayout(false)
    Me.Panel299.PerformLayout
    Me.Panel300.ResumeLayout(false)
    Me.Panel300.PerformLayout
    Me.Panel301.ResumeLayout(false)
    Me.Panel301.PerformLayout
    Me.Panel302.ResumeLayout(false)
    Me.Panel302.PerformLayout
    Me.Panel303.ResumeLayout(false)
    Me.Panel303.PerformLayout
    Me.Panel304.ResumeLayout(false)
    Me.Panel304.PerformLayout
    Me.Panel305.ResumeLayout(false)
    Me.Panel305.PerformLayout
    Me.Panel306.ResumeLayout(false)
    Me.Panel306.PerformLayout
    Me.Panel307.ResumeLayout(false)
    Me.Panel307.PerformLayout
    Me.Panel308.ResumeLayout(false)
    Me.Panel308.PerformLayout
    Me.Panel309.ResumeLayout(false)
    Me.Panel309.PerformLayout
    Me.Panel310.ResumeLayout(false)
    Me.Panel310.PerformLayout
    Me.Panel311.ResumeLayout(false)
    Me.Panel311.PerformLayout
    Me.Panel312.ResumeLayout(false)
    Me.Panel312.PerformLayout
    Me.Panel313.ResumeLayout(false)
    Me.Panel313.PerformLayout
    Me.Panel314.ResumeLayout(false)
    Me.Panel314.PerformLayout
    Me.Panel315.ResumeLayout(false)
    Me.Panel315.PerformLayout
    Me.Panel316.ResumeLayout(false)
    Me.Panel316.PerformLayout
    Me.Panel317.ResumeLayout(false)
    Me.Panel317.PerformLayout
    Me.Panel318.ResumeLayout(false)
    Me.Panel318.PerformLayout
    Me.Panel319.ResumeLayout(false)
    Me.Panel319.PerformLayout
    Me.Panel320.ResumeLayout(false)
    Me.Panel320.PerformLayout
    Me.Panel321.ResumeLayout(false)
    Me.Panel321.PerformLayout
    Me.Panel322.ResumeLayout(false)
    Me.Panel322.PerformLayout
    Me.Panel323.ResumeLayout(false)
    Me.Panel323.PerformLayout
    Me.Panel324.ResumeLayout(false)
    Me.Panel324.PerformLayout
    Me.Panel325.ResumeLayout(false)
    Me.Panel325.PerformLayout
    Me.Panel326.ResumeLayout(false)
    Me.Panel326.PerformLayout
    Me.Panel327.ResumeLayout(false)
    Me.Panel327.PerformLayout
    Me.Panel328.ResumeLayout(false)
    Me.Panel328.PerformLayout
    Me.Panel329.ResumeLayout(false)
    Me.Panel329.PerformLayout
    Me.Panel330.ResumeLayout(false)
    Me.Panel330.PerformLayout
    Me.Panel331.ResumeLayout(false)
    Me.Panel331.PerformLayout
    Me.Panel332.ResumeLayout(false)
    Me.Panel332.PerformLayout
    Me.Panel333.ResumeLayout(false)
    Me.Panel333.PerformLayout
    Me.Panel334.ResumeLayout(false)
    Me.Panel334.PerformLayout
    Me.Panel335.ResumeLayout(false)
    Me.Panel335.PerformLayout
    Me.Panel336.ResumeLayout(false)
    Me.Panel336.PerformLayout
    Me.Panel337.ResumeLayout(false)
    Me.Panel337.PerformLayout
    Me.Panel338.ResumeLayout(false)
    Me.Panel338.PerformLayout
    Me.Panel339.ResumeLayout(false)
    Me.Panel339.PerformLayout
    Me.Panel340.ResumeLayout(false)
    Me.Panel340.PerformLayout
    Me.Panel341.ResumeLayout(false)
    Me.Panel341.PerformLayout
    Me.Panel342.ResumeLayout(false)
    Me.Panel342.PerformLayout
    Me.Panel343.ResumeLayout(false)
    Me.Panel343.PerformLayout
    Me.Panel344.ResumeLayout(false)
    Me.Panel344.PerformLayout
    Me.Panel345.ResumeLayout(false)
    Me.Panel345.PerformLayout
    Me.Panel346.ResumeLayout(false)
    Me.Panel346.PerformLayout
    Me.Panel347.ResumeLayout(false)
    Me.Panel347.PerformLayout
    Me.Panel348.ResumeLayout(false)
    Me.Panel348.PerformLayout
    Me.Panel349.ResumeLayout(false)
    Me.Panel349.PerformLayout
    Me.Panel350.ResumeLayout(false)
    Me.Panel350.PerformLayout
    Me.Panel351.ResumeLayout(false)
    Me.Panel351.PerformLayout
    Me.Panel352.ResumeLayout(false)
    Me.Panel352.PerformLayout
    Me.Panel353.ResumeLayout(false)
    Me.Panel353.PerformLayout
    Me.Panel354.ResumeLayout(false)
    Me.Panel354.PerformLayout
    Me.Panel355.ResumeLayout(false)
    Me.Panel355.PerformLayout
    Me.Panel356.ResumeLayout(false)
    Me.Panel356.PerformLayout
    Me.Panel357.ResumeLayout(false)
    Me.Panel357.PerformLayout
    Me.Panel358.ResumeLayout(false)
    Me.Panel358.PerformLayout
    Me.Panel359.ResumeLayout(false)
    Me.Panel359.PerformLayout
    Me.Panel360.ResumeLayout(false)
    Me.Panel360.PerformLayout
    Me.Panel361.ResumeLayout(false)
    Me.Panel361.PerformLayout
    Me.Panel362.ResumeLayout(false)
    Me.Panel362.PerformLayout
    Me.Panel363.ResumeLayout(false)
    Me.Panel363.PerformLayout
    Me.Panel364.ResumeLayout(false)
    Me.Panel364.PerformLayout
    Me.Panel365.ResumeLayout(false)
    Me.Panel365.PerformLayout
    Me.Panel366.ResumeLayout(false)
    Me.Panel366.PerformLayout
    Me.Panel367.ResumeLayout(false)
    Me.Panel367.PerformLayout
    Me.Panel368.ResumeLayout(false)
    Me.Panel368.PerformLayout
    Me.Panel369.ResumeLayout(false)
    Me.Panel369.PerformLayout
    Me.Panel370.ResumeLayout(false)
    Me.Panel370.PerformLayout
    Me.Panel371.ResumeLayout(false)
    Me.Panel371.PerformLayout
    Me.Panel372.ResumeLayout(false)
    Me.Panel372.PerformLayout
    Me.Panel373.ResumeLayout(false)
    Me.Panel373.PerformLayout
    Me.Panel374.ResumeLayout(false)
    Me.Panel374.PerformLayout
    Me.Panel375.ResumeLayout(false)
    Me.Panel375.PerformLayout
    Me.Panel376.ResumeLayout(false)
    Me.Panel376.PerformLayout
    Me.Panel52.ResumeLayout(false)
    Me.Panel52.PerformLayout
    Me.Panel53.ResumeLayout(false)
    Me.Panel53.PerformLayout
    Me.Panel54.ResumeLayout(false)
    Me.Panel54.PerformLayout
    Me.Panel55.ResumeLayout(false)
    Me.Panel55.PerformLayout
    Me.Panel56.ResumeLayout(false)
    Me.Panel56.PerformLayout
    Me.Panel57.ResumeLayout(false)
    Me.Panel57.PerformLayout
    Me.Panel58.ResumeLayout(false)
    Me.Panel58.PerformLayout
    Me.Panel59.ResumeLayout(false)
    Me.Panel59.PerformLayout
    Me.Panel60.ResumeLayout(false)
    Me.Panel60.PerformLayout
    Me.Panel61.ResumeLayout(false)
    Me.Panel61.PerformLayout
    Me.Panel62.ResumeLayout(false)
    Me.Panel62.PerformLayout
    Me.Panel63.ResumeLayout(false)
    Me.Panel63.PerformLayout
    Me.Panel64.ResumeLayout(false)
    Me.Panel64.PerformLayout
    Me.Panel65.ResumeLayout(false)
    Me.Panel65.PerformLayout
    Me.Panel66.ResumeLayout(false)
    Me.Panel66.PerformLayout
    Me.Panel67.ResumeLayout(false)
    Me.Panel67.PerformLayout
    Me.Panel68.ResumeLayout(false)
    Me.Panel68.PerformLayout
    Me.Panel69.ResumeLayout(false)
    Me.Panel69.PerformLayout
    Me.Panel70.ResumeLayout(false)
    Me.Panel70.PerformLayout
    Me.Panel71.ResumeLayout(false)
    Me.Panel71.PerformLayout
    Me.Panel72.ResumeLayout(false)
    Me.Panel72.PerformLayout
    Me.Panel73.ResumeLayout(false)
    Me.Panel73.PerformLayout
    Me.Panel74.ResumeLayout(false)
    Me.Panel74.PerformLayout
    Me.Panel75.ResumeLayout(false)
    Me.Panel75.PerformLayout
    Me.Panel76.ResumeLayout(false)
    Me.Panel76.PerformLayout
    Me.Panel77.ResumeLayout(false)
    Me.Panel77.PerformLayout
    Me.Panel78.ResumeLayout(false)
    Me.Panel78.PerformLayout
    Me.Panel79.ResumeLayout(false)
    Me.Panel79.PerformLayout
    Me.Panel80.ResumeLayout(false)
    Me.Panel80.PerformLayout
    Me.Panel81.ResumeLayout(false)
    Me.Panel81.PerformLayout
    Me.Panel82.ResumeLayout(false)
    Me.Panel82.PerformLayout
    Me.Panel83.ResumeLayout(false)
    Me.Panel83.PerformLayout
    Me.Panel85.ResumeLayout(false)
    Me.Panel85.PerformLayout
    Me.Panel86.ResumeLayout(false)
    Me.Panel86.PerformLayout
    Me.Panel87.ResumeLayout(false)
    Me.Panel87.PerformLayout
    Me.Panel88.ResumeLayout(false)
    Me.Panel88.PerformLayout
    Me.Panel89.ResumeLayout(false)
    Me.Panel89.PerformLayout
    Me.Panel90.ResumeLayout(false)
    Me.Panel90.PerformLayout
    Me.Panel206.ResumeLayout(false)
    Me.Panel206.PerformLayout
    Me.Panel207.ResumeLayout(false)
    Me.Panel207.PerformLayout
    Me.Panel208.ResumeLayout(false)
    Me.Panel208.PerformLayout
    Me.Panel209.ResumeLayout(false)
    Me.Panel209.PerformLayout
    Me.Panel210.ResumeLayout(false)
    Me.Panel210.PerformLayout
    Me.Panel211.ResumeLayout(false)
    Me.Panel211.PerformLayout
    Me.Panel212.ResumeLayout(false)
    Me.Panel212.PerformLayout
    Me.Panel213.ResumeLayout(false)
    Me.Panel213.PerformLayout
    Me.Panel214.ResumeLayout(false)
    Me.Panel214.PerformLayout
    Me.Panel215.ResumeLayout(false)
    Me.Panel215.PerformLayout
    Me.Panel216.ResumeLayout(false)
    Me.Panel216.PerformLayout
    Me.Panel217.ResumeLayout(false)
    Me.Panel217.PerformLayout
    Me.Panel218.ResumeLayout(false)
    Me.Panel218.PerformLayout
    Me.Panel219.ResumeLayout(false)
    Me.Panel219.PerformLayout
    Me.Panel220.ResumeLayout(false)
    Me.Panel220.PerformLayout
    Me.Panel221.ResumeLayout(false)
    Me.Panel221.PerformLayout
    Me.Panel222.ResumeLayout(false)
    Me.Panel222.PerformLayout
    Me.Panel223.ResumeLayout(false)
    Me.Panel223.PerformLayout
    Me.Panel224.ResumeLayout(false)
    Me.Panel224.PerformLayout
    Me.Panel225.ResumeLayout(false)
    Me.Panel225.PerformLayout
    Me.Panel226.ResumeLayout(false)
    Me.Panel226.PerformLayout
    Me.Panel227.ResumeLayout(false)
    Me.Panel227.PerformLayout
    Me.Panel228.ResumeLayout(false)
    Me.Panel228.PerformLayout
    Me.Panel229.ResumeLayout(false)
    Me.Panel229.PerformLayout
    Me.Panel230.ResumeLayout(false)
    Me.Panel230.PerformLayout
    Me.Panel231.ResumeLayout(false)
    Me.Panel231.PerformLayout
    Me.Panel232.ResumeLayout(false)
    Me.Panel232.PerformLayout
    Me.Panel233.ResumeLayout(false)
    Me.Panel233.PerformLayout
    Me.Panel234.ResumeLayout(false)
    Me.Panel234.PerformLayout
    Me.Panel235.ResumeLayout(false)
    Me.Panel235.PerformLayout
    Me.Panel236.ResumeLayout(false)
    Me.Panel236.PerformLayout
    Me.Panel237.ResumeLayout(false)
    Me.Panel237.PerformLayout
    Me.Panel238.ResumeLayout(false)
    Me.Panel238.PerformLayout
    Me.Panel239.ResumeLayout(false)
    Me.Panel239.PerformLayout
    Me.Panel240.ResumeLayout(false)
    Me.Panel240.PerformLayout
    Me.Panel241.ResumeLayout(false)
    Me.Panel241.PerformLayout
    Me.Panel242.ResumeLayout(false)
    Me.Panel242.PerformLayout
    Me.Panel243.ResumeLayout(false)
    Me.Panel243.PerformLayout
    Me.Panel244.ResumeLayout(false)
    Me.Panel244.PerformLayout
    Me.Panel245.ResumeLayout(false)
    Me.Panel245.PerformLayout
    Me.Panel246.ResumeLayout(false)
    Me.Panel246.PerformLayout
    Me.Panel247.ResumeLayout(false)
    Me.Panel247.PerformLayout
    Me.Panel248.ResumeLayout(false)
    Me.Panel248.PerformLayout
    Me.Panel249.ResumeLayout(false)
    Me.Panel249.PerformLayout
    Me.Panel250.ResumeLayout(false)
    Me.Panel250.PerformLayout
    Me.Panel251.ResumeLayout(false)
    Me.Panel251.PerformLayout
    Me.Panel252.ResumeLayout(false)
    Me.Panel252.PerformLayout
    Me.Panel253.ResumeLayout(false)
    Me.Panel253.PerformLayout
    Me.Panel254.ResumeLayout(false)
    Me.Panel254.PerformLayout
    Me.Panel255.ResumeLayout(false)
    Me.Panel255.PerformLayout
    Me.Panel256.ResumeLayout(false)
    Me.Panel256.PerformLayout
    Me.Panel257.ResumeLayout(false)
    Me.Panel257.PerformLayout
    Me.Panel258.ResumeLayout(false)
    Me.Panel258.PerformLayout
    Me.Panel259.ResumeLayout(false)
    Me.Panel260.ResumeLayout(false)
    Me.Panel261.ResumeLayout(false)
    Me.Panel262.ResumeLayout(false)
    Me.Panel263.ResumeLayout(false)
    Me.Panel264.ResumeLayout(false)
    Me.Panel265.ResumeLayout(false)
    Me.Panel266.ResumeLayout(false)
    Me.Panel267.ResumeLayout(false)
    Me.Panel268.ResumeLayout(false)
    Me.Panel269.ResumeLayout(false)
    Me.Panel270.ResumeLayout(false)
    Me.Panel271.ResumeLayout(false)
    Me.Panel272.ResumeLayout(false)
    Me.Panel272.PerformLayout
    Me.Panel273.ResumeLayout(false)
    Me.Panel273.PerformLayout
    Me.Panel274.ResumeLayout(false)
    Me.Panel275.ResumeLayout(false)
    Me.Panel276.ResumeLayout(false)
    Me.Panel276.PerformLayout
    Me.Panel277.ResumeLayout(false)
    Me.Panel278.ResumeLayout(false)
    Me.Panel278.PerformLayout
    Me.Panel279.ResumeLayout(false)
    Me.Panel280.ResumeLayout(false)
    Me.Panel280.PerformLayout
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub

End Class
