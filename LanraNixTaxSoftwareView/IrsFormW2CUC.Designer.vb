Partial Public Class IrsFormW2CUC
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(6, 1)
        Me.Label161.Name = "Label161"
        Me.Label161.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label161.Size = New System.Drawing.Size(14, 14)
        Me.Label161.TabIndex = 482
        Me.Label161.Text = "6"
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label162.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label162.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(17, 2)
        Me.Label162.Name = "Label162"
        Me.Label162.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label162.Size = New System.Drawing.Size(116, 13)
        Me.Label162.TabIndex = 481
        Me.Label162.Text = " Medicare tax withheld "
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Transparent
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label214)
        Me.Panel36.Controls.Add(Me.txtSStaxReported)
        Me.Panel36.Controls.Add(Me.Label159)
        Me.Panel36.Controls.Add(Me.Label160)
        Me.Panel36.Location = New System.Drawing.Point(324, 77)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(160, 31)
        Me.Panel36.TabIndex = 1772
        Me.Panel36.TabStop = True
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.Color.Transparent
        Me.Label214.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label214.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(2, 12)
        Me.Label214.Name = "Label214"
        Me.Label214.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label214.Size = New System.Drawing.Size(14, 14)
        Me.Label214.TabIndex = 484
        Me.Label214.Text = "$"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSStaxReported
        '
        Me.txtSStaxReported.AcceptsReturn = True
        Me.txtSStaxReported.BackColor = System.Drawing.Color.White
        Me.txtSStaxReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSStaxReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSStaxReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSStaxReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSStaxReported.Location = New System.Drawing.Point(19, 12)
        Me.txtSStaxReported.MaxLength = 13
        Me.txtSStaxReported.Name = "txtSStaxReported"
        Me.txtSStaxReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSStaxReported.Size = New System.Drawing.Size(140, 14)
        Me.txtSStaxReported.TabIndex = 483
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label159.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label159.Location = New System.Drawing.Point(6, -1)
        Me.Label159.Name = "Label159"
        Me.Label159.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label159.Size = New System.Drawing.Size(10, 14)
        Me.Label159.TabIndex = 482
        Me.Label159.Text = "4"
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label160.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label160.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label160.Location = New System.Drawing.Point(17, -1)
        Me.Label160.Name = "Label160"
        Me.Label160.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label160.Size = New System.Drawing.Size(116, 13)
        Me.Label160.TabIndex = 481
        Me.Label160.Text = " Social security tax withheld "
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.Transparent
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label121)
        Me.Panel37.Location = New System.Drawing.Point(324, 34)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(160, 16)
        Me.Panel37.TabIndex = 1771
        Me.Panel37.TabStop = True
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(16, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label121.Size = New System.Drawing.Size(127, 15)
        Me.Label121.TabIndex = 400
        Me.Label121.Text = "Previously reported "
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.Transparent
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label213)
        Me.Panel38.Controls.Add(Me.txtFederalTaxReported)
        Me.Panel38.Controls.Add(Me.Label157)
        Me.Panel38.Controls.Add(Me.Label158)
        Me.Panel38.Location = New System.Drawing.Point(324, 49)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(160, 29)
        Me.Panel38.TabIndex = 1770
        Me.Panel38.TabStop = True
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.Color.Transparent
        Me.Label213.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label213.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(2, 12)
        Me.Label213.Name = "Label213"
        Me.Label213.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label213.Size = New System.Drawing.Size(14, 14)
        Me.Label213.TabIndex = 484
        Me.Label213.Text = "$"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFederalTaxReported
        '
        Me.txtFederalTaxReported.AcceptsReturn = True
        Me.txtFederalTaxReported.BackColor = System.Drawing.Color.White
        Me.txtFederalTaxReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFederalTaxReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFederalTaxReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtFederalTaxReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFederalTaxReported.Location = New System.Drawing.Point(19, 11)
        Me.txtFederalTaxReported.MaxLength = 13
        Me.txtFederalTaxReported.Name = "txtFederalTaxReported"
        Me.txtFederalTaxReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFederalTaxReported.Size = New System.Drawing.Size(140, 14)
        Me.txtFederalTaxReported.TabIndex = 483
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label157.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(6, -2)
        Me.Label157.Name = "Label157"
        Me.Label157.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label157.Size = New System.Drawing.Size(10, 14)
        Me.Label157.TabIndex = 482
        Me.Label157.Text = "2"
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label158.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label158.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label158.Location = New System.Drawing.Point(17, -1)
        Me.Label158.Name = "Label158"
        Me.Label158.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label158.Size = New System.Drawing.Size(116, 13)
        Me.Label158.TabIndex = 481
        Me.Label158.Text = " Federal income tax withheld "
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label185)
        Me.Panel22.Controls.Add(Me.txtOtherLine3Correct)
        Me.Panel22.Controls.Add(Me.txtOtherLine2Correct)
        Me.Panel22.Controls.Add(Me.txtOtherLine1Correct)
        Me.Panel22.Controls.Add(Me.Label149)
        Me.Panel22.Location = New System.Drawing.Point(165, 264)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(160, 69)
        Me.Panel22.TabIndex = 1769
        Me.Panel22.TabStop = True
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label185.Location = New System.Drawing.Point(1, -2)
        Me.Label185.Name = "Label185"
        Me.Label185.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label185.Size = New System.Drawing.Size(20, 14)
        Me.Label185.TabIndex = 494
        Me.Label185.Text = "14"
        '
        'txtOtherLine3Correct
        '
        Me.txtOtherLine3Correct.AcceptsReturn = True
        Me.txtOtherLine3Correct.BackColor = System.Drawing.Color.White
        Me.txtOtherLine3Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine3Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine3Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine3Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine3Correct.Location = New System.Drawing.Point(7, 48)
        Me.txtOtherLine3Correct.MaxLength = 14
        Me.txtOtherLine3Correct.Name = "txtOtherLine3Correct"
        Me.txtOtherLine3Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine3Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine3Correct.TabIndex = 493
        '
        'txtOtherLine2Correct
        '
        Me.txtOtherLine2Correct.AcceptsReturn = True
        Me.txtOtherLine2Correct.BackColor = System.Drawing.Color.White
        Me.txtOtherLine2Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine2Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine2Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine2Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine2Correct.Location = New System.Drawing.Point(7, 30)
        Me.txtOtherLine2Correct.MaxLength = 14
        Me.txtOtherLine2Correct.Name = "txtOtherLine2Correct"
        Me.txtOtherLine2Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine2Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine2Correct.TabIndex = 492
        '
        'txtOtherLine1Correct
        '
        Me.txtOtherLine1Correct.AcceptsReturn = True
        Me.txtOtherLine1Correct.BackColor = System.Drawing.Color.White
        Me.txtOtherLine1Correct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine1Correct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine1Correct.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine1Correct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine1Correct.Location = New System.Drawing.Point(7, 12)
        Me.txtOtherLine1Correct.MaxLength = 14
        Me.txtOtherLine1Correct.Name = "txtOtherLine1Correct"
        Me.txtOtherLine1Correct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine1Correct.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine1Correct.TabIndex = 491
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label149.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label149.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label149.Location = New System.Drawing.Point(26, -1)
        Me.Label149.Name = "Label149"
        Me.Label149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label149.Size = New System.Drawing.Size(116, 13)
        Me.Label149.TabIndex = 489
        Me.Label149.Text = " Other (see instructions)"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label183)
        Me.Panel23.Controls.Add(Me.chkIsThirdPartySickPayCorrect)
        Me.Panel23.Controls.Add(Me.chkIsStatutoryEmployeeCorrect)
        Me.Panel23.Controls.Add(Me.chkIsRetirementPlanCorrect)
        Me.Panel23.Controls.Add(Me.Label170)
        Me.Panel23.Controls.Add(Me.Label172)
        Me.Panel23.Controls.Add(Me.Label174)
        Me.Panel23.Location = New System.Drawing.Point(165, 227)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(160, 39)
        Me.Panel23.TabIndex = 1768
        Me.Panel23.TabStop = True
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label183.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label183.Location = New System.Drawing.Point(-2, -1)
        Me.Label183.Name = "Label183"
        Me.Label183.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label183.Size = New System.Drawing.Size(23, 14)
        Me.Label183.TabIndex = 487
        Me.Label183.Text = "13"
        '
        'chkIsThirdPartySickPayCorrect
        '
        Me.chkIsThirdPartySickPayCorrect.AutoSize = True
        Me.chkIsThirdPartySickPayCorrect.Location = New System.Drawing.Point(119, 20)
        Me.chkIsThirdPartySickPayCorrect.Name = "chkIsThirdPartySickPayCorrect"
        Me.chkIsThirdPartySickPayCorrect.Size = New System.Drawing.Size(15, 14)
        Me.chkIsThirdPartySickPayCorrect.TabIndex = 486
        Me.chkIsThirdPartySickPayCorrect.UseVisualStyleBackColor = True
        '
        'chkIsThirdPartySickPayReported
        '
        Me.chkIsThirdPartySickPayReported.AutoSize = True
        Me.chkIsThirdPartySickPayReported.Location = New System.Drawing.Point(128, 20)
        Me.chkIsThirdPartySickPayReported.Name = "chkIsThirdPartySickPayReported"
        Me.chkIsThirdPartySickPayReported.Size = New System.Drawing.Size(15, 14)
        Me.chkIsThirdPartySickPayReported.TabIndex = 485
        Me.chkIsThirdPartySickPayReported.UseVisualStyleBackColor = True
        '
        'chkIsRetirementPlanCorrect
        '
        Me.chkIsRetirementPlanCorrect.AutoSize = True
        Me.chkIsRetirementPlanCorrect.Location = New System.Drawing.Point(73, 20)
        Me.chkIsRetirementPlanCorrect.Name = "chkIsRetirementPlanCorrect"
        Me.chkIsRetirementPlanCorrect.Size = New System.Drawing.Size(15, 14)
        Me.chkIsRetirementPlanCorrect.TabIndex = 484
        Me.chkIsRetirementPlanCorrect.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label170.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label170.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label170.Location = New System.Drawing.Point(108, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label170.Size = New System.Drawing.Size(44, 21)
        Me.Label170.TabIndex = 483
        Me.Label170.Text = "Third-party sick pay"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label172.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label172.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label172.Location = New System.Drawing.Point(62, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label172.Size = New System.Drawing.Size(44, 21)
        Me.Label172.TabIndex = 482
        Me.Label172.Text = "Retirement plan"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label174.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label174.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label174.Location = New System.Drawing.Point(19, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label174.Size = New System.Drawing.Size(37, 21)
        Me.Label174.TabIndex = 481
        Me.Label174.Text = "Statutory employee"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Transparent
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label223)
        Me.Panel24.Controls.Add(Me.Label196)
        Me.Panel24.Controls.Add(Me.txtNonqualifiedPlansCorrect)
        Me.Panel24.Controls.Add(Me.Label156)
        Me.Panel24.Location = New System.Drawing.Point(165, 197)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(160, 31)
        Me.Panel24.TabIndex = 1767
        Me.Panel24.TabStop = True
        '
        'Label223
        '
        Me.Label223.BackColor = System.Drawing.Color.Transparent
        Me.Label223.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label223.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label223.Location = New System.Drawing.Point(1, 12)
        Me.Label223.Name = "Label223"
        Me.Label223.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label223.Size = New System.Drawing.Size(14, 14)
        Me.Label223.TabIndex = 479
        Me.Label223.Text = "$"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Transparent
        Me.Label196.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label196.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label196.Location = New System.Drawing.Point(1, -1)
        Me.Label196.Name = "Label196"
        Me.Label196.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label196.Size = New System.Drawing.Size(23, 13)
        Me.Label196.TabIndex = 478
        Me.Label196.Text = "11"
        '
        'txtNonqualifiedPlansCorrect
        '
        Me.txtNonqualifiedPlansCorrect.AcceptsReturn = True
        Me.txtNonqualifiedPlansCorrect.BackColor = System.Drawing.Color.White
        Me.txtNonqualifiedPlansCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNonqualifiedPlansCorrect.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNonqualifiedPlansCorrect.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtNonqualifiedPlansCorrect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNonqualifiedPlansCorrect.Location = New System.Drawing.Point(19, 12)
        Me.txtNonqualifiedPlansCorrect.MaxLength = 13
        Me.txtNonqualifiedPlansCorrect.Name = "txtNonqualifiedPlansCorrect"
        Me.txtNonqualifiedPlansCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNonqualifiedPlansCorrect.Size = New System.Drawing.Size(140, 14)
        Me.txtNonqualifiedPlansCorrect.TabIndex = 477
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label156.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(26, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label156.Size = New System.Drawing.Size(116, 13)
        Me.Label156.TabIndex = 475
        Me.Label156.Text = "Nonqualified plans"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label195)
        Me.Panel25.Location = New System.Drawing.Point(165, 167)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(160, 31)
        Me.Panel25.TabIndex = 1766
        Me.Panel25.TabStop = True
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label195.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label195.Location = New System.Drawing.Point(1, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label195.Size = New System.Drawing.Size(20, 14)
        Me.Label195.TabIndex = 477
        Me.Label195.Text = "9"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label212)
        Me.Panel26.Controls.Add(Me.Label181)
        Me.Panel26.Controls.Add(Me.txtSStipsCorrect)
        Me.Panel26.Controls.Add(Me.Label152)
        Me.Panel26.Location = New System.Drawing.Point(165, 137)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(160, 31)
        Me.Panel26.TabIndex = 1765
        Me.Panel26.TabStop = True
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.Color.Transparent
        Me.Label212.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label212.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(1, 11)
        Me.Label212.Name = "Label212"
        Me.Label212.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label212.Size = New System.Drawing.Size(14, 14)
        Me.Label212.TabIndex = 479
        Me.Label212.Text = "$"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label181
        '
        Me.Label181.BackColor = System.Drawing.Color.Transparent
        Me.Label181.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label181.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label181.Location = New System.Drawing.Point(1, -3)
        Me.Label181.Name = "Label181"
        Me.Label181.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label181.Size = New System.Drawing.Size(20, 14)
        Me.Label181.TabIndex = 478
        Me.Label181.Text = "7"
        '
        'txtSStipsCorrect
        '
        Me.txtSStipsCorrect.AcceptsReturn = True
        Me.txtSStipsCorrect.BackColor = System.Drawing.Color.White
        Me.txtSStipsCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSStipsCorrect.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSStipsCorrect.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSStipsCorrect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSStipsCorrect.Location = New System.Drawing.Point(19, 11)
        Me.txtSStipsCorrect.MaxLength = 13
        Me.txtSStipsCorrect.Name = "txtSStipsCorrect"
        Me.txtSStipsCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSStipsCorrect.Size = New System.Drawing.Size(141, 14)
        Me.txtSStipsCorrect.TabIndex = 477
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label152.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label152.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label152.Location = New System.Drawing.Point(27, -1)
        Me.Label152.Name = "Label152"
        Me.Label152.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label152.Size = New System.Drawing.Size(116, 13)
        Me.Label152.TabIndex = 475
        Me.Label152.Text = "Social security tips"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label211)
        Me.Panel28.Controls.Add(Me.Label179)
        Me.Panel28.Controls.Add(Me.txtMedicareWagesCorrect)
        Me.Panel28.Controls.Add(Me.Label150)
        Me.Panel28.Location = New System.Drawing.Point(165, 107)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(160, 31)
        Me.Panel28.TabIndex = 1764
        Me.Panel28.TabStop = True
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.Transparent
        Me.Label211.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label211.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label211.Location = New System.Drawing.Point(1, 12)
        Me.Label211.Name = "Label211"
        Me.Label211.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label211.Size = New System.Drawing.Size(14, 14)
        Me.Label211.TabIndex = 479
        Me.Label211.Text = "$"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Transparent
        Me.Label179.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label179.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label179.Location = New System.Drawing.Point(1, -2)
        Me.Label179.Name = "Label179"
        Me.Label179.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label179.Size = New System.Drawing.Size(20, 14)
        Me.Label179.TabIndex = 478
        Me.Label179.Text = "5"
        '
        'txtMedicareWagesCorrect
        '
        Me.txtMedicareWagesCorrect.AcceptsReturn = True
        Me.txtMedicareWagesCorrect.BackColor = System.Drawing.Color.White
        Me.txtMedicareWagesCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMedicareWagesCorrect.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedicareWagesCorrect.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMedicareWagesCorrect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedicareWagesCorrect.Location = New System.Drawing.Point(19, 12)
        Me.txtMedicareWagesCorrect.MaxLength = 13
        Me.txtMedicareWagesCorrect.Name = "txtMedicareWagesCorrect"
        Me.txtMedicareWagesCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedicareWagesCorrect.Size = New System.Drawing.Size(140, 14)
        Me.txtMedicareWagesCorrect.TabIndex = 477
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label150.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label150.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label150.Location = New System.Drawing.Point(26, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label150.Size = New System.Drawing.Size(116, 13)
        Me.Label150.TabIndex = 475
        Me.Label150.Text = "Medicare wages and tips"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label210)
        Me.Panel29.Controls.Add(Me.Label177)
        Me.Panel29.Controls.Add(Me.txtSSwagesCorrect)
        Me.Panel29.Controls.Add(Me.Label148)
        Me.Panel29.Location = New System.Drawing.Point(165, 77)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(160, 31)
        Me.Panel29.TabIndex = 1763
        Me.Panel29.TabStop = True
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label210.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(1, 12)
        Me.Label210.Name = "Label210"
        Me.Label210.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label210.Size = New System.Drawing.Size(14, 14)
        Me.Label210.TabIndex = 479
        Me.Label210.Text = "$"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label177.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label177.Location = New System.Drawing.Point(1, -2)
        Me.Label177.Name = "Label177"
        Me.Label177.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label177.Size = New System.Drawing.Size(20, 14)
        Me.Label177.TabIndex = 478
        Me.Label177.Text = "3"
        '
        'txtSSwagesCorrect
        '
        Me.txtSSwagesCorrect.AcceptsReturn = True
        Me.txtSSwagesCorrect.BackColor = System.Drawing.Color.White
        Me.txtSSwagesCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSSwagesCorrect.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSSwagesCorrect.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSSwagesCorrect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSSwagesCorrect.Location = New System.Drawing.Point(19, 12)
        Me.txtSSwagesCorrect.MaxLength = 13
        Me.txtSSwagesCorrect.Name = "txtSSwagesCorrect"
        Me.txtSSwagesCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSSwagesCorrect.Size = New System.Drawing.Size(141, 14)
        Me.txtSSwagesCorrect.TabIndex = 477
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label148.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label148.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label148.Location = New System.Drawing.Point(27, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label148.Size = New System.Drawing.Size(116, 13)
        Me.Label148.TabIndex = 475
        Me.Label148.Text = "Social security wages"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Transparent
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label120)
        Me.Panel30.Location = New System.Drawing.Point(165, 34)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(160, 16)
        Me.Panel30.TabIndex = 1762
        Me.Panel30.TabStop = True
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label120.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(16, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label120.Size = New System.Drawing.Size(127, 15)
        Me.Label120.TabIndex = 400
        Me.Label120.Text = "Correct information"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Transparent
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label209)
        Me.Panel31.Controls.Add(Me.Label175)
        Me.Panel31.Controls.Add(Me.txtWagesCorrect)
        Me.Panel31.Controls.Add(Me.Label146)
        Me.Panel31.Location = New System.Drawing.Point(165, 49)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(160, 29)
        Me.Panel31.TabIndex = 1761
        Me.Panel31.TabStop = True
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.Color.Transparent
        Me.Label209.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label209.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label209.Location = New System.Drawing.Point(1, 11)
        Me.Label209.Name = "Label209"
        Me.Label209.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label209.Size = New System.Drawing.Size(14, 14)
        Me.Label209.TabIndex = 479
        Me.Label209.Text = "$"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label175.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label175.Location = New System.Drawing.Point(1, -3)
        Me.Label175.Name = "Label175"
        Me.Label175.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label175.Size = New System.Drawing.Size(20, 14)
        Me.Label175.TabIndex = 478
        Me.Label175.Text = "1"
        '
        'txtWagesCorrect
        '
        Me.txtWagesCorrect.AcceptsReturn = True
        Me.txtWagesCorrect.BackColor = System.Drawing.Color.White
        Me.txtWagesCorrect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWagesCorrect.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWagesCorrect.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtWagesCorrect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWagesCorrect.Location = New System.Drawing.Point(19, 11)
        Me.txtWagesCorrect.MaxLength = 13
        Me.txtWagesCorrect.Name = "txtWagesCorrect"
        Me.txtWagesCorrect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWagesCorrect.Size = New System.Drawing.Size(141, 14)
        Me.txtWagesCorrect.TabIndex = 477
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label146.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label146.Location = New System.Drawing.Point(27, -1)
        Me.Label146.Name = "Label146"
        Me.Label146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label146.Size = New System.Drawing.Size(116, 13)
        Me.Label146.TabIndex = 475
        Me.Label146.Text = "Wages, tips, other compensation"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.txtOtherLine3Reported)
        Me.Panel21.Controls.Add(Me.txtOtherLine2Reported)
        Me.Panel21.Controls.Add(Me.txtOtherLine1Reported)
        Me.Panel21.Controls.Add(Me.Label133)
        Me.Panel21.Controls.Add(Me.Label145)
        Me.Panel21.Location = New System.Drawing.Point(6, 264)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(160, 69)
        Me.Panel21.TabIndex = 1760
        Me.Panel21.TabStop = True
        '
        'txtOtherLine3Reported
        '
        Me.txtOtherLine3Reported.AcceptsReturn = True
        Me.txtOtherLine3Reported.BackColor = System.Drawing.Color.White
        Me.txtOtherLine3Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine3Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine3Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine3Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine3Reported.Location = New System.Drawing.Point(7, 48)
        Me.txtOtherLine3Reported.MaxLength = 14
        Me.txtOtherLine3Reported.Name = "txtOtherLine3Reported"
        Me.txtOtherLine3Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine3Reported.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine3Reported.TabIndex = 488
        '
        'txtOtherLine2Reported
        '
        Me.txtOtherLine2Reported.AcceptsReturn = True
        Me.txtOtherLine2Reported.BackColor = System.Drawing.Color.White
        Me.txtOtherLine2Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine2Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine2Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine2Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine2Reported.Location = New System.Drawing.Point(7, 30)
        Me.txtOtherLine2Reported.MaxLength = 14
        Me.txtOtherLine2Reported.Name = "txtOtherLine2Reported"
        Me.txtOtherLine2Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine2Reported.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine2Reported.TabIndex = 487
        '
        'txtOtherLine1Reported
        '
        Me.txtOtherLine1Reported.AcceptsReturn = True
        Me.txtOtherLine1Reported.BackColor = System.Drawing.Color.White
        Me.txtOtherLine1Reported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOtherLine1Reported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOtherLine1Reported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtOtherLine1Reported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOtherLine1Reported.Location = New System.Drawing.Point(7, 12)
        Me.txtOtherLine1Reported.MaxLength = 14
        Me.txtOtherLine1Reported.Name = "txtOtherLine1Reported"
        Me.txtOtherLine1Reported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOtherLine1Reported.Size = New System.Drawing.Size(152, 14)
        Me.txtOtherLine1Reported.TabIndex = 486
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(6, -1)
        Me.Label133.Name = "Label133"
        Me.Label133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label133.Size = New System.Drawing.Size(20, 14)
        Me.Label133.TabIndex = 485
        Me.Label133.Text = "14"
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label145.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(26, -1)
        Me.Label145.Name = "Label145"
        Me.Label145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label145.Size = New System.Drawing.Size(116, 13)
        Me.Label145.TabIndex = 484
        Me.Label145.Text = " Other (see instructions)"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.chkIsRetirementPlanReported)
        Me.Panel20.Controls.Add(Me.chkIsThirdPartySickPayReported)
        Me.Panel20.Controls.Add(Me.chkIsStatutoryEmployeeReported)
        Me.Panel20.Controls.Add(Me.Label154)
        Me.Panel20.Controls.Add(Me.Label153)
        Me.Panel20.Controls.Add(Me.Label147)
        Me.Panel20.Controls.Add(Me.Label151)
        Me.Panel20.Location = New System.Drawing.Point(6, 227)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(160, 39)
        Me.Panel20.TabIndex = 1759
        Me.Panel20.TabStop = True
        '
        'chkIsRetirementPlanReported
        '
        Me.chkIsRetirementPlanReported.AutoSize = True
        Me.chkIsRetirementPlanReported.Location = New System.Drawing.Point(80, 20)
        Me.chkIsRetirementPlanReported.Name = "chkIsRetirementPlanReported"
        Me.chkIsRetirementPlanReported.Size = New System.Drawing.Size(15, 14)
        Me.chkIsRetirementPlanReported.TabIndex = 483
        Me.chkIsRetirementPlanReported.UseVisualStyleBackColor = True
        '
        'chkIsStatutoryEmployeeCorrect
        '
        Me.chkIsStatutoryEmployeeCorrect.AutoSize = True
        Me.chkIsStatutoryEmployeeCorrect.Location = New System.Drawing.Point(28, 20)
        Me.chkIsStatutoryEmployeeCorrect.Name = "chkIsStatutoryEmployeeCorrect"
        Me.chkIsStatutoryEmployeeCorrect.Size = New System.Drawing.Size(15, 14)
        Me.chkIsStatutoryEmployeeCorrect.TabIndex = 482
        Me.chkIsStatutoryEmployeeCorrect.UseVisualStyleBackColor = True
        '
        'chkIsStatutoryEmployeeReported
        '
        Me.chkIsStatutoryEmployeeReported.AutoSize = True
        Me.chkIsStatutoryEmployeeReported.Location = New System.Drawing.Point(38, 19)
        Me.chkIsStatutoryEmployeeReported.Name = "chkIsStatutoryEmployeeReported"
        Me.chkIsStatutoryEmployeeReported.Size = New System.Drawing.Size(15, 14)
        Me.chkIsStatutoryEmployeeReported.TabIndex = 481
        Me.chkIsStatutoryEmployeeReported.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label154.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label154.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(115, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label154.Size = New System.Drawing.Size(44, 21)
        Me.Label154.TabIndex = 480
        Me.Label154.Text = "Third-party sick pay"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label153.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label153.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(69, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label153.Size = New System.Drawing.Size(44, 21)
        Me.Label153.TabIndex = 479
        Me.Label153.Text = "Retirement plan"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label147.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(3, -1)
        Me.Label147.Name = "Label147"
        Me.Label147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label147.Size = New System.Drawing.Size(23, 14)
        Me.Label147.TabIndex = 478
        Me.Label147.Text = "13"
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label151.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label151.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label151.Location = New System.Drawing.Point(26, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label151.Size = New System.Drawing.Size(37, 21)
        Me.Label151.TabIndex = 477
        Me.Label151.Text = "Statutory employee"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label224)
        Me.Panel19.Controls.Add(Me.txtNonqualifiedPlansReported)
        Me.Panel19.Controls.Add(Me.Label134)
        Me.Panel19.Controls.Add(Me.Label139)
        Me.Panel19.Location = New System.Drawing.Point(6, 197)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(160, 31)
        Me.Panel19.TabIndex = 1758
        Me.Panel19.TabStop = True
        '
        'Label224
        '
        Me.Label224.BackColor = System.Drawing.Color.Transparent
        Me.Label224.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label224.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label224.Location = New System.Drawing.Point(3, 12)
        Me.Label224.Name = "Label224"
        Me.Label224.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label224.Size = New System.Drawing.Size(14, 14)
        Me.Label224.TabIndex = 479
        Me.Label224.Text = "$"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNonqualifiedPlansReported
        '
        Me.txtNonqualifiedPlansReported.AcceptsReturn = True
        Me.txtNonqualifiedPlansReported.BackColor = System.Drawing.Color.White
        Me.txtNonqualifiedPlansReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNonqualifiedPlansReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNonqualifiedPlansReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtNonqualifiedPlansReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNonqualifiedPlansReported.Location = New System.Drawing.Point(19, 12)
        Me.txtNonqualifiedPlansReported.MaxLength = 13
        Me.txtNonqualifiedPlansReported.Name = "txtNonqualifiedPlansReported"
        Me.txtNonqualifiedPlansReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNonqualifiedPlansReported.Size = New System.Drawing.Size(140, 14)
        Me.txtNonqualifiedPlansReported.TabIndex = 477
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label134.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(3, -1)
        Me.Label134.Name = "Label134"
        Me.Label134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label134.Size = New System.Drawing.Size(23, 14)
        Me.Label134.TabIndex = 476
        Me.Label134.Text = "11"
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label139.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(26, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label139.Size = New System.Drawing.Size(116, 13)
        Me.Label139.TabIndex = 475
        Me.Label139.Text = "Nonqualified plans"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label132)
        Me.Panel17.Location = New System.Drawing.Point(6, 167)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(160, 31)
        Me.Panel17.TabIndex = 1757
        Me.Panel17.TabStop = True
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label132.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(6, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label132.Size = New System.Drawing.Size(20, 14)
        Me.Label132.TabIndex = 476
        Me.Label132.Text = "9"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label208)
        Me.Panel15.Controls.Add(Me.txtSStipsReported)
        Me.Panel15.Controls.Add(Me.Label130)
        Me.Panel15.Controls.Add(Me.Label131)
        Me.Panel15.Location = New System.Drawing.Point(6, 137)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(160, 31)
        Me.Panel15.TabIndex = 1756
        Me.Panel15.TabStop = True
        '
        'Label208
        '
        Me.Label208.BackColor = System.Drawing.Color.Transparent
        Me.Label208.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label208.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label208.Location = New System.Drawing.Point(3, 12)
        Me.Label208.Name = "Label208"
        Me.Label208.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label208.Size = New System.Drawing.Size(14, 14)
        Me.Label208.TabIndex = 479
        Me.Label208.Text = "$"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSStipsReported
        '
        Me.txtSStipsReported.AcceptsReturn = True
        Me.txtSStipsReported.BackColor = System.Drawing.Color.White
        Me.txtSStipsReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSStipsReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSStipsReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSStipsReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSStipsReported.Location = New System.Drawing.Point(19, 13)
        Me.txtSStipsReported.MaxLength = 13
        Me.txtSStipsReported.Name = "txtSStipsReported"
        Me.txtSStipsReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSStipsReported.Size = New System.Drawing.Size(140, 14)
        Me.txtSStipsReported.TabIndex = 477
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(6, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label130.Size = New System.Drawing.Size(20, 14)
        Me.Label130.TabIndex = 476
        Me.Label130.Text = "7"
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label131.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(26, 1)
        Me.Label131.Name = "Label131"
        Me.Label131.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label131.Size = New System.Drawing.Size(116, 13)
        Me.Label131.TabIndex = 475
        Me.Label131.Text = "Social security tips"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label207)
        Me.Panel10.Controls.Add(Me.txtMedicareWagesReported)
        Me.Panel10.Controls.Add(Me.Label128)
        Me.Panel10.Controls.Add(Me.Label129)
        Me.Panel10.Location = New System.Drawing.Point(6, 107)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(160, 31)
        Me.Panel10.TabIndex = 1755
        Me.Panel10.TabStop = True
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.Transparent
        Me.Label207.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label207.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label207.Location = New System.Drawing.Point(3, 12)
        Me.Label207.Name = "Label207"
        Me.Label207.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label207.Size = New System.Drawing.Size(14, 14)
        Me.Label207.TabIndex = 479
        Me.Label207.Text = "$"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMedicareWagesReported
        '
        Me.txtMedicareWagesReported.AcceptsReturn = True
        Me.txtMedicareWagesReported.BackColor = System.Drawing.Color.White
        Me.txtMedicareWagesReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMedicareWagesReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMedicareWagesReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtMedicareWagesReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMedicareWagesReported.Location = New System.Drawing.Point(19, 13)
        Me.txtMedicareWagesReported.MaxLength = 13
        Me.txtMedicareWagesReported.Name = "txtMedicareWagesReported"
        Me.txtMedicareWagesReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMedicareWagesReported.Size = New System.Drawing.Size(140, 14)
        Me.txtMedicareWagesReported.TabIndex = 477
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(6, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label128.Size = New System.Drawing.Size(20, 14)
        Me.Label128.TabIndex = 476
        Me.Label128.Text = "5"
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label129.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(26, 1)
        Me.Label129.Name = "Label129"
        Me.Label129.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label129.Size = New System.Drawing.Size(116, 13)
        Me.Label129.TabIndex = 475
        Me.Label129.Text = "Medicare wages and tips"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label206)
        Me.Panel9.Controls.Add(Me.txtSSwagesReported)
        Me.Panel9.Controls.Add(Me.Label126)
        Me.Panel9.Controls.Add(Me.Label127)
        Me.Panel9.Location = New System.Drawing.Point(6, 77)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(160, 31)
        Me.Panel9.TabIndex = 1754
        Me.Panel9.TabStop = True
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.Transparent
        Me.Label206.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label206.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label206.Location = New System.Drawing.Point(3, 13)
        Me.Label206.Name = "Label206"
        Me.Label206.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label206.Size = New System.Drawing.Size(14, 14)
        Me.Label206.TabIndex = 479
        Me.Label206.Text = "$"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSSwagesReported
        '
        Me.txtSSwagesReported.AcceptsReturn = True
        Me.txtSSwagesReported.BackColor = System.Drawing.Color.White
        Me.txtSSwagesReported.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSSwagesReported.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSSwagesReported.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtSSwagesReported.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSSwagesReported.Location = New System.Drawing.Point(19, 12)
        Me.txtSSwagesReported.MaxLength = 13
        Me.txtSSwagesReported.Name = "txtSSwagesReported"
        Me.txtSSwagesReported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSSwagesReported.Size = New System.Drawing.Size(140, 14)
        Me.txtSSwagesReported.TabIndex = 477
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(6, -1)
        Me.Label126.Name = "Label126"
        Me.Label126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label126.Size = New System.Drawing.Size(20, 14)
        Me.Label126.TabIndex = 476
        Me.Label126.Text = "3"
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label127.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(26, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label127.Size = New System.Drawing.Size(116, 13)
        Me.Label127.TabIndex = 475
        Me.Label127.Text = "Social security wages"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label119)
        Me.Panel8.Location = New System.Drawing.Point(6, 34)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(160, 16)
        Me.Panel8.TabIndex = 1753
        Me.Panel8.TabStop = True
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label119.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub

End Class
