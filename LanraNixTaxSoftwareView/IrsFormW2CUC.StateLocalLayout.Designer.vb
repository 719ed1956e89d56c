Partial Class IrsFormW2CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IrsFormW2CUC))
        Me.Label119.Location = New System.Drawing.Point(16, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label119.Size = New System.Drawing.Size(127, 15)
        Me.Label119.TabIndex = 400
        Me.Label119.Text = "Previously reported "
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label24_8)
        Me.Panel12.Controls.Add(Me.txtWagesReported)
        Me.Panel12.Controls.Add(Me.Label123)
        Me.Panel12.Controls.Add(Me.Label125)
        Me.Panel12.Location = New System.Drawing.Point(6, 49)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(160, 29)
        Me.Panel12.TabIndex = 1752
        Me.Panel12.TabStop = True
        '
        'Label24_8
        '
        Me.Label24_8.BackColor = System.Drawing.Color.Transparent
        Me.Label24_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24_8.Location = New System.Drawing.Point(3, 10)
        Me.Label24_8.Name = "Label24_8"
        Me.Label24_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24_8.Size = New System.Drawing.Size(14, 14)
        Me.Label24_8.TabIndex = 478
        Me.Label24_8.Text = "$"
        Me.Label24_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtWagesReported
        '
        Me.txtWagesReported.AcceptsReturn = True
        Me.txtWagesReported.BackColor = System.Drawing.Color.White
        Me.txtWagesReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWagesReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWagesReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtWagesReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWagesReported.Location = New System.Drawing.Point(19, 10)
        Me.txtWagesReported.MaxLength = 13
        Me.txtWagesReported.Name = "txtWagesReported"
        Me.txtWagesReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWagesReported.Size = New System.Drawing.Size(140, 14)
        Me.txtWagesReported.TabIndex = 477
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(6, -3)
        Me.Label123.Name = "Label123"
        Me.Label123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label123.Size = New System.Drawing.Size(20, 14)
        Me.Label123.TabIndex = 476
        Me.Label123.Text = "1"
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label125.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(26, -2)
        Me.Label125.Name = "Label125"
        Me.Label125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label125.Size = New System.Drawing.Size(116, 13)
        Me.Label125.TabIndex = 475
        Me.Label125.Text = "Wages, tips, other compensation"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label118)
        Me.Panel7.Location = New System.Drawing.Point(6, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(637, 32)
        Me.Panel7.TabIndex = 1751
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label118.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(3, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label118.Size = New System.Drawing.Size(629, 31)
        Me.Label118.TabIndex = 400
        Me.Label118.Text = resources.GetString("Label118.Text")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Panel81)
        Me.TabPage3.Controls.Add(Me.Panel82)
        Me.TabPage3.Controls.Add(Me.Panel83)
        Me.TabPage3.Controls.Add(Me.Panel77)
        Me.TabPage3.Controls.Add(Me.Panel78)
        Me.TabPage3.Controls.Add(Me.Panel80)
        Me.TabPage3.Controls.Add(Me.Panel62)
        Me.TabPage3.Controls.Add(Me.Panel52)
        Me.TabPage3.Controls.Add(Me.Panel53)
        Me.TabPage3.Controls.Add(Me.Panel63)
        Me.TabPage3.Controls.Add(Me.Panel54)
        Me.TabPage3.Controls.Add(Me.Panel64)
        Me.TabPage3.Controls.Add(Me.Panel73)
        Me.TabPage3.Controls.Add(Me.Panel74)
        Me.TabPage3.Controls.Add(Me.Panel75)
        Me.TabPage3.Controls.Add(Me.Panel76)
        Me.TabPage3.Controls.Add(Me.Panel67)
        Me.TabPage3.Controls.Add(Me.Panel68)
        Me.TabPage3.Controls.Add(Me.Panel69)
        Me.TabPage3.Controls.Add(Me.Panel71)
        Me.TabPage3.Controls.Add(Me.Panel57)
        Me.TabPage3.Controls.Add(Me.Panel58)
        Me.TabPage3.Controls.Add(Me.Panel59)
        Me.TabPage3.Controls.Add(Me.Panel61)
        Me.TabPage3.Controls.Add(Me.Panel55)
        Me.TabPage3.Controls.Add(Me.Panel65)
        Me.TabPage3.Controls.Add(Me.Panel66)
        Me.TabPage3.Controls.Add(Me.Panel72)
        Me.TabPage3.Controls.Add(Me.Panel56)
        Me.TabPage3.Controls.Add(Me.Panel60)
        Me.TabPage3.Controls.Add(Me.Panel70)
        Me.TabPage3.Controls.Add(Me.Panel79)
        Me.TabPage3.Controls.Add(Me.Panel85)
        Me.TabPage3.Controls.Add(Me.Panel86)
        Me.TabPage3.Controls.Add(Me.Panel87)
        Me.TabPage3.Controls.Add(Me.Panel88)
        Me.TabPage3.Controls.Add(Me.Panel89)
        Me.TabPage3.Controls.Add(Me.Panel90)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(701, 342)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "                         State/Local Data                         "
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Transparent
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.txtLocalityName2Correct)
        Me.Panel81.Controls.Add(Me.Label111)
        Me.Panel81.Controls.Add(Me.Label112)
        Me.Panel81.Location = New System.Drawing.Point(483, 250)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(160, 31)
        Me.Panel81.TabIndex = 1857
        Me.Panel81.TabStop = True
        '
        'txtLocalityName2Correct
        '
        Me.txtLocalityName2Correct.AcceptsReturn = True
        Me.txtLocalityName2Correct.BackColor = System.Drawing.Color.White
        Me.txtLocalityName2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalityName2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalityName2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtLocalityName2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalityName2Correct.Location = New System.Drawing.Point(4, 12)
        Me.txtLocalityName2Correct.MaxLength = 7
        Me.txtLocalityName2Correct.Name = "txtLocalityName2Correct"
        Me.txtLocalityName2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalityName2Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtLocalityName2Correct.TabIndex = 474
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(3, -1)
        Me.Label111.Name = "Label111"
        Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label111.Size = New System.Drawing.Size(22, 14)
        Me.Label111.TabIndex = 400
        Me.Label111.Text = "20"
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label112.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(23, 2)
        Me.Label112.Name = "Label112"
        Me.Label112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label112.Size = New System.Drawing.Size(89, 13)
        Me.Label112.TabIndex = 399
        Me.Label112.Text = "Locality name"
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.Transparent
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label238)
        Me.Panel82.Controls.Add(Me.txtAmtLocalTax2Correct)
        Me.Panel82.Controls.Add(Me.Label114)
        Me.Panel82.Controls.Add(Me.Label115)
        Me.Panel82.Location = New System.Drawing.Point(483, 220)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(160, 31)
        Me.Panel82.TabIndex = 1856
        Me.Panel82.TabStop = True
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.Color.Transparent
        Me.Label238.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label238.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label238.Location = New System.Drawing.Point(1, 12)
        Me.Label238.Name = "Label238"
        Me.Label238.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label238.Size = New System.Drawing.Size(14, 14)
        Me.Label238.TabIndex = 479
        Me.Label238.Text = "$"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAmtLocalTax2Correct
        '
        Me.txtAmtLocalTax2Correct.AcceptsReturn = True
        Me.txtAmtLocalTax2Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalTax2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalTax2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalTax2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalTax2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalTax2Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalTax2Correct.MaxLength = 13
        Me.txtAmtLocalTax2Correct.Name = "txtAmtLocalTax2Correct"
        Me.txtAmtLocalTax2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalTax2Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalTax2Correct.TabIndex = 474
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label114.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(-1, -1)
        Me.Label114.Name = "Label114"
        Me.Label114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label114.Size = New System.Drawing.Size(20, 14)
        Me.Label114.TabIndex = 400
        Me.Label114.Text = "19"
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label115.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(23, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label115.Size = New System.Drawing.Size(116, 13)
        Me.Label115.TabIndex = 399
        Me.Label115.Text = "Local income tax"
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.Transparent
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label237)
        Me.Panel83.Controls.Add(Me.Label116)
        Me.Panel83.Controls.Add(Me.txtAmtLocalWages2Correct)
        Me.Panel83.Controls.Add(Me.Label117)
        Me.Panel83.Location = New System.Drawing.Point(483, 190)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(160, 31)
        Me.Panel83.TabIndex = 1855
        Me.Panel83.TabStop = True
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label237.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label237.Location = New System.Drawing.Point(1, 11)
        Me.Label237.Name = "Label237"
        Me.Label237.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label237.Size = New System.Drawing.Size(14, 14)
        Me.Label237.TabIndex = 479
        Me.Label237.Text = "$"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label116.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(-1, -3)
        Me.Label116.Name = "Label116"
        Me.Label116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label116.Size = New System.Drawing.Size(20, 14)
        Me.Label116.TabIndex = 475
        Me.Label116.Text = "18"
        '
        'txtAmtLocalWages2Correct
        '
        Me.txtAmtLocalWages2Correct.AcceptsReturn = True
        Me.txtAmtLocalWages2Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalWages2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalWages2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalWages2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalWages2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalWages2Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalWages2Correct.MaxLength = 13
        Me.txtAmtLocalWages2Correct.Name = "txtAmtLocalWages2Correct"
        Me.txtAmtLocalWages2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalWages2Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalWages2Correct.TabIndex = 474
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label117.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(18, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label117.Size = New System.Drawing.Size(110, 13)
        Me.Label117.TabIndex = 399
        Me.Label117.Text = "Local wages, tips, etc. "
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.Transparent
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.txtLocalityName2Reported)
        Me.Panel77.Controls.Add(Me.Label105)
        Me.Panel77.Controls.Add(Me.Label106)
        Me.Panel77.Location = New System.Drawing.Point(324, 250)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(160, 31)
        Me.Panel77.TabIndex = 1854
        Me.Panel77.TabStop = True
        '
        'txtLocalityName2Reported
        '
        Me.txtLocalityName2Reported.AcceptsReturn = True
        Me.txtLocalityName2Reported.BackColor = System.Drawing.Color.White
        Me.txtLocalityName2Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalityName2Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalityName2Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtLocalityName2Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalityName2Reported.Location = New System.Drawing.Point(4, 12)
        Me.txtLocalityName2Reported.MaxLength = 7
        Me.txtLocalityName2Reported.Name = "txtLocalityName2Reported"
        Me.txtLocalityName2Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalityName2Reported.Size = New System.Drawing.Size(152, 14)
        Me.txtLocalityName2Reported.TabIndex = 474
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(3, -1)
        Me.Label105.Name = "Label105"
        Me.Label105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label105.Size = New System.Drawing.Size(22, 14)
        Me.Label105.TabIndex = 400
        Me.Label105.Text = "20"
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label106.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(23, 2)
        Me.Label106.Name = "Label106"
        Me.Label106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label106.Size = New System.Drawing.Size(89, 13)
        Me.Label106.TabIndex = 399
        Me.Label106.Text = "Locality name"
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.Transparent
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label236)
        Me.Panel78.Controls.Add(Me.txtAmtLocalTax2Reported)
        Me.Panel78.Controls.Add(Me.Label107)
        Me.Panel78.Controls.Add(Me.Label108)
        Me.Panel78.Location = New System.Drawing.Point(324, 220)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(160, 31)
        Me.Panel78.TabIndex = 1853
        Me.Panel78.TabStop = True
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.Transparent
        Me.Label236.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label236.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label236.Location = New System.Drawing.Point(1, 13)
        Me.Label236.Name = "Label236"
        Me.Label236.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label236.Size = New System.Drawing.Size(14, 14)
        Me.Label236.TabIndex = 479
        Me.Label236.Text = "$"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAmtLocalTax2Reported
        '
        Me.txtAmtLocalTax2Reported.AcceptsReturn = True
        Me.txtAmtLocalTax2Reported.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalTax2Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalTax2Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalTax2Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalTax2Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalTax2Reported.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalTax2Reported.MaxLength = 13
        Me.txtAmtLocalTax2Reported.Name = "txtAmtLocalTax2Reported"
        Me.txtAmtLocalTax2Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalTax2Reported.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalTax2Reported.TabIndex = 474
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label107.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(-1, -1)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label107.Size = New System.Drawing.Size(20, 14)
        Me.Label107.TabIndex = 400
        Me.Label107.Text = "19"
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label108.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(23, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label108.Size = New System.Drawing.Size(116, 13)
        Me.Label108.TabIndex = 399
        Me.Label108.Text = "Local income tax"
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.Transparent
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label235)
        Me.Panel80.Controls.Add(Me.Label109)
        Me.Panel80.Controls.Add(Me.txtAmtLocalWages2Reported)
        Me.Panel80.Controls.Add(Me.Label110)
        Me.Panel80.Location = New System.Drawing.Point(324, 190)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(160, 31)
        Me.Panel80.TabIndex = 1852
        Me.Panel80.TabStop = True
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label235.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label235.Location = New System.Drawing.Point(1, 12)
        Me.Label235.Name = "Label235"
        Me.Label235.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label235.Size = New System.Drawing.Size(14, 14)
        Me.Label235.TabIndex = 479
        Me.Label235.Text = "$"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label109.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(-1, -3)
        Me.Label109.Name = "Label109"
        Me.Label109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label109.Size = New System.Drawing.Size(20, 14)
        Me.Label109.TabIndex = 475
        Me.Label109.Text = "18"
        '
        'txtAmtLocalWages2Reported
        '
        Me.txtAmtLocalWages2Reported.AcceptsReturn = True
        Me.txtAmtLocalWages2Reported.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalWages2Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalWages2Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalWages2Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalWages2Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalWages2Reported.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalWages2Reported.MaxLength = 13
        Me.txtAmtLocalWages2Reported.Name = "txtAmtLocalWages2Reported"
        Me.txtAmtLocalWages2Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalWages2Reported.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalWages2Reported.TabIndex = 474
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(18, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(110, 13)
        Me.Label110.TabIndex = 399
        Me.Label110.Text = "Local wages, tips, etc. "
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.Transparent
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.txtLocalityName1Correct)
        Me.Panel62.Controls.Add(Me.Label94)
        Me.Panel62.Controls.Add(Me.Label96)
        Me.Panel62.Location = New System.Drawing.Point(165, 250)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(160, 31)
        Me.Panel62.TabIndex = 1851
        Me.Panel62.TabStop = True
        '
        'txtLocalityName1Correct
        '
        Me.txtLocalityName1Correct.AcceptsReturn = True
        Me.txtLocalityName1Correct.BackColor = System.Drawing.Color.White
        Me.txtLocalityName1Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalityName1Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalityName1Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtLocalityName1Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalityName1Correct.Location = New System.Drawing.Point(4, 12)
        Me.txtLocalityName1Correct.MaxLength = 7
        Me.txtLocalityName1Correct.Name = "txtLocalityName1Correct"
        Me.txtLocalityName1Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalityName1Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtLocalityName1Correct.TabIndex = 474
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(3, -1)
        Me.Label94.Name = "Label94"
        Me.Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label94.Size = New System.Drawing.Size(22, 14)
        Me.Label94.TabIndex = 400
        Me.Label94.Text = "20"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(23, 2)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(89, 13)
        Me.Label96.TabIndex = 399
        Me.Label96.Text = "Locality name"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Transparent
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.txtLocalityName1Reported)
        Me.Panel52.Controls.Add(Me.Label75)
        Me.Panel52.Controls.Add(Me.Label79)
        Me.Panel52.Location = New System.Drawing.Point(6, 250)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(160, 31)
        Me.Panel52.TabIndex = 1848
        Me.Panel52.TabStop = True
        '
        'txtLocalityName1Reported
        '
        Me.txtLocalityName1Reported.AcceptsReturn = True
        Me.txtLocalityName1Reported.BackColor = System.Drawing.Color.White
        Me.txtLocalityName1Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalityName1Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalityName1Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtLocalityName1Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalityName1Reported.Location = New System.Drawing.Point(4, 12)
        Me.txtLocalityName1Reported.MaxLength = 7
        Me.txtLocalityName1Reported.Name = "txtLocalityName1Reported"
        Me.txtLocalityName1Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalityName1Reported.Size = New System.Drawing.Size(152, 14)
        Me.txtLocalityName1Reported.TabIndex = 474
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(3, -1)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(22, 14)
        Me.Label75.TabIndex = 400
        Me.Label75.Text = "20"
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(23, 2)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(89, 13)
        Me.Label79.TabIndex = 399
        Me.Label79.Text = "Locality name"
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.Transparent
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label227)
        Me.Panel53.Controls.Add(Me.txtAmtLocalTax1Reported)
        Me.Panel53.Controls.Add(Me.Label85)
        Me.Panel53.Controls.Add(Me.Label87)
        Me.Panel53.Location = New System.Drawing.Point(6, 220)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(160, 31)
        Me.Panel53.TabIndex = 1847
        Me.Panel53.TabStop = True
        '
        'Label227
        '
        Me.Label227.BackColor = System.Drawing.Color.Transparent
        Me.Label227.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label227.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label227.Location = New System.Drawing.Point(-1, 12)
        Me.Label227.Name = "Label227"
        Me.Label227.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label227.Size = New System.Drawing.Size(14, 14)
        Me.Label227.TabIndex = 479
        Me.Label227.Text = "$"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAmtLocalTax1Reported
        '
        Me.txtAmtLocalTax1Reported.AcceptsReturn = True
        Me.txtAmtLocalTax1Reported.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalTax1Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalTax1Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalTax1Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalTax1Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalTax1Reported.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalTax1Reported.MaxLength = 13
        Me.txtAmtLocalTax1Reported.Name = "txtAmtLocalTax1Reported"
        Me.txtAmtLocalTax1Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalTax1Reported.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalTax1Reported.TabIndex = 474
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(-1, -1)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label85.Size = New System.Drawing.Size(20, 14)
        Me.Label85.TabIndex = 400
        Me.Label85.Text = "19"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label87.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(23, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label87.Size = New System.Drawing.Size(116, 13)
        Me.Label87.TabIndex = 399
        Me.Label87.Text = "Local income tax"
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Transparent
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label232)
        Me.Panel63.Controls.Add(Me.txtAmtLocalTax1Correct)
        Me.Panel63.Controls.Add(Me.Label100)
        Me.Panel63.Controls.Add(Me.Label101)
        Me.Panel63.Location = New System.Drawing.Point(165, 220)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(160, 31)
        Me.Panel63.TabIndex = 1850
        Me.Panel63.TabStop = True
        '
        'Label232
        '
        Me.Label232.BackColor = System.Drawing.Color.Transparent
        Me.Label232.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label232.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label232.Location = New System.Drawing.Point(3, 13)
        Me.Label232.Name = "Label232"
        Me.Label232.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label232.Size = New System.Drawing.Size(14, 14)
        Me.Label232.TabIndex = 479
        Me.Label232.Text = "$"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAmtLocalTax1Correct
        '
        Me.txtAmtLocalTax1Correct.AcceptsReturn = True
        Me.txtAmtLocalTax1Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalTax1Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalTax1Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalTax1Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalTax1Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalTax1Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalTax1Correct.MaxLength = 13
        Me.txtAmtLocalTax1Correct.Name = "txtAmtLocalTax1Correct"
        Me.txtAmtLocalTax1Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalTax1Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalTax1Correct.TabIndex = 474
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(-1, -1)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(20, 14)
        Me.Label100.TabIndex = 400
        Me.Label100.Text = "19"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label101.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(23, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label101.Size = New System.Drawing.Size(116, 13)
        Me.Label101.TabIndex = 399
        Me.Label101.Text = "Local income tax"
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.Transparent
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label226)
        Me.Panel54.Controls.Add(Me.Label92)
        Me.Panel54.Controls.Add(Me.txtAmtLocalWages1Reported)
        Me.Panel54.Controls.Add(Me.Label89)
        Me.Panel54.Location = New System.Drawing.Point(6, 190)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(160, 31)
        Me.Panel54.TabIndex = 1846
        Me.Panel54.TabStop = True
        '
        'Label226
        '
        Me.Label226.BackColor = System.Drawing.Color.Transparent
        Me.Label226.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label226.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label226.Location = New System.Drawing.Point(1, 11)
        Me.Label226.Name = "Label226"
        Me.Label226.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label226.Size = New System.Drawing.Size(14, 14)
        Me.Label226.TabIndex = 479
        Me.Label226.Text = "$"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(-1, -3)
        Me.Label92.Name = "Label92"
        Me.Label92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label92.Size = New System.Drawing.Size(20, 14)
        Me.Label92.TabIndex = 475
        Me.Label92.Text = "18"
        '
        'txtAmtLocalWages1Reported
        '
        Me.txtAmtLocalWages1Reported.AcceptsReturn = True
        Me.txtAmtLocalWages1Reported.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalWages1Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalWages1Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalWages1Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalWages1Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalWages1Reported.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalWages1Reported.MaxLength = 13
        Me.txtAmtLocalWages1Reported.Name = "txtAmtLocalWages1Reported"
        Me.txtAmtLocalWages1Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalWages1Reported.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalWages1Reported.TabIndex = 474
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label89.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(18, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label89.Size = New System.Drawing.Size(110, 13)
        Me.Label89.TabIndex = 399
        Me.Label89.Text = "Local wages, tips, etc. "
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Transparent
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label231)
        Me.Panel64.Controls.Add(Me.Label102)
        Me.Panel64.Controls.Add(Me.txtAmtLocalWages1Correct)
        Me.Panel64.Controls.Add(Me.Label103)
        Me.Panel64.Location = New System.Drawing.Point(165, 190)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(160, 31)
        Me.Panel64.TabIndex = 1849
        Me.Panel64.TabStop = True
        '
        'Label231
        '
        Me.Label231.BackColor = System.Drawing.Color.Transparent
        Me.Label231.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label231.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label231.Location = New System.Drawing.Point(1, 13)
        Me.Label231.Name = "Label231"
        Me.Label231.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label231.Size = New System.Drawing.Size(14, 14)
        Me.Label231.TabIndex = 479
        Me.Label231.Text = "$"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label102.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(-1, -3)
        Me.Label102.Name = "Label102"
        Me.Label102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label102.Size = New System.Drawing.Size(20, 14)
        Me.Label102.TabIndex = 475
        Me.Label102.Text = "18"
        '
        'txtAmtLocalWages1Correct
        '
        Me.txtAmtLocalWages1Correct.AcceptsReturn = True
        Me.txtAmtLocalWages1Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtLocalWages1Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtLocalWages1Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtLocalWages1Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtLocalWages1Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtLocalWages1Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtLocalWages1Correct.MaxLength = 13
        Me.txtAmtLocalWages1Correct.Name = "txtAmtLocalWages1Correct"
        Me.txtAmtLocalWages1Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtLocalWages1Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtLocalWages1Correct.TabIndex = 474
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label103.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(18, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label103.Size = New System.Drawing.Size(110, 13)
        Me.Label103.TabIndex = 399
        Me.Label103.Text = "Local wages, tips, etc. "
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.Transparent
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label239)
        Me.Panel73.Controls.Add(Me.Label205)
        Me.Panel73.Controls.Add(Me.txtAmtStateTax2Correct)
        Me.Panel73.Controls.Add(Me.Label95)
        Me.Panel73.Location = New System.Drawing.Point(483, 127)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(160, 31)
        Me.Panel73.TabIndex = 1845
        Me.Panel73.TabStop = True
        '
        'Label239
        '
        Me.Label239.BackColor = System.Drawing.Color.Transparent
        Me.Label239.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label239.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label239.Location = New System.Drawing.Point(1, 12)
        Me.Label239.Name = "Label239"
        Me.Label239.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label239.Size = New System.Drawing.Size(14, 14)
        Me.Label239.TabIndex = 479
        Me.Label239.Text = "$"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.Transparent
        Me.Label205.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label205.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label205.Location = New System.Drawing.Point(1, -1)
        Me.Label205.Name = "Label205"
        Me.Label205.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label205.Size = New System.Drawing.Size(22, 14)
        Me.Label205.TabIndex = 475
        Me.Label205.Text = "17"
        '
        'txtAmtStateTax2Correct
        '
        Me.txtAmtStateTax2Correct.AcceptsReturn = True
        Me.txtAmtStateTax2Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtStateTax2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtStateTax2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtStateTax2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtStateTax2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtStateTax2Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtStateTax2Correct.MaxLength = 13
        Me.txtAmtStateTax2Correct.Name = "txtAmtStateTax2Correct"
        Me.txtAmtStateTax2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtStateTax2Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtStateTax2Correct.TabIndex = 474
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(23, 2)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(89, 13)
        Me.Label95.TabIndex = 399
        Me.Label95.Text = "State income tax "
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.Transparent
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label240)
        Me.Panel74.Controls.Add(Me.Label202)
        Me.Panel74.Controls.Add(Me.txtAmtStateWages2Correct)
        Me.Panel74.Controls.Add(Me.Label98)
        Me.Panel74.Location = New System.Drawing.Point(483, 97)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(160, 31)
        Me.Panel74.TabIndex = 1844
        Me.Panel74.TabStop = True
        '
        'Label240
        '
        Me.Label240.BackColor = System.Drawing.Color.Transparent
        Me.Label240.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label240.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label240.Location = New System.Drawing.Point(1, 13)
        Me.Label240.Name = "Label240"
        Me.Label240.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label240.Size = New System.Drawing.Size(14, 14)
        Me.Label240.TabIndex = 479
        Me.Label240.Text = "$"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.Color.Transparent
        Me.Label202.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label202.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label202.Location = New System.Drawing.Point(-1, -3)
        Me.Label202.Name = "Label202"
        Me.Label202.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label202.Size = New System.Drawing.Size(20, 14)
        Me.Label202.TabIndex = 475
        Me.Label202.Text = "16"
        '
        'txtAmtStateWages2Correct
        '
        Me.txtAmtStateWages2Correct.AcceptsReturn = True
        Me.txtAmtStateWages2Correct.BackColor = System.Drawing.Color.White
        Me.txtAmtStateWages2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtStateWages2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtStateWages2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtStateWages2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtStateWages2Correct.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtStateWages2Correct.MaxLength = 13
        Me.txtAmtStateWages2Correct.Name = "txtAmtStateWages2Correct"
        Me.txtAmtStateWages2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtStateWages2Correct.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtStateWages2Correct.TabIndex = 474
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(23, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(116, 13)
        Me.Label98.TabIndex = 399
        Me.Label98.Text = "State wages, tips, etc."
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Transparent
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.txtStateId2Correct)
        Me.Panel75.Controls.Add(Me.Label99)
        Me.Panel75.Location = New System.Drawing.Point(483, 67)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(160, 31)
        Me.Panel75.TabIndex = 1843
        Me.Panel75.TabStop = True
        '
        'txtStateId2Correct
        '
        Me.txtStateId2Correct.AcceptsReturn = True
        Me.txtStateId2Correct.BackColor = System.Drawing.Color.White
        Me.txtStateId2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStateId2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStateId2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtStateId2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStateId2Correct.Location = New System.Drawing.Point(4, 12)
        Me.txtStateId2Correct.MaxLength = 15
        Me.txtStateId2Correct.Name = "txtStateId2Correct"
        Me.txtStateId2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStateId2Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtStateId2Correct.TabIndex = 474
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(18, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(110, 13)
        Me.Label99.TabIndex = 399
        Me.Label99.Text = "Employer’s state ID number"
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.Transparent
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label199)
        Me.Panel76.Controls.Add(Me.txtStateCode2Correct)
        Me.Panel76.Controls.Add(Me.Label104)
        Me.Panel76.Location = New System.Drawing.Point(483, 39)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(160, 29)
        Me.Panel76.TabIndex = 1842
        Me.Panel76.TabStop = True
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Transparent
        Me.Label199.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label199.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label199.Location = New System.Drawing.Point(-1, -3)
        Me.Label199.Name = "Label199"
        Me.Label199.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label199.Size = New System.Drawing.Size(20, 14)
        Me.Label199.TabIndex = 475
        Me.Label199.Text = "15"
        '
        'txtStateCode2Correct
        '
        Me.txtStateCode2Correct.AcceptsReturn = True
        Me.txtStateCode2Correct.BackColor = System.Drawing.Color.White
        Me.txtStateCode2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStateCode2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStateCode2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtStateCode2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStateCode2Correct.Location = New System.Drawing.Point(18, 11)
        Me.txtStateCode2Correct.MaxLength = 2
        Me.txtStateCode2Correct.Name = "txtStateCode2Correct"
        Me.txtStateCode2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStateCode2Correct.Size = New System.Drawing.Size(41, 14)
        Me.txtStateCode2Correct.TabIndex = 474
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label104.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(21, -1)
        Me.Label104.Name = "Label104"
        Me.Label104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label104.Size = New System.Drawing.Size(118, 12)
        Me.Label104.TabIndex = 399
        Me.Label104.Text = "State"
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.Transparent
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label234)
        Me.Panel67.Controls.Add(Me.Label204)
        Me.Panel67.Controls.Add(Me.txtAmtStateTax2Reported)
        Me.Panel67.Controls.Add(Me.Label88)
        Me.Panel67.Location = New System.Drawing.Point(324, 127)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(160, 31)
        Me.Panel67.TabIndex = 1841
        Me.Panel67.TabStop = True
        '
        'Label234
        '
        Me.Label234.BackColor = System.Drawing.Color.Transparent
        Me.Label234.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label234.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label234.Location = New System.Drawing.Point(1, 12)
        Me.Label234.Name = "Label234"
        Me.Label234.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label234.Size = New System.Drawing.Size(14, 14)
        Me.Label234.TabIndex = 479
        Me.Label234.Text = "$"
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label204.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label204.Location = New System.Drawing.Point(1, -1)
        Me.Label204.Name = "Label204"
        Me.Label204.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label204.Size = New System.Drawing.Size(22, 14)
        Me.Label204.TabIndex = 475
        Me.Label204.Text = "17"
        '
        'txtAmtStateTax2Reported
        '
        Me.txtAmtStateTax2Reported.AcceptsReturn = True
        Me.txtAmtStateTax2Reported.BackColor = System.Drawing.Color.White
        Me.txtAmtStateTax2Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAmtStateTax2Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmtStateTax2Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAmtStateTax2Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAmtStateTax2Reported.Location = New System.Drawing.Point(18, 12)
        Me.txtAmtStateTax2Reported.MaxLength = 13
        Me.txtAmtStateTax2Reported.Name = "txtAmtStateTax2Reported"
        Me.txtAmtStateTax2Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAmtStateTax2Reported.Size = New System.Drawing.Size(138, 14)
        Me.txtAmtStateTax2Reported.TabIndex = 474
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(23, 2)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(89, 13)
        Me.Label88.TabIndex = 399
        Me.Label88.Text = "State income tax "
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.Transparent
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label233)
        Me.Panel68.Controls.Add(Me.Label201)
        Me.Panel68.Controls.Add(Me.txtAmtStateWages2Reported)
        Me.Panel68.Controls.Add(Me.Label90)
        Me.Panel68.Location = New System.Drawing.Point(324, 97)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(160, 31)
        Me.Panel68.TabIndex = 1840
        Me.Panel68.TabStop = True
        '
        'Label233
        '
        Me.Label233.BackColor = System.Drawing.Color.Transparent
        Me.Label233.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label233.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub

End Class
