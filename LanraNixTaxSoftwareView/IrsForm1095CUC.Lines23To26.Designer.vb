Partial Public Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.Panel78.Size = New System.Drawing.Size(33, 26)
        Me.Panel78.TabIndex = 210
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
        Me.Panel79.Location = New System.Drawing.Point(363, 175)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(33, 26)
        Me.Panel79.TabIndex = 205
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
        Me.Panel80.Location = New System.Drawing.Point(320, 175)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(45, 26)
        Me.Panel80.TabIndex = 204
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
        Me.Panel81.Location = New System.Drawing.Point(251, 175)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(71, 26)
        Me.Panel81.TabIndex = 203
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
        Me.Panel82.Location = New System.Drawing.Point(182, 175)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(71, 26)
        Me.Panel82.TabIndex = 202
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
        Me.txtL27_TIN.TabStop = False
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.Transparent
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.txtL27_Name)
        Me.Panel83.Controls.Add(Me.Label68)
        Me.Panel83.Location = New System.Drawing.Point(4, 175)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(179, 26)
        Me.Panel83.TabIndex = 201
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
        Me.txtL27_Name.TabStop = False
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
        Me.Label68.Text = "27"
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.Transparent
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.chkIs26Nov)
        Me.Panel85.Location = New System.Drawing.Point(675, 150)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(33, 26)
        Me.Panel85.TabIndex = 199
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
        Me.Panel86.Location = New System.Drawing.Point(644, 150)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(33, 26)
        Me.Panel86.TabIndex = 198
        '
        'chkIs26Oct
        '
        Me.chkIs26Oct.AutoSize = True
        Me.chkIs26Oct.Enabled = False
        Me.chkIs26Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Oct.Name = "chkIs26Oct"
        Me.chkIs26Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Oct.TabIndex = 483
        Me.chkIs26Oct.UseVisualStyleBackColor = True
        '
        'Panel87
        '
        Me.Panel87.BackColor = System.Drawing.Color.Transparent
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.chkIs26Sep)
        Me.Panel87.Location = New System.Drawing.Point(613, 150)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(33, 26)
        Me.Panel87.TabIndex = 197
        '
        'chkIs26Sep
        '
        Me.chkIs26Sep.AutoSize = True
        Me.chkIs26Sep.Enabled = False
        Me.chkIs26Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Sep.Name = "chkIs26Sep"
        Me.chkIs26Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Sep.TabIndex = 483
        Me.chkIs26Sep.UseVisualStyleBackColor = True
        '
        'Panel88
        '
        Me.Panel88.BackColor = System.Drawing.Color.Transparent
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.chkIs26Aug)
        Me.Panel88.Location = New System.Drawing.Point(582, 150)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(33, 26)
        Me.Panel88.TabIndex = 196
        '
        'chkIs26Aug
        '
        Me.chkIs26Aug.AutoSize = True
        Me.chkIs26Aug.Enabled = False
        Me.chkIs26Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs26Aug.Name = "chkIs26Aug"
        Me.chkIs26Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs26Aug.TabIndex = 483
        Me.chkIs26Aug.UseVisualStyleBackColor = True
        '
        'Panel89
        '
        Me.Panel89.BackColor = System.Drawing.Color.Transparent
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.chkIs26Dec)
        Me.Panel89.Location = New System.Drawing.Point(706, 150)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(33, 26)
        Me.Panel89.TabIndex = 200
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
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.Color.Transparent
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.chkIs26July)
        Me.Panel90.Location = New System.Drawing.Point(551, 150)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(33, 26)
        Me.Panel90.TabIndex = 195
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
        Me.Panel206.Location = New System.Drawing.Point(488, 150)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(33, 26)
        Me.Panel206.TabIndex = 193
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
        Me.Panel207.Location = New System.Drawing.Point(457, 150)
        Me.Panel207.Name = "Panel207"
        Me.Panel207.Size = New System.Drawing.Size(33, 26)
        Me.Panel207.TabIndex = 192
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
        Me.Panel208.Location = New System.Drawing.Point(426, 150)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(33, 26)
        Me.Panel208.TabIndex = 191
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
        Me.Panel209.Location = New System.Drawing.Point(395, 150)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(33, 26)
        Me.Panel209.TabIndex = 190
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
        Me.Panel210.Location = New System.Drawing.Point(519, 150)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(33, 26)
        Me.Panel210.TabIndex = 194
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
        Me.Panel211.Location = New System.Drawing.Point(363, 150)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(33, 26)
        Me.Panel211.TabIndex = 189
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
        Me.Panel212.Location = New System.Drawing.Point(320, 150)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(45, 26)
        Me.Panel212.TabIndex = 188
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
        Me.Panel213.Location = New System.Drawing.Point(251, 150)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(71, 26)
        Me.Panel213.TabIndex = 187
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
        Me.Panel214.Location = New System.Drawing.Point(182, 150)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(71, 26)
        Me.Panel214.TabIndex = 186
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
        Me.txtL26_TIN.TabStop = False
        '
        'Panel215
        '
        Me.Panel215.BackColor = System.Drawing.Color.Transparent
        Me.Panel215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel215.Controls.Add(Me.txtL26_Name)
        Me.Panel215.Controls.Add(Me.Label70)
        Me.Panel215.Location = New System.Drawing.Point(4, 150)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(179, 26)
        Me.Panel215.TabIndex = 185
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
        Me.txtL26_Name.TabStop = False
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
        Me.Label70.Text = "26"
        '
        'Panel216
        '
        Me.Panel216.BackColor = System.Drawing.Color.Transparent
        Me.Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel216.Controls.Add(Me.chkIs25Nov)
        Me.Panel216.Location = New System.Drawing.Point(675, 125)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(33, 26)
        Me.Panel216.TabIndex = 183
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
        'Panel217
        '
        Me.Panel217.BackColor = System.Drawing.Color.Transparent
        Me.Panel217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel217.Controls.Add(Me.chkIs25Oct)
        Me.Panel217.Location = New System.Drawing.Point(644, 125)
        Me.Panel217.Name = "Panel217"
        Me.Panel217.Size = New System.Drawing.Size(33, 26)
        Me.Panel217.TabIndex = 182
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
        'Panel218
        '
        Me.Panel218.BackColor = System.Drawing.Color.Transparent
        Me.Panel218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel218.Controls.Add(Me.chkIs25Sep)
        Me.Panel218.Location = New System.Drawing.Point(613, 125)
        Me.Panel218.Name = "Panel218"
        Me.Panel218.Size = New System.Drawing.Size(33, 26)
        Me.Panel218.TabIndex = 181
        '
        'chkIs25Sep
        '
        Me.chkIs25Sep.AutoSize = True
        Me.chkIs25Sep.Enabled = False
        Me.chkIs25Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Sep.Name = "chkIs25Sep"
        Me.chkIs25Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Sep.TabIndex = 483
        Me.chkIs25Sep.UseVisualStyleBackColor = True
        '
        'Panel219
        '
        Me.Panel219.BackColor = System.Drawing.Color.Transparent
        Me.Panel219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel219.Controls.Add(Me.chkIs25Aug)
        Me.Panel219.Location = New System.Drawing.Point(582, 125)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(33, 26)
        Me.Panel219.TabIndex = 180
        '
        'chkIs25Aug
        '
        Me.chkIs25Aug.AutoSize = True
        Me.chkIs25Aug.Enabled = False
        Me.chkIs25Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Aug.Name = "chkIs25Aug"
        Me.chkIs25Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Aug.TabIndex = 483
        Me.chkIs25Aug.UseVisualStyleBackColor = True
        '
        'Panel220
        '
        Me.Panel220.BackColor = System.Drawing.Color.Transparent
        Me.Panel220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel220.Controls.Add(Me.chkIs25Dec)
        Me.Panel220.Location = New System.Drawing.Point(706, 125)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(33, 26)
        Me.Panel220.TabIndex = 184
        '
        'chkIs25Dec
        '
        Me.chkIs25Dec.AutoSize = True
        Me.chkIs25Dec.Enabled = False
        Me.chkIs25Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Dec.Name = "chkIs25Dec"
        Me.chkIs25Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Dec.TabIndex = 483
        Me.chkIs25Dec.UseVisualStyleBackColor = True
        '
        'Panel221
        '
        Me.Panel221.BackColor = System.Drawing.Color.Transparent
        Me.Panel221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel221.Controls.Add(Me.chkIs25July)
        Me.Panel221.Location = New System.Drawing.Point(551, 125)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(33, 26)
        Me.Panel221.TabIndex = 179
        '
        'chkIs25July
        '
        Me.chkIs25July.AutoSize = True
        Me.chkIs25July.Enabled = False
        Me.chkIs25July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25July.Name = "chkIs25July"
        Me.chkIs25July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25July.TabIndex = 483
        Me.chkIs25July.UseVisualStyleBackColor = True
        '
        'Panel222
        '
        Me.Panel222.BackColor = System.Drawing.Color.Transparent
        Me.Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel222.Controls.Add(Me.chkIs25May)
        Me.Panel222.Location = New System.Drawing.Point(488, 125)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(33, 26)
        Me.Panel222.TabIndex = 177
        '
        'chkIs25May
        '
        Me.chkIs25May.AutoSize = True
        Me.chkIs25May.Enabled = False
        Me.chkIs25May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25May.Name = "chkIs25May"
        Me.chkIs25May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25May.TabIndex = 483
        Me.chkIs25May.UseVisualStyleBackColor = True
        '
        'Panel223
        '
        Me.Panel223.BackColor = System.Drawing.Color.Transparent
        Me.Panel223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel223.Controls.Add(Me.chkIs25April)
        Me.Panel223.Location = New System.Drawing.Point(457, 125)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(33, 26)
        Me.Panel223.TabIndex = 176
        '
        'chkIs25April
        '
        Me.chkIs25April.AutoSize = True
        Me.chkIs25April.Enabled = False
        Me.chkIs25April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25April.Name = "chkIs25April"
        Me.chkIs25April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25April.TabIndex = 483
        Me.chkIs25April.UseVisualStyleBackColor = True
        '
        'Panel224
        '
        Me.Panel224.BackColor = System.Drawing.Color.Transparent
        Me.Panel224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel224.Controls.Add(Me.chkIs25Mar)
        Me.Panel224.Location = New System.Drawing.Point(426, 125)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(33, 26)
        Me.Panel224.TabIndex = 175
        '
        'chkIs25Mar
        '
        Me.chkIs25Mar.AutoSize = True
        Me.chkIs25Mar.Enabled = False
        Me.chkIs25Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Mar.Name = "chkIs25Mar"
        Me.chkIs25Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Mar.TabIndex = 483
        Me.chkIs25Mar.UseVisualStyleBackColor = True
        '
        'Panel225
        '
        Me.Panel225.BackColor = System.Drawing.Color.Transparent
        Me.Panel225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel225.Controls.Add(Me.chkIs25Feb)
        Me.Panel225.Location = New System.Drawing.Point(395, 125)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(33, 26)
        Me.Panel225.TabIndex = 174
        '
        'chkIs25Feb
        '
        Me.chkIs25Feb.AutoSize = True
        Me.chkIs25Feb.Enabled = False
        Me.chkIs25Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Feb.Name = "chkIs25Feb"
        Me.chkIs25Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Feb.TabIndex = 483
        Me.chkIs25Feb.UseVisualStyleBackColor = True
        '
        'Panel226
        '
        Me.Panel226.BackColor = System.Drawing.Color.Transparent
        Me.Panel226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel226.Controls.Add(Me.chkIs25June)
        Me.Panel226.Location = New System.Drawing.Point(519, 125)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(33, 26)
        Me.Panel226.TabIndex = 178
        '
        'chkIs25June
        '
        Me.chkIs25June.AutoSize = True
        Me.chkIs25June.Enabled = False
        Me.chkIs25June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25June.Name = "chkIs25June"
        Me.chkIs25June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25June.TabIndex = 483
        Me.chkIs25June.UseVisualStyleBackColor = True
        '
        'Panel227
        '
        Me.Panel227.BackColor = System.Drawing.Color.Transparent
        Me.Panel227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel227.Controls.Add(Me.chkIs25Jan)
        Me.Panel227.Location = New System.Drawing.Point(363, 125)
        Me.Panel227.Name = "Panel227"
        Me.Panel227.Size = New System.Drawing.Size(33, 26)
        Me.Panel227.TabIndex = 173
        '
        'chkIs25Jan
        '
        Me.chkIs25Jan.AutoSize = True
        Me.chkIs25Jan.Enabled = False
        Me.chkIs25Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs25Jan.Name = "chkIs25Jan"
        Me.chkIs25Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25Jan.TabIndex = 483
        Me.chkIs25Jan.UseVisualStyleBackColor = True
        '
        'Panel228
        '
        Me.Panel228.BackColor = System.Drawing.Color.Transparent
        Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel228.Controls.Add(Me.chkIs25AllMonths)
        Me.Panel228.Location = New System.Drawing.Point(320, 125)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(45, 26)
        Me.Panel228.TabIndex = 172
        '
        'chkIs25AllMonths
        '
        Me.chkIs25AllMonths.AutoSize = True
        Me.chkIs25AllMonths.Enabled = False
        Me.chkIs25AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs25AllMonths.Name = "chkIs25AllMonths"
        Me.chkIs25AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs25AllMonths.TabIndex = 482
        Me.chkIs25AllMonths.UseVisualStyleBackColor = True
        '
        'Panel229
        '
        Me.Panel229.BackColor = System.Drawing.Color.Transparent
        Me.Panel229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel229.Controls.Add(Me.DtpL25_Dob)
        Me.Panel229.Location = New System.Drawing.Point(251, 125)
        Me.Panel229.Name = "Panel229"
        Me.Panel229.Size = New System.Drawing.Size(71, 26)
        Me.Panel229.TabIndex = 171
        '
        'DtpL25_Dob
        '
        Me.DtpL25_Dob.AcceptsReturn = True
        Me.DtpL25_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL25_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL25_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL25_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL25_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL25_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL25_Dob.MaxLength = 10
        Me.DtpL25_Dob.Name = "DtpL25_Dob"
        Me.DtpL25_Dob.ReadOnly = True
        Me.DtpL25_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL25_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL25_Dob.TabIndex = 1
        Me.DtpL25_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel230
        '
        Me.Panel230.BackColor = System.Drawing.Color.Transparent
        Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel230.Controls.Add(Me.txtL25_TIN)
        Me.Panel230.Location = New System.Drawing.Point(182, 125)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(71, 26)
        Me.Panel230.TabIndex = 170
        '
        'txtL25_TIN
        '
        Me.txtL25_TIN.AcceptsReturn = True
        Me.txtL25_TIN.BackColor = System.Drawing.Color.White
        Me.txtL25_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL25_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL25_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL25_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL25_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL25_TIN.MaxLength = 11
        Me.txtL25_TIN.Name = "txtL25_TIN"
        Me.txtL25_TIN.ReadOnly = True
        Me.txtL25_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL25_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL25_TIN.TabIndex = 344
        Me.txtL25_TIN.TabStop = False
        '
        'Panel231
        '
        Me.Panel231.BackColor = System.Drawing.Color.Transparent
        Me.Panel231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel231.Controls.Add(Me.txtL25_Name)
        Me.Panel231.Controls.Add(Me.Label71)
        Me.Panel231.Location = New System.Drawing.Point(4, 125)
        Me.Panel231.Name = "Panel231"
        Me.Panel231.Size = New System.Drawing.Size(179, 26)
        Me.Panel231.TabIndex = 169
        '
        'txtL25_Name
        '
        Me.txtL25_Name.AcceptsReturn = True
        Me.txtL25_Name.BackColor = System.Drawing.Color.White
        Me.txtL25_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL25_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL25_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL25_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL25_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL25_Name.MaxLength = 0
        Me.txtL25_Name.Name = "txtL25_Name"
        Me.txtL25_Name.ReadOnly = True
        Me.txtL25_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL25_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL25_Name.TabIndex = 477
        Me.txtL25_Name.TabStop = False
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label71.Location = New System.Drawing.Point(0, 4)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(20, 14)
        Me.Label71.TabIndex = 476
        Me.Label71.Text = "25"
        '
        'Panel232
        '
        Me.Panel232.BackColor = System.Drawing.Color.Transparent
        Me.Panel232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel232.Controls.Add(Me.chkIs24Nov)
        Me.Panel232.Location = New System.Drawing.Point(675, 100)
        Me.Panel232.Name = "Panel232"
        Me.Panel232.Size = New System.Drawing.Size(33, 26)
        Me.Panel232.TabIndex = 167
        '
        'chkIs24Nov
        '
        Me.chkIs24Nov.AutoSize = True
        Me.chkIs24Nov.Enabled = False
        Me.chkIs24Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Nov.Name = "chkIs24Nov"
        Me.chkIs24Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Nov.TabIndex = 483
        Me.chkIs24Nov.UseVisualStyleBackColor = True
        '
        'Panel233
        '
        Me.Panel233.BackColor = System.Drawing.Color.Transparent
        Me.Panel233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel233.Controls.Add(Me.chkIs24Oct)
        Me.Panel233.Location = New System.Drawing.Point(644, 100)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(33, 26)
        Me.Panel233.TabIndex = 166
        '
        'chkIs24Oct
        '
        Me.chkIs24Oct.AutoSize = True
        Me.chkIs24Oct.Enabled = False
        Me.chkIs24Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Oct.Name = "chkIs24Oct"
        Me.chkIs24Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Oct.TabIndex = 483
        Me.chkIs24Oct.UseVisualStyleBackColor = True
        '
        'Panel234
        '
        Me.Panel234.BackColor = System.Drawing.Color.Transparent
        Me.Panel234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel234.Controls.Add(Me.chkIs24Sep)
        Me.Panel234.Location = New System.Drawing.Point(613, 100)
        Me.Panel234.Name = "Panel234"
        Me.Panel234.Size = New System.Drawing.Size(33, 26)
        Me.Panel234.TabIndex = 165
        '
        'chkIs24Sep
        '
        Me.chkIs24Sep.AutoSize = True
        Me.chkIs24Sep.Enabled = False
        Me.chkIs24Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Sep.Name = "chkIs24Sep"
        Me.chkIs24Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Sep.TabIndex = 483
        Me.chkIs24Sep.UseVisualStyleBackColor = True
        '
        'Panel235
        '
        Me.Panel235.BackColor = System.Drawing.Color.Transparent
        Me.Panel235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel235.Controls.Add(Me.chkIs24Aug)
        Me.Panel235.Location = New System.Drawing.Point(582, 100)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(33, 26)
        Me.Panel235.TabIndex = 164
        '
        'chkIs24Aug
        '
        Me.chkIs24Aug.AutoSize = True
        Me.chkIs24Aug.Enabled = False
        Me.chkIs24Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Aug.Name = "chkIs24Aug"
        Me.chkIs24Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Aug.TabIndex = 483
        Me.chkIs24Aug.UseVisualStyleBackColor = True
        '
        'Panel236
        '
        Me.Panel236.BackColor = System.Drawing.Color.Transparent
        Me.Panel236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel236.Controls.Add(Me.chkIs24Dec)
        Me.Panel236.Location = New System.Drawing.Point(706, 100)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(33, 26)
        Me.Panel236.TabIndex = 168
        '
        'chkIs24Dec
        '
        Me.chkIs24Dec.AutoSize = True
        Me.chkIs24Dec.Enabled = False
        Me.chkIs24Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Dec.Name = "chkIs24Dec"
        Me.chkIs24Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Dec.TabIndex = 483
        Me.chkIs24Dec.UseVisualStyleBackColor = True
        '
        'Panel237
        '
        Me.Panel237.BackColor = System.Drawing.Color.Transparent
        Me.Panel237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel237.Controls.Add(Me.chkIs24July)
        Me.Panel237.Location = New System.Drawing.Point(551, 100)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(33, 26)
        Me.Panel237.TabIndex = 163
        '
        'chkIs24July
        '
        Me.chkIs24July.AutoSize = True
        Me.chkIs24July.Enabled = False
        Me.chkIs24July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24July.Name = "chkIs24July"
        Me.chkIs24July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24July.TabIndex = 483
        Me.chkIs24July.UseVisualStyleBackColor = True
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.Transparent
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.chkIs24May)
        Me.Panel238.Location = New System.Drawing.Point(488, 100)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(33, 26)
        Me.Panel238.TabIndex = 161
        '
        'chkIs24May
        '
        Me.chkIs24May.AutoSize = True
        Me.chkIs24May.Enabled = False
        Me.chkIs24May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24May.Name = "chkIs24May"
        Me.chkIs24May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24May.TabIndex = 483
        Me.chkIs24May.UseVisualStyleBackColor = True
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Transparent
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Controls.Add(Me.chkIs24April)
        Me.Panel239.Location = New System.Drawing.Point(457, 100)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(33, 26)
        Me.Panel239.TabIndex = 160
        '
        'chkIs24April
        '
        Me.chkIs24April.AutoSize = True
        Me.chkIs24April.Enabled = False
        Me.chkIs24April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24April.Name = "chkIs24April"
        Me.chkIs24April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24April.TabIndex = 483
        Me.chkIs24April.UseVisualStyleBackColor = True
        '
        'Panel240
        '
        Me.Panel240.BackColor = System.Drawing.Color.Transparent
        Me.Panel240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel240.Controls.Add(Me.chkIs24Mar)
        Me.Panel240.Location = New System.Drawing.Point(426, 100)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(33, 26)
        Me.Panel240.TabIndex = 159
        '
        'chkIs24Mar
        '
        Me.chkIs24Mar.AutoSize = True
        Me.chkIs24Mar.Enabled = False
        Me.chkIs24Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Mar.Name = "chkIs24Mar"
        Me.chkIs24Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Mar.TabIndex = 483
        Me.chkIs24Mar.UseVisualStyleBackColor = True
        '
        'Panel241
        '
        Me.Panel241.BackColor = System.Drawing.Color.Transparent
        Me.Panel241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel241.Controls.Add(Me.chkIs24Feb)
        Me.Panel241.Location = New System.Drawing.Point(395, 100)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(33, 26)
        Me.Panel241.TabIndex = 158
        '
        'chkIs24Feb
        '
        Me.chkIs24Feb.AutoSize = True
        Me.chkIs24Feb.Enabled = False
        Me.chkIs24Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Feb.Name = "chkIs24Feb"
        Me.chkIs24Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Feb.TabIndex = 483
        Me.chkIs24Feb.UseVisualStyleBackColor = True
        '
        'Panel242
        '
        Me.Panel242.BackColor = System.Drawing.Color.Transparent
        Me.Panel242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel242.Controls.Add(Me.chkIs24June)
        Me.Panel242.Location = New System.Drawing.Point(519, 100)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(33, 26)
        Me.Panel242.TabIndex = 162
        '
        'chkIs24June
        '
        Me.chkIs24June.AutoSize = True
        Me.chkIs24June.Enabled = False
        Me.chkIs24June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24June.Name = "chkIs24June"
        Me.chkIs24June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24June.TabIndex = 483
        Me.chkIs24June.UseVisualStyleBackColor = True
        '
        'Panel243
        '
        Me.Panel243.BackColor = System.Drawing.Color.Transparent
        Me.Panel243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel243.Controls.Add(Me.chkIs24Jan)
        Me.Panel243.Location = New System.Drawing.Point(363, 100)
        Me.Panel243.Name = "Panel243"
        Me.Panel243.Size = New System.Drawing.Size(33, 26)
        Me.Panel243.TabIndex = 157
        '
        'chkIs24Jan
        '
        Me.chkIs24Jan.AutoSize = True
        Me.chkIs24Jan.Enabled = False
        Me.chkIs24Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs24Jan.Name = "chkIs24Jan"
        Me.chkIs24Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24Jan.TabIndex = 483
        Me.chkIs24Jan.UseVisualStyleBackColor = True
        '
        'Panel244
        '
        Me.Panel244.BackColor = System.Drawing.Color.Transparent
        Me.Panel244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel244.Controls.Add(Me.chkIs24AllMonths)
        Me.Panel244.Location = New System.Drawing.Point(320, 100)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(45, 26)
        Me.Panel244.TabIndex = 156
        '
        'chkIs24AllMonths
        '
        Me.chkIs24AllMonths.AutoSize = True
        Me.chkIs24AllMonths.Enabled = False
        Me.chkIs24AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs24AllMonths.Name = "chkIs24AllMonths"
        Me.chkIs24AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs24AllMonths.TabIndex = 482
        Me.chkIs24AllMonths.UseVisualStyleBackColor = True
        '
        'Panel245
        '
        Me.Panel245.BackColor = System.Drawing.Color.Transparent
        Me.Panel245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel245.Controls.Add(Me.DtpL24_Dob)
        Me.Panel245.Location = New System.Drawing.Point(251, 100)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(71, 26)
        Me.Panel245.TabIndex = 155
        '
        'DtpL24_Dob
        '
        Me.DtpL24_Dob.AcceptsReturn = True
        Me.DtpL24_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL24_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL24_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL24_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL24_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL24_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL24_Dob.MaxLength = 10
        Me.DtpL24_Dob.Name = "DtpL24_Dob"
        Me.DtpL24_Dob.ReadOnly = True
        Me.DtpL24_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL24_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL24_Dob.TabIndex = 1
        Me.DtpL24_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel246
        '
        Me.Panel246.BackColor = System.Drawing.Color.Transparent
        Me.Panel246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel246.Controls.Add(Me.txtL24_TIN)
        Me.Panel246.Location = New System.Drawing.Point(182, 100)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(71, 26)
        Me.Panel246.TabIndex = 154
        '
        'txtL24_TIN
        '
        Me.txtL24_TIN.AcceptsReturn = True
        Me.txtL24_TIN.BackColor = System.Drawing.Color.White
        Me.txtL24_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL24_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL24_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL24_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL24_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL24_TIN.MaxLength = 11
        Me.txtL24_TIN.Name = "txtL24_TIN"
        Me.txtL24_TIN.ReadOnly = True
        Me.txtL24_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL24_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL24_TIN.TabIndex = 344
        Me.txtL24_TIN.TabStop = False
        '
        'Panel247
        '
        Me.Panel247.BackColor = System.Drawing.Color.Transparent
        Me.Panel247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel247.Controls.Add(Me.txtL24_Name)
        Me.Panel247.Controls.Add(Me.Label74)
        Me.Panel247.Location = New System.Drawing.Point(4, 100)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(179, 26)
        Me.Panel247.TabIndex = 153
        '
        'txtL24_Name
        '
        Me.txtL24_Name.AcceptsReturn = True
        Me.txtL24_Name.BackColor = System.Drawing.Color.White
        Me.txtL24_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL24_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL24_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL24_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL24_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL24_Name.MaxLength = 0
        Me.txtL24_Name.Name = "txtL24_Name"
        Me.txtL24_Name.ReadOnly = True
        Me.txtL24_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL24_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL24_Name.TabIndex = 477
        Me.txtL24_Name.TabStop = False
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label74.Location = New System.Drawing.Point(0, 4)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(20, 14)
        Me.Label74.TabIndex = 476
        Me.Label74.Text = "24"
        '
        'Panel248
        '
        Me.Panel248.BackColor = System.Drawing.Color.Transparent
        Me.Panel248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel248.Controls.Add(Me.chkIs23Nov)
        Me.Panel248.Location = New System.Drawing.Point(675, 75)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(33, 26)
        Me.Panel248.TabIndex = 151
        '
        'chkIs23Nov
        '
        Me.chkIs23Nov.AutoSize = True
        Me.chkIs23Nov.Enabled = False
        Me.chkIs23Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Nov.Name = "chkIs23Nov"
        Me.chkIs23Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Nov.TabIndex = 483
        Me.chkIs23Nov.UseVisualStyleBackColor = True
        '
        'Panel249
        '
        Me.Panel249.BackColor = System.Drawing.Color.Transparent
        Me.Panel249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel249.Controls.Add(Me.chkIs23Oct)
        Me.Panel249.Location = New System.Drawing.Point(644, 75)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(33, 26)
        Me.Panel249.TabIndex = 150
        '
        'chkIs23Oct
        '
        Me.chkIs23Oct.AutoSize = True
        Me.chkIs23Oct.Enabled = False
        Me.chkIs23Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Oct.Name = "chkIs23Oct"
        Me.chkIs23Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Oct.TabIndex = 483
        Me.chkIs23Oct.UseVisualStyleBackColor = True
        '
        'Panel250
        '
        Me.Panel250.BackColor = System.Drawing.Color.Transparent
        Me.Panel250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel250.Controls.Add(Me.chkIs23Sep)
        Me.Panel250.Location = New System.Drawing.Point(613, 75)
        Me.Panel250.Name = "Panel250"
        Me.Panel250.Size = New System.Drawing.Size(33, 26)
        Me.Panel250.TabIndex = 149
        '
        'chkIs23Sep
        '
        Me.chkIs23Sep.AutoSize = True
        Me.chkIs23Sep.Enabled = False
        Me.chkIs23Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Sep.Name = "chkIs23Sep"
        Me.chkIs23Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Sep.TabIndex = 483
        Me.chkIs23Sep.UseVisualStyleBackColor = True
        '
        'Panel251
        '
        Me.Panel251.BackColor = System.Drawing.Color.Transparent
        Me.Panel251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel251.Controls.Add(Me.chkIs23Aug)
        Me.Panel251.Location = New System.Drawing.Point(582, 75)
        Me.Panel251.Name = "Panel251"
        Me.Panel251.Size = New System.Drawing.Size(33, 26)
        Me.Panel251.TabIndex = 148
        '
        'chkIs23Aug
        '
        Me.chkIs23Aug.AutoSize = True
        Me.chkIs23Aug.Enabled = False
        Me.chkIs23Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Aug.Name = "chkIs23Aug"
        Me.chkIs23Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Aug.TabIndex = 483
        Me.chkIs23Aug.UseVisualStyleBackColor = True
        '
        'Panel252
        '
        Me.Panel252.BackColor = System.Drawing.Color.Transparent
        Me.Panel252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel252.Controls.Add(Me.chkIs23Dec)
        Me.Panel252.Location = New System.Drawing.Point(706, 75)
        Me.Panel252.Name = "Panel252"
        Me.Panel252.Size = New System.Drawing.Size(33, 26)
        Me.Panel252.TabIndex = 152
        '
        'chkIs23Dec
        '
        Me.chkIs23Dec.AutoSize = True
        Me.chkIs23Dec.Enabled = False
        Me.chkIs23Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Dec.Name = "chkIs23Dec"
        Me.chkIs23Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Dec.TabIndex = 483
        Me.chkIs23Dec.UseVisualStyleBackColor = True
        '
        'Panel253
        '
        Me.Panel253.BackColor = System.Drawing.Color.Transparent
        Me.Panel253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel253.Controls.Add(Me.chkIs23July)
        Me.Panel253.Location = New System.Drawing.Point(551, 75)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(33, 26)
        Me.Panel253.TabIndex = 147
        '
        'chkIs23July
        '
        Me.chkIs23July.AutoSize = True
        Me.chkIs23July.Enabled = False
        Me.chkIs23July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23July.Name = "chkIs23July"
        Me.chkIs23July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23July.TabIndex = 483
        Me.chkIs23July.UseVisualStyleBackColor = True
        '
        'Panel254
        '
        Me.Panel254.BackColor = System.Drawing.Color.Transparent
        Me.Panel254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel254.Controls.Add(Me.chkIs23May)
        Me.Panel254.Location = New System.Drawing.Point(488, 75)
        Me.Panel254.Name = "Panel254"
        Me.Panel254.Size = New System.Drawing.Size(33, 26)
        Me.Panel254.TabIndex = 145
        '
        'chkIs23May
        '
        Me.chkIs23May.AutoSize = True
        Me.chkIs23May.Enabled = False
        Me.chkIs23May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23May.Name = "chkIs23May"
        Me.chkIs23May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23May.TabIndex = 483
        Me.chkIs23May.UseVisualStyleBackColor = True
        '
        'Panel255
        '
        Me.Panel255.BackColor = System.Drawing.Color.Transparent
        Me.Panel255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel255.Controls.Add(Me.chkIs23April)
        Me.Panel255.Location = New System.Drawing.Point(457, 75)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Size = New System.Drawing.Size(33, 26)
        Me.Panel255.TabIndex = 144
        '
        'chkIs23April
        '
        Me.chkIs23April.AutoSize = True
        Me.chkIs23April.Enabled = False
        Me.chkIs23April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23April.Name = "chkIs23April"
        Me.chkIs23April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23April.TabIndex = 483
        Me.chkIs23April.UseVisualStyleBackColor = True
        '
        'Panel256
        '
        Me.Panel256.BackColor = System.Drawing.Color.Transparent
        Me.Panel256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel256.Controls.Add(Me.chkIs23Mar)
        Me.Panel256.Location = New System.Drawing.Point(426, 75)
        Me.Panel256.Name = "Panel256"
        Me.Panel256.Size = New System.Drawing.Size(33, 26)
        Me.Panel256.TabIndex = 143
        '
        'chkIs23Mar
        '
        Me.chkIs23Mar.AutoSize = True
        Me.chkIs23Mar.Enabled = False
        Me.chkIs23Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Mar.Name = "chkIs23Mar"
        Me.chkIs23Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Mar.TabIndex = 483
        Me.chkIs23Mar.UseVisualStyleBackColor = True
        '
        'Panel257
        '
        Me.Panel257.BackColor = System.Drawing.Color.Transparent
        Me.Panel257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel257.Controls.Add(Me.chkIs23Feb)
        Me.Panel257.Location = New System.Drawing.Point(395, 75)
        Me.Panel257.Name = "Panel257"
        Me.Panel257.Size = New System.Drawing.Size(33, 26)
        Me.Panel257.TabIndex = 142
        '
        'chkIs23Feb
        '
        Me.chkIs23Feb.AutoSize = True
        Me.chkIs23Feb.Enabled = False
        Me.chkIs23Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs23Feb.Name = "chkIs23Feb"
        Me.chkIs23Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs23Feb.TabIndex = 483
        Me.chkIs23Feb.UseVisualStyleBackColor = True
        '
        'Panel258
        '
        Me.Panel258.BackColor = System.Drawing.Color.Transparent
        Me.Panel258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel258.Controls.Add(Me.chkIs23June)
        Me.Panel258.Location = New System.Drawing.Point(519, 75)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(33, 26)
        Me.Panel258.TabIndex = 146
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
        'Panel259
        '
        Me.Panel259.BackColor = System.Drawing.Color.Transparent
        Me.Panel259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel259.Controls.Add(Me.Label75)
        Me.Panel259.Location = New System.Drawing.Point(706, 42)
        Me.Panel259.Name = "Panel259"
        Me.Panel259.Size = New System.Drawing.Size(33, 34)
        Me.Panel259.TabIndex = 1917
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
        'Panel260
        '
        Me.Panel260.BackColor = System.Drawing.Color.Transparent
        Me.Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel260.Controls.Add(Me.Label76)
        Me.Panel260.Location = New System.Drawing.Point(675, 42)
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
        'Panel261
        '
        Me.Panel261.BackColor = System.Drawing.Color.Transparent
        Me.Panel261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel261.Controls.Add(Me.Label77)
        Me.Panel261.Location = New System.Drawing.Point(644, 42)
        Me.Panel261.Name = "Panel261"
        Me.Panel261.Size = New System.Drawing.Size(33, 34)
        Me.Panel261.TabIndex = 1915
        Me.Panel261.TabStop = True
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
        'Panel262
        '
        Me.Panel262.BackColor = System.Drawing.Color.Transparent
        Me.Panel262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel262.Controls.Add(Me.Label78)
        Me.Panel262.Location = New System.Drawing.Point(613, 42)
        Me.Panel262.Name = "Panel262"
        Me.Panel262.Size = New System.Drawing.Size(33, 34)
        Me.Panel262.TabIndex = 1914
        Me.Panel262.TabStop = True
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.WindowText
    End Sub

End Class
