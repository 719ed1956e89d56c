Partial Public Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.TabPage3.Controls.Add(Me.Panel289)
        Me.TabPage3.Controls.Add(Me.Panel290)
        Me.TabPage3.Controls.Add(Me.Panel291)
        Me.TabPage3.Controls.Add(Me.Panel292)
        Me.TabPage3.Controls.Add(Me.Panel293)
        Me.TabPage3.Controls.Add(Me.Panel294)
        Me.TabPage3.Controls.Add(Me.Panel295)
        Me.TabPage3.Controls.Add(Me.Panel296)
        Me.TabPage3.Controls.Add(Me.Panel297)
        Me.TabPage3.Controls.Add(Me.Panel298)
        Me.TabPage3.Controls.Add(Me.Panel299)
        Me.TabPage3.Controls.Add(Me.Panel300)
        Me.TabPage3.Controls.Add(Me.Panel301)
        Me.TabPage3.Controls.Add(Me.Panel302)
        Me.TabPage3.Controls.Add(Me.Panel303)
        Me.TabPage3.Controls.Add(Me.Panel304)
        Me.TabPage3.Controls.Add(Me.Panel305)
        Me.TabPage3.Controls.Add(Me.Panel306)
        Me.TabPage3.Controls.Add(Me.Panel307)
        Me.TabPage3.Controls.Add(Me.Panel308)
        Me.TabPage3.Controls.Add(Me.Panel309)
        Me.TabPage3.Controls.Add(Me.Panel310)
        Me.TabPage3.Controls.Add(Me.Panel311)
        Me.TabPage3.Controls.Add(Me.Panel312)
        Me.TabPage3.Controls.Add(Me.Panel313)
        Me.TabPage3.Controls.Add(Me.Panel314)
        Me.TabPage3.Controls.Add(Me.Panel315)
        Me.TabPage3.Controls.Add(Me.Panel316)
        Me.TabPage3.Controls.Add(Me.Panel317)
        Me.TabPage3.Controls.Add(Me.Panel318)
        Me.TabPage3.Controls.Add(Me.Panel319)
        Me.TabPage3.Controls.Add(Me.Panel320)
        Me.TabPage3.Controls.Add(Me.Panel321)
        Me.TabPage3.Controls.Add(Me.Panel322)
        Me.TabPage3.Controls.Add(Me.Panel323)
        Me.TabPage3.Controls.Add(Me.Panel324)
        Me.TabPage3.Controls.Add(Me.Panel325)
        Me.TabPage3.Controls.Add(Me.Panel326)
        Me.TabPage3.Controls.Add(Me.Panel327)
        Me.TabPage3.Controls.Add(Me.Panel328)
        Me.TabPage3.Controls.Add(Me.Panel329)
        Me.TabPage3.Controls.Add(Me.Panel330)
        Me.TabPage3.Controls.Add(Me.Panel331)
        Me.TabPage3.Controls.Add(Me.Panel332)
        Me.TabPage3.Controls.Add(Me.Panel333)
        Me.TabPage3.Controls.Add(Me.Panel334)
        Me.TabPage3.Controls.Add(Me.Panel335)
        Me.TabPage3.Controls.Add(Me.Panel336)
        Me.TabPage3.Controls.Add(Me.Panel337)
        Me.TabPage3.Controls.Add(Me.Panel338)
        Me.TabPage3.Controls.Add(Me.Panel339)
        Me.TabPage3.Controls.Add(Me.Panel340)
        Me.TabPage3.Controls.Add(Me.Panel341)
        Me.TabPage3.Controls.Add(Me.Panel342)
        Me.TabPage3.Controls.Add(Me.Panel343)
        Me.TabPage3.Controls.Add(Me.Panel344)
        Me.TabPage3.Controls.Add(Me.Panel345)
        Me.TabPage3.Controls.Add(Me.Panel346)
        Me.TabPage3.Controls.Add(Me.Panel347)
        Me.TabPage3.Controls.Add(Me.Panel348)
        Me.TabPage3.Controls.Add(Me.Panel349)
        Me.TabPage3.Controls.Add(Me.Panel350)
        Me.TabPage3.Controls.Add(Me.Panel351)
        Me.TabPage3.Controls.Add(Me.Panel352)
        Me.TabPage3.Controls.Add(Me.Panel353)
        Me.TabPage3.Controls.Add(Me.Panel354)
        Me.TabPage3.Controls.Add(Me.Panel355)
        Me.TabPage3.Controls.Add(Me.Panel356)
        Me.TabPage3.Controls.Add(Me.Panel357)
        Me.TabPage3.Controls.Add(Me.Panel358)
        Me.TabPage3.Controls.Add(Me.Panel359)
        Me.TabPage3.Controls.Add(Me.Panel360)
        Me.TabPage3.Controls.Add(Me.Panel361)
        Me.TabPage3.Controls.Add(Me.Panel362)
        Me.TabPage3.Controls.Add(Me.Panel363)
        Me.TabPage3.Controls.Add(Me.Panel364)
        Me.TabPage3.Controls.Add(Me.Panel365)
        Me.TabPage3.Controls.Add(Me.Panel366)
        Me.TabPage3.Controls.Add(Me.Panel367)
        Me.TabPage3.Controls.Add(Me.Panel368)
        Me.TabPage3.Controls.Add(Me.Panel369)
        Me.TabPage3.Controls.Add(Me.Panel370)
        Me.TabPage3.Controls.Add(Me.Panel371)
        Me.TabPage3.Controls.Add(Me.Panel372)
        Me.TabPage3.Controls.Add(Me.Panel373)
        Me.TabPage3.Controls.Add(Me.Panel374)
        Me.TabPage3.Controls.Add(Me.Panel375)
        Me.TabPage3.Controls.Add(Me.Panel376)
        Me.TabPage3.Controls.Add(Me.Label93)
        Me.TabPage3.Controls.Add(Me.Panel52)
        Me.TabPage3.Controls.Add(Me.Panel53)
        Me.TabPage3.Controls.Add(Me.Panel54)
        Me.TabPage3.Controls.Add(Me.Panel55)
        Me.TabPage3.Controls.Add(Me.Panel56)
        Me.TabPage3.Controls.Add(Me.Panel57)
        Me.TabPage3.Controls.Add(Me.Panel58)
        Me.TabPage3.Controls.Add(Me.Panel59)
        Me.TabPage3.Controls.Add(Me.Panel60)
        Me.TabPage3.Controls.Add(Me.Panel61)
        Me.TabPage3.Controls.Add(Me.Panel62)
        Me.TabPage3.Controls.Add(Me.Panel63)
        Me.TabPage3.Controls.Add(Me.Panel64)
        Me.TabPage3.Controls.Add(Me.Panel65)
        Me.TabPage3.Controls.Add(Me.Panel66)
        Me.TabPage3.Controls.Add(Me.Panel67)
        Me.TabPage3.Controls.Add(Me.Panel68)
        Me.TabPage3.Controls.Add(Me.Panel69)
        Me.TabPage3.Controls.Add(Me.Panel70)
        Me.TabPage3.Controls.Add(Me.Panel71)
        Me.TabPage3.Controls.Add(Me.Panel72)
        Me.TabPage3.Controls.Add(Me.Panel73)
        Me.TabPage3.Controls.Add(Me.Panel74)
        Me.TabPage3.Controls.Add(Me.Panel75)
        Me.TabPage3.Controls.Add(Me.Panel76)
        Me.TabPage3.Controls.Add(Me.Panel77)
        Me.TabPage3.Controls.Add(Me.Panel78)
        Me.TabPage3.Controls.Add(Me.Panel79)
        Me.TabPage3.Controls.Add(Me.Panel80)
        Me.TabPage3.Controls.Add(Me.Panel81)
        Me.TabPage3.Controls.Add(Me.Panel82)
        Me.TabPage3.Controls.Add(Me.Panel83)
        Me.TabPage3.Controls.Add(Me.Panel85)
        Me.TabPage3.Controls.Add(Me.Panel86)
        Me.TabPage3.Controls.Add(Me.Panel87)
        Me.TabPage3.Controls.Add(Me.Panel88)
        Me.TabPage3.Controls.Add(Me.Panel89)
        Me.TabPage3.Controls.Add(Me.Panel90)
        Me.TabPage3.Controls.Add(Me.Panel206)
        Me.TabPage3.Controls.Add(Me.Panel207)
        Me.TabPage3.Controls.Add(Me.Panel208)
        Me.TabPage3.Controls.Add(Me.Panel209)
        Me.TabPage3.Controls.Add(Me.Panel210)
        Me.TabPage3.Controls.Add(Me.Panel211)
        Me.TabPage3.Controls.Add(Me.Panel212)
        Me.TabPage3.Controls.Add(Me.Panel213)
        Me.TabPage3.Controls.Add(Me.Panel214)
        Me.TabPage3.Controls.Add(Me.Panel215)
        Me.TabPage3.Controls.Add(Me.Panel216)
        Me.TabPage3.Controls.Add(Me.Panel217)
        Me.TabPage3.Controls.Add(Me.Panel218)
        Me.TabPage3.Controls.Add(Me.Panel219)
        Me.TabPage3.Controls.Add(Me.Panel220)
        Me.TabPage3.Controls.Add(Me.Panel221)
        Me.TabPage3.Controls.Add(Me.Panel222)
        Me.TabPage3.Controls.Add(Me.Panel223)
        Me.TabPage3.Controls.Add(Me.Panel224)
        Me.TabPage3.Controls.Add(Me.Panel225)
        Me.TabPage3.Controls.Add(Me.Panel226)
        Me.TabPage3.Controls.Add(Me.Panel227)
        Me.TabPage3.Controls.Add(Me.Panel228)
        Me.TabPage3.Controls.Add(Me.Panel229)
        Me.TabPage3.Controls.Add(Me.Panel230)
        Me.TabPage3.Controls.Add(Me.Panel231)
        Me.TabPage3.Controls.Add(Me.Panel232)
        Me.TabPage3.Controls.Add(Me.Panel233)
        Me.TabPage3.Controls.Add(Me.Panel234)
        Me.TabPage3.Controls.Add(Me.Panel235)
        Me.TabPage3.Controls.Add(Me.Panel236)
        Me.TabPage3.Controls.Add(Me.Panel237)
        Me.TabPage3.Controls.Add(Me.Panel238)
        Me.TabPage3.Controls.Add(Me.Panel239)
        Me.TabPage3.Controls.Add(Me.Panel240)
        Me.TabPage3.Controls.Add(Me.Panel241)
        Me.TabPage3.Controls.Add(Me.Panel242)
        Me.TabPage3.Controls.Add(Me.Panel243)
        Me.TabPage3.Controls.Add(Me.Panel244)
        Me.TabPage3.Controls.Add(Me.Panel245)
        Me.TabPage3.Controls.Add(Me.Panel246)
        Me.TabPage3.Controls.Add(Me.Panel247)
        Me.TabPage3.Controls.Add(Me.Panel248)
        Me.TabPage3.Controls.Add(Me.Panel249)
        Me.TabPage3.Controls.Add(Me.Panel250)
        Me.TabPage3.Controls.Add(Me.Panel251)
        Me.TabPage3.Controls.Add(Me.Panel252)
        Me.TabPage3.Controls.Add(Me.Panel253)
        Me.TabPage3.Controls.Add(Me.Panel254)
        Me.TabPage3.Controls.Add(Me.Panel255)
        Me.TabPage3.Controls.Add(Me.Panel256)
        Me.TabPage3.Controls.Add(Me.Panel257)
        Me.TabPage3.Controls.Add(Me.Panel258)
        Me.TabPage3.Controls.Add(Me.Panel259)
        Me.TabPage3.Controls.Add(Me.Panel260)
        Me.TabPage3.Controls.Add(Me.Panel261)
        Me.TabPage3.Controls.Add(Me.Panel262)
        Me.TabPage3.Controls.Add(Me.Panel263)
        Me.TabPage3.Controls.Add(Me.Panel264)
        Me.TabPage3.Controls.Add(Me.Panel265)
        Me.TabPage3.Controls.Add(Me.Panel266)
        Me.TabPage3.Controls.Add(Me.Panel267)
        Me.TabPage3.Controls.Add(Me.Panel268)
        Me.TabPage3.Controls.Add(Me.Panel269)
        Me.TabPage3.Controls.Add(Me.Panel270)
        Me.TabPage3.Controls.Add(Me.Panel271)
        Me.TabPage3.Controls.Add(Me.Panel272)
        Me.TabPage3.Controls.Add(Me.Panel273)
        Me.TabPage3.Controls.Add(Me.Panel274)
        Me.TabPage3.Controls.Add(Me.Panel275)
        Me.TabPage3.Controls.Add(Me.Panel276)
        Me.TabPage3.Controls.Add(Me.Panel277)
        Me.TabPage3.Controls.Add(Me.Panel278)
        Me.TabPage3.Controls.Add(Me.Panel279)
        Me.TabPage3.Controls.Add(Me.Panel280)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(754, 379)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "                         Part III (Continued)                         "
        '
        'Panel281
        '
        Me.Panel281.BackColor = System.Drawing.Color.Transparent
        Me.Panel281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel281.Controls.Add(Me.chkIs34Nov)
        Me.Panel281.Location = New System.Drawing.Point(675, 350)
        Me.Panel281.Name = "Panel281"
        Me.Panel281.Size = New System.Drawing.Size(33, 26)
        Me.Panel281.TabIndex = 327
        '
        'chkIs34Nov
        '
        Me.chkIs34Nov.AutoSize = True
        Me.chkIs34Nov.Enabled = False
        Me.chkIs34Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Nov.Name = "chkIs34Nov"
        Me.chkIs34Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Nov.TabIndex = 483
        Me.chkIs34Nov.UseVisualStyleBackColor = True
        '
        'Panel282
        '
        Me.Panel282.BackColor = System.Drawing.Color.Transparent
        Me.Panel282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel282.Controls.Add(Me.chkIs34Oct)
        Me.Panel282.Location = New System.Drawing.Point(644, 350)
        Me.Panel282.Name = "Panel282"
        Me.Panel282.Size = New System.Drawing.Size(33, 26)
        Me.Panel282.TabIndex = 326
        '
        'chkIs34Oct
        '
        Me.chkIs34Oct.AutoSize = True
        Me.chkIs34Oct.Enabled = False
        Me.chkIs34Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Oct.Name = "chkIs34Oct"
        Me.chkIs34Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Oct.TabIndex = 483
        Me.chkIs34Oct.UseVisualStyleBackColor = True
        '
        'Panel283
        '
        Me.Panel283.BackColor = System.Drawing.Color.Transparent
        Me.Panel283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel283.Controls.Add(Me.chkIs34Sep)
        Me.Panel283.Location = New System.Drawing.Point(613, 350)
        Me.Panel283.Name = "Panel283"
        Me.Panel283.Size = New System.Drawing.Size(33, 26)
        Me.Panel283.TabIndex = 325
        '
        'chkIs34Sep
        '
        Me.chkIs34Sep.AutoSize = True
        Me.chkIs34Sep.Enabled = False
        Me.chkIs34Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Sep.Name = "chkIs34Sep"
        Me.chkIs34Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Sep.TabIndex = 483
        Me.chkIs34Sep.UseVisualStyleBackColor = True
        '
        'Panel284
        '
        Me.Panel284.BackColor = System.Drawing.Color.Transparent
        Me.Panel284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel284.Controls.Add(Me.chkIs34Aug)
        Me.Panel284.Location = New System.Drawing.Point(582, 350)
        Me.Panel284.Name = "Panel284"
        Me.Panel284.Size = New System.Drawing.Size(33, 26)
        Me.Panel284.TabIndex = 324
        '
        'chkIs34Aug
        '
        Me.chkIs34Aug.AutoSize = True
        Me.chkIs34Aug.Enabled = False
        Me.chkIs34Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Aug.Name = "chkIs34Aug"
        Me.chkIs34Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Aug.TabIndex = 483
        Me.chkIs34Aug.UseVisualStyleBackColor = True
        '
        'Panel285
        '
        Me.Panel285.BackColor = System.Drawing.Color.Transparent
        Me.Panel285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel285.Controls.Add(Me.chkIs34Dec)
        Me.Panel285.Location = New System.Drawing.Point(706, 350)
        Me.Panel285.Name = "Panel285"
        Me.Panel285.Size = New System.Drawing.Size(33, 26)
        Me.Panel285.TabIndex = 328
        '
        'chkIs34Dec
        '
        Me.chkIs34Dec.AutoSize = True
        Me.chkIs34Dec.Enabled = False
        Me.chkIs34Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Dec.Name = "chkIs34Dec"
        Me.chkIs34Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Dec.TabIndex = 483
        Me.chkIs34Dec.UseVisualStyleBackColor = True
        '
        'Panel286
        '
        Me.Panel286.BackColor = System.Drawing.Color.Transparent
        Me.Panel286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel286.Controls.Add(Me.chkIs34July)
        Me.Panel286.Location = New System.Drawing.Point(551, 350)
        Me.Panel286.Name = "Panel286"
        Me.Panel286.Size = New System.Drawing.Size(33, 26)
        Me.Panel286.TabIndex = 323
        '
        'chkIs34July
        '
        Me.chkIs34July.AutoSize = True
        Me.chkIs34July.Enabled = False
        Me.chkIs34July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34July.Name = "chkIs34July"
        Me.chkIs34July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34July.TabIndex = 483
        Me.chkIs34July.UseVisualStyleBackColor = True
        '
        'Panel287
        '
        Me.Panel287.BackColor = System.Drawing.Color.Transparent
        Me.Panel287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel287.Controls.Add(Me.chkIs34May)
        Me.Panel287.Location = New System.Drawing.Point(488, 350)
        Me.Panel287.Name = "Panel287"
        Me.Panel287.Size = New System.Drawing.Size(33, 26)
        Me.Panel287.TabIndex = 321
        '
        'chkIs34May
        '
        Me.chkIs34May.AutoSize = True
        Me.chkIs34May.Enabled = False
        Me.chkIs34May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34May.Name = "chkIs34May"
        Me.chkIs34May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34May.TabIndex = 483
        Me.chkIs34May.UseVisualStyleBackColor = True
        '
        'Panel288
        '
        Me.Panel288.BackColor = System.Drawing.Color.Transparent
        Me.Panel288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel288.Controls.Add(Me.chkIs34April)
        Me.Panel288.Location = New System.Drawing.Point(457, 350)
        Me.Panel288.Name = "Panel288"
        Me.Panel288.Size = New System.Drawing.Size(33, 26)
        Me.Panel288.TabIndex = 320
        '
        'chkIs34April
        '
        Me.chkIs34April.AutoSize = True
        Me.chkIs34April.Enabled = False
        Me.chkIs34April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34April.Name = "chkIs34April"
        Me.chkIs34April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34April.TabIndex = 483
        Me.chkIs34April.UseVisualStyleBackColor = True
        '
        'Panel289
        '
        Me.Panel289.BackColor = System.Drawing.Color.Transparent
        Me.Panel289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel289.Controls.Add(Me.chkIs34Mar)
        Me.Panel289.Location = New System.Drawing.Point(426, 350)
        Me.Panel289.Name = "Panel289"
        Me.Panel289.Size = New System.Drawing.Size(33, 26)
        Me.Panel289.TabIndex = 319
        '
        'chkIs34Mar
        '
        Me.chkIs34Mar.AutoSize = True
        Me.chkIs34Mar.Enabled = False
        Me.chkIs34Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Mar.Name = "chkIs34Mar"
        Me.chkIs34Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Mar.TabIndex = 483
        Me.chkIs34Mar.UseVisualStyleBackColor = True
        '
        'Panel290
        '
        Me.Panel290.BackColor = System.Drawing.Color.Transparent
        Me.Panel290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel290.Controls.Add(Me.chkIs34Feb)
        Me.Panel290.Location = New System.Drawing.Point(395, 350)
        Me.Panel290.Name = "Panel290"
        Me.Panel290.Size = New System.Drawing.Size(33, 26)
        Me.Panel290.TabIndex = 318
        '
        'chkIs34Feb
        '
        Me.chkIs34Feb.AutoSize = True
        Me.chkIs34Feb.Enabled = False
        Me.chkIs34Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Feb.Name = "chkIs34Feb"
        Me.chkIs34Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Feb.TabIndex = 483
        Me.chkIs34Feb.UseVisualStyleBackColor = True
        '
        'Panel291
        '
        Me.Panel291.BackColor = System.Drawing.Color.Transparent
        Me.Panel291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel291.Controls.Add(Me.chkIs34June)
        Me.Panel291.Location = New System.Drawing.Point(519, 350)
        Me.Panel291.Name = "Panel291"
        Me.Panel291.Size = New System.Drawing.Size(33, 26)
        Me.Panel291.TabIndex = 322
        '
        'chkIs34June
        '
        Me.chkIs34June.AutoSize = True
        Me.chkIs34June.Enabled = False
        Me.chkIs34June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34June.Name = "chkIs34June"
        Me.chkIs34June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34June.TabIndex = 483
        Me.chkIs34June.UseVisualStyleBackColor = True
        '
        'Panel292
        '
        Me.Panel292.BackColor = System.Drawing.Color.Transparent
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.chkIs34Jan)
        Me.Panel292.Location = New System.Drawing.Point(363, 350)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(33, 26)
        Me.Panel292.TabIndex = 317
        '
        'chkIs34Jan
        '
        Me.chkIs34Jan.AutoSize = True
        Me.chkIs34Jan.Enabled = False
        Me.chkIs34Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs34Jan.Name = "chkIs34Jan"
        Me.chkIs34Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34Jan.TabIndex = 483
        Me.chkIs34Jan.UseVisualStyleBackColor = True
        '
        'Panel293
        '
        Me.Panel293.BackColor = System.Drawing.Color.Transparent
        Me.Panel293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel293.Controls.Add(Me.chkIs34AllMonths)
        Me.Panel293.Location = New System.Drawing.Point(320, 350)
        Me.Panel293.Name = "Panel293"
        Me.Panel293.Size = New System.Drawing.Size(45, 26)
        Me.Panel293.TabIndex = 316
        '
        'chkIs34AllMonths
        '
        Me.chkIs34AllMonths.AutoSize = True
        Me.chkIs34AllMonths.Enabled = False
        Me.chkIs34AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs34AllMonths.Name = "chkIs34AllMonths"
        Me.chkIs34AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs34AllMonths.TabIndex = 482
        Me.chkIs34AllMonths.UseVisualStyleBackColor = True
        '
        'Panel294
        '
        Me.Panel294.BackColor = System.Drawing.Color.Transparent
        Me.Panel294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel294.Controls.Add(Me.DtpL34_Dob)
        Me.Panel294.Location = New System.Drawing.Point(251, 350)
        Me.Panel294.Name = "Panel294"
        Me.Panel294.Size = New System.Drawing.Size(71, 26)
        Me.Panel294.TabIndex = 315
        '
        'DtpL34_Dob
        '
        Me.DtpL34_Dob.AcceptsReturn = True
        Me.DtpL34_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL34_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL34_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL34_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL34_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL34_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL34_Dob.MaxLength = 10
        Me.DtpL34_Dob.Name = "DtpL34_Dob"
        Me.DtpL34_Dob.ReadOnly = True
        Me.DtpL34_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL34_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL34_Dob.TabIndex = 1
        Me.DtpL34_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel295
        '
        Me.Panel295.BackColor = System.Drawing.Color.Transparent
        Me.Panel295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel295.Controls.Add(Me.txtL34_TIN)
        Me.Panel295.Location = New System.Drawing.Point(182, 350)
        Me.Panel295.Name = "Panel295"
        Me.Panel295.Size = New System.Drawing.Size(71, 26)
        Me.Panel295.TabIndex = 314
        '
        'txtL34_TIN
        '
        Me.txtL34_TIN.AcceptsReturn = True
        Me.txtL34_TIN.BackColor = System.Drawing.Color.White
        Me.txtL34_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL34_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL34_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL34_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL34_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL34_TIN.MaxLength = 11
        Me.txtL34_TIN.Name = "txtL34_TIN"
        Me.txtL34_TIN.ReadOnly = True
        Me.txtL34_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL34_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL34_TIN.TabIndex = 344
        Me.txtL34_TIN.TabStop = False
        '
        'Panel296
        '
        Me.Panel296.BackColor = System.Drawing.Color.Transparent
        Me.Panel296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel296.Controls.Add(Me.txtL34_Name)
        Me.Panel296.Controls.Add(Me.Label94)
        Me.Panel296.Location = New System.Drawing.Point(4, 350)
        Me.Panel296.Name = "Panel296"
        Me.Panel296.Size = New System.Drawing.Size(179, 26)
        Me.Panel296.TabIndex = 313
        '
        'txtL34_Name
        '
        Me.txtL34_Name.AcceptsReturn = True
        Me.txtL34_Name.BackColor = System.Drawing.Color.White
        Me.txtL34_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL34_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL34_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL34_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL34_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL34_Name.MaxLength = 0
        Me.txtL34_Name.Name = "txtL34_Name"
        Me.txtL34_Name.ReadOnly = True
        Me.txtL34_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL34_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL34_Name.TabIndex = 477
        Me.txtL34_Name.TabStop = False
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label94.Location = New System.Drawing.Point(0, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label94.Size = New System.Drawing.Size(20, 14)
        Me.Label94.TabIndex = 476
        Me.Label94.Text = "34"
        '
        'Panel297
        '
        Me.Panel297.BackColor = System.Drawing.Color.Transparent
        Me.Panel297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel297.Controls.Add(Me.chkIs33Nov)
        Me.Panel297.Location = New System.Drawing.Point(675, 325)
        Me.Panel297.Name = "Panel297"
        Me.Panel297.Size = New System.Drawing.Size(33, 26)
        Me.Panel297.TabIndex = 311
        '
        'chkIs33Nov
        '
        Me.chkIs33Nov.AutoSize = True
        Me.chkIs33Nov.Enabled = False
        Me.chkIs33Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Nov.Name = "chkIs33Nov"
        Me.chkIs33Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Nov.TabIndex = 483
        Me.chkIs33Nov.UseVisualStyleBackColor = True
        '
        'Panel298
        '
        Me.Panel298.BackColor = System.Drawing.Color.Transparent
        Me.Panel298.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel298.Controls.Add(Me.chkIs33Oct)
        Me.Panel298.Location = New System.Drawing.Point(644, 325)
        Me.Panel298.Name = "Panel298"
        Me.Panel298.Size = New System.Drawing.Size(33, 26)
        Me.Panel298.TabIndex = 310
        '
        'chkIs33Oct
        '
        Me.chkIs33Oct.AutoSize = True
        Me.chkIs33Oct.Enabled = False
        Me.chkIs33Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Oct.Name = "chkIs33Oct"
        Me.chkIs33Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Oct.TabIndex = 483
        Me.chkIs33Oct.UseVisualStyleBackColor = True
        '
        'Panel299
        '
        Me.Panel299.BackColor = System.Drawing.Color.Transparent
        Me.Panel299.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel299.Controls.Add(Me.chkIs33Sep)
        Me.Panel299.Location = New System.Drawing.Point(613, 325)
        Me.Panel299.Name = "Panel299"
        Me.Panel299.Size = New System.Drawing.Size(33, 26)
        Me.Panel299.TabIndex = 309
        '
        'chkIs33Sep
        '
        Me.chkIs33Sep.AutoSize = True
        Me.chkIs33Sep.Enabled = False
        Me.chkIs33Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Sep.Name = "chkIs33Sep"
        Me.chkIs33Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Sep.TabIndex = 483
        Me.chkIs33Sep.UseVisualStyleBackColor = True
        '
        'Panel300
        '
        Me.Panel300.BackColor = System.Drawing.Color.Transparent
        Me.Panel300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel300.Controls.Add(Me.chkIs33Aug)
        Me.Panel300.Location = New System.Drawing.Point(582, 325)
        Me.Panel300.Name = "Panel300"
        Me.Panel300.Size = New System.Drawing.Size(33, 26)
        Me.Panel300.TabIndex = 308
        '
        'chkIs33Aug
        '
        Me.chkIs33Aug.AutoSize = True
        Me.chkIs33Aug.Enabled = False
        Me.chkIs33Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Aug.Name = "chkIs33Aug"
        Me.chkIs33Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Aug.TabIndex = 483
        Me.chkIs33Aug.UseVisualStyleBackColor = True
        '
        'Panel301
        '
        Me.Panel301.BackColor = System.Drawing.Color.Transparent
        Me.Panel301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel301.Controls.Add(Me.chkIs33Dec)
        Me.Panel301.Location = New System.Drawing.Point(706, 325)
        Me.Panel301.Name = "Panel301"
        Me.Panel301.Size = New System.Drawing.Size(33, 26)
        Me.Panel301.TabIndex = 312
        '
        'chkIs33Dec
        '
        Me.chkIs33Dec.AutoSize = True
        Me.chkIs33Dec.Enabled = False
        Me.chkIs33Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Dec.Name = "chkIs33Dec"
        Me.chkIs33Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Dec.TabIndex = 483
        Me.chkIs33Dec.UseVisualStyleBackColor = True
        '
        'Panel302
        '
        Me.Panel302.BackColor = System.Drawing.Color.Transparent
        Me.Panel302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel302.Controls.Add(Me.chkIs33July)
        Me.Panel302.Location = New System.Drawing.Point(551, 325)
        Me.Panel302.Name = "Panel302"
        Me.Panel302.Size = New System.Drawing.Size(33, 26)
        Me.Panel302.TabIndex = 307
        '
        'chkIs33July
        '
        Me.chkIs33July.AutoSize = True
        Me.chkIs33July.Enabled = False
        Me.chkIs33July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33July.Name = "chkIs33July"
        Me.chkIs33July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33July.TabIndex = 483
        Me.chkIs33July.UseVisualStyleBackColor = True
        '
        'Panel303
        '
        Me.Panel303.BackColor = System.Drawing.Color.Transparent
        Me.Panel303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel303.Controls.Add(Me.chkIs33May)
        Me.Panel303.Location = New System.Drawing.Point(488, 325)
        Me.Panel303.Name = "Panel303"
        Me.Panel303.Size = New System.Drawing.Size(33, 26)
        Me.Panel303.TabIndex = 305
        '
        'chkIs33May
        '
        Me.chkIs33May.AutoSize = True
        Me.chkIs33May.Enabled = False
        Me.chkIs33May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33May.Name = "chkIs33May"
        Me.chkIs33May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33May.TabIndex = 483
        Me.chkIs33May.UseVisualStyleBackColor = True
        '
        'Panel304
        '
        Me.Panel304.BackColor = System.Drawing.Color.Transparent
        Me.Panel304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel304.Controls.Add(Me.chkIs33April)
        Me.Panel304.Location = New System.Drawing.Point(457, 325)
        Me.Panel304.Name = "Panel304"
        Me.Panel304.Size = New System.Drawing.Size(33, 26)
        Me.Panel304.TabIndex = 304
        '
        'chkIs33April
        '
        Me.chkIs33April.AutoSize = True
        Me.chkIs33April.Enabled = False
        Me.chkIs33April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33April.Name = "chkIs33April"
        Me.chkIs33April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33April.TabIndex = 483
        Me.chkIs33April.UseVisualStyleBackColor = True
        '
        'Panel305
        '
        Me.Panel305.BackColor = System.Drawing.Color.Transparent
        Me.Panel305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel305.Controls.Add(Me.chkIs33Mar)
        Me.Panel305.Location = New System.Drawing.Point(426, 325)
        Me.Panel305.Name = "Panel305"
        Me.Panel305.Size = New System.Drawing.Size(33, 26)
        Me.Panel305.TabIndex = 303
        '
        'chkIs33Mar
        '
        Me.chkIs33Mar.AutoSize = True
        Me.chkIs33Mar.Enabled = False
        Me.chkIs33Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Mar.Name = "chkIs33Mar"
        Me.chkIs33Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Mar.TabIndex = 483
        Me.chkIs33Mar.UseVisualStyleBackColor = True
        '
        'Panel306
        '
        Me.Panel306.BackColor = System.Drawing.Color.Transparent
        Me.Panel306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel306.Controls.Add(Me.chkIs33Feb)
        Me.Panel306.Location = New System.Drawing.Point(395, 325)
        Me.Panel306.Name = "Panel306"
        Me.Panel306.Size = New System.Drawing.Size(33, 26)
        Me.Panel306.TabIndex = 302
        '
        'chkIs33Feb
        '
        Me.chkIs33Feb.AutoSize = True
        Me.chkIs33Feb.Enabled = False
        Me.chkIs33Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Feb.Name = "chkIs33Feb"
        Me.chkIs33Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Feb.TabIndex = 483
        Me.chkIs33Feb.UseVisualStyleBackColor = True
        '
        'Panel307
        '
        Me.Panel307.BackColor = System.Drawing.Color.Transparent
        Me.Panel307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel307.Controls.Add(Me.chkIs33June)
        Me.Panel307.Location = New System.Drawing.Point(519, 325)
        Me.Panel307.Name = "Panel307"
        Me.Panel307.Size = New System.Drawing.Size(33, 26)
        Me.Panel307.TabIndex = 306
        '
        'chkIs33June
        '
        Me.chkIs33June.AutoSize = True
        Me.chkIs33June.Enabled = False
        Me.chkIs33June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33June.Name = "chkIs33June"
        Me.chkIs33June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33June.TabIndex = 483
        Me.chkIs33June.UseVisualStyleBackColor = True
        '
        'Panel308
        '
        Me.Panel308.BackColor = System.Drawing.Color.Transparent
        Me.Panel308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel308.Controls.Add(Me.chkIs33Jan)
        Me.Panel308.Location = New System.Drawing.Point(363, 325)
        Me.Panel308.Name = "Panel308"
        Me.Panel308.Size = New System.Drawing.Size(33, 26)
        Me.Panel308.TabIndex = 301
        '
        'chkIs33Jan
        '
        Me.chkIs33Jan.AutoSize = True
        Me.chkIs33Jan.Enabled = False
        Me.chkIs33Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs33Jan.Name = "chkIs33Jan"
        Me.chkIs33Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33Jan.TabIndex = 483
        Me.chkIs33Jan.UseVisualStyleBackColor = True
        '
        'Panel309
        '
        Me.Panel309.BackColor = System.Drawing.Color.Transparent
        Me.Panel309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel309.Controls.Add(Me.chkIs33AllMonths)
        Me.Panel309.Location = New System.Drawing.Point(320, 325)
        Me.Panel309.Name = "Panel309"
        Me.Panel309.Size = New System.Drawing.Size(45, 26)
        Me.Panel309.TabIndex = 300
        '
        'chkIs33AllMonths
        '
        Me.chkIs33AllMonths.AutoSize = True
        Me.chkIs33AllMonths.Enabled = False
        Me.chkIs33AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs33AllMonths.Name = "chkIs33AllMonths"
        Me.chkIs33AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs33AllMonths.TabIndex = 482
        Me.chkIs33AllMonths.UseVisualStyleBackColor = True
        '
        'Panel310
        '
        Me.Panel310.BackColor = System.Drawing.Color.Transparent
        Me.Panel310.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel310.Controls.Add(Me.DtpL33_Dob)
        Me.Panel310.Location = New System.Drawing.Point(251, 325)
        Me.Panel310.Name = "Panel310"
        Me.Panel310.Size = New System.Drawing.Size(71, 26)
        Me.Panel310.TabIndex = 299
        '
        'DtpL33_Dob
        '
        Me.DtpL33_Dob.AcceptsReturn = True
        Me.DtpL33_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL33_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL33_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL33_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL33_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL33_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL33_Dob.MaxLength = 10
        Me.DtpL33_Dob.Name = "DtpL33_Dob"
        Me.DtpL33_Dob.ReadOnly = True
        Me.DtpL33_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL33_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL33_Dob.TabIndex = 1
        Me.DtpL33_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel311
        '
        Me.Panel311.BackColor = System.Drawing.Color.Transparent
        Me.Panel311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel311.Controls.Add(Me.txtL33_TIN)
        Me.Panel311.Location = New System.Drawing.Point(182, 325)
        Me.Panel311.Name = "Panel311"
        Me.Panel311.Size = New System.Drawing.Size(71, 26)
        Me.Panel311.TabIndex = 298
        '
        'txtL33_TIN
        '
        Me.txtL33_TIN.AcceptsReturn = True
        Me.txtL33_TIN.BackColor = System.Drawing.Color.White
        Me.txtL33_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL33_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL33_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL33_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL33_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL33_TIN.MaxLength = 11
        Me.txtL33_TIN.Name = "txtL33_TIN"
        Me.txtL33_TIN.ReadOnly = True
        Me.txtL33_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL33_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL33_TIN.TabIndex = 344
        Me.txtL33_TIN.TabStop = False
        '
        'Panel312
        '
        Me.Panel312.BackColor = System.Drawing.Color.Transparent
        Me.Panel312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel312.Controls.Add(Me.txtL33_Name)
        Me.Panel312.Controls.Add(Me.Label95)
        Me.Panel312.Location = New System.Drawing.Point(4, 325)
        Me.Panel312.Name = "Panel312"
        Me.Panel312.Size = New System.Drawing.Size(179, 26)
        Me.Panel312.TabIndex = 297
        '
        'txtL33_Name
        '
        Me.txtL33_Name.AcceptsReturn = True
        Me.txtL33_Name.BackColor = System.Drawing.Color.White
        Me.txtL33_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL33_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL33_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL33_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL33_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL33_Name.MaxLength = 0
        Me.txtL33_Name.Name = "txtL33_Name"
        Me.txtL33_Name.ReadOnly = True
        Me.txtL33_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL33_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL33_Name.TabIndex = 477
        Me.txtL33_Name.TabStop = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label95.Location = New System.Drawing.Point(0, 4)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(20, 14)
        Me.Label95.TabIndex = 476
        Me.Label95.Text = "33"
        '
        'Panel313
        '
        Me.Panel313.BackColor = System.Drawing.Color.Transparent
        Me.Panel313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel313.Controls.Add(Me.chkIs32Nov)
        Me.Panel313.Location = New System.Drawing.Point(675, 300)
        Me.Panel313.Name = "Panel313"
        Me.Panel313.Size = New System.Drawing.Size(33, 26)
        Me.Panel313.TabIndex = 295
        '
        'chkIs32Nov
        '
        Me.chkIs32Nov.AutoSize = True
        Me.chkIs32Nov.Enabled = False
        Me.chkIs32Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Nov.Name = "chkIs32Nov"
        Me.chkIs32Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Nov.TabIndex = 483
        Me.chkIs32Nov.UseVisualStyleBackColor = True
        '
        'Panel314
        '
        Me.Panel314.BackColor = System.Drawing.Color.Transparent
        Me.Panel314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel314.Controls.Add(Me.chkIs32Oct)
        Me.Panel314.Location = New System.Drawing.Point(644, 300)
        Me.Panel314.Name = "Panel314"
        Me.Panel314.Size = New System.Drawing.Size(33, 26)
        Me.Panel314.TabIndex = 294
        '
        'chkIs32Oct
        '
        Me.chkIs32Oct.AutoSize = True
        Me.chkIs32Oct.Enabled = False
        Me.chkIs32Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Oct.Name = "chkIs32Oct"
        Me.chkIs32Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Oct.TabIndex = 483
        Me.chkIs32Oct.UseVisualStyleBackColor = True
        '
        'Panel315
        '
        Me.Panel315.BackColor = System.Drawing.Color.Transparent
        Me.Panel315.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel315.Controls.Add(Me.chkIs32Sep)
        Me.Panel315.Location = New System.Drawing.Point(613, 300)
        Me.Panel315.Name = "Panel315"
        Me.Panel315.Size = New System.Drawing.Size(33, 26)
        Me.Panel315.TabIndex = 293
        '
        'chkIs32Sep
        '
        Me.chkIs32Sep.AutoSize = True
        Me.chkIs32Sep.Enabled = False
        Me.chkIs32Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Sep.Name = "chkIs32Sep"
        Me.chkIs32Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Sep.TabIndex = 483
        Me.chkIs32Sep.UseVisualStyleBackColor = True
        '
        'Panel316
        '
        Me.Panel316.BackColor = System.Drawing.Color.Transparent
        Me.Panel316.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel316.Controls.Add(Me.chkIs32Aug)
        Me.Panel316.Location = New System.Drawing.Point(582, 300)
        Me.Panel316.Name = "Panel316"
        Me.Panel316.Size = New System.Drawing.Size(33, 26)
        Me.Panel316.TabIndex = 292
        '
        'chkIs32Aug
        '
        Me.chkIs32Aug.AutoSize = True
        Me.chkIs32Aug.Enabled = False
        Me.chkIs32Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Aug.Name = "chkIs32Aug"
        Me.chkIs32Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Aug.TabIndex = 483
        Me.chkIs32Aug.UseVisualStyleBackColor = True
        '
        'Panel317
        '
        Me.Panel317.BackColor = System.Drawing.Color.Transparent
        Me.Panel317.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel317.Controls.Add(Me.chkIs32Dec)
        Me.Panel317.Location = New System.Drawing.Point(706, 300)
        Me.Panel317.Name = "Panel317"
        Me.Panel317.Size = New System.Drawing.Size(33, 26)
        Me.Panel317.TabIndex = 296
        '
        'chkIs32Dec
        '
        Me.chkIs32Dec.AutoSize = True
        Me.chkIs32Dec.Enabled = False
        Me.chkIs32Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Dec.Name = "chkIs32Dec"
        Me.chkIs32Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Dec.TabIndex = 483
        Me.chkIs32Dec.UseVisualStyleBackColor = True
        '
        'Panel318
        '
        Me.Panel318.BackColor = System.Drawing.Color.Transparent
        Me.Panel318.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel318.Controls.Add(Me.chkIs32July)
        Me.Panel318.Location = New System.Drawing.Point(551, 300)
        Me.Panel318.Name = "Panel318"
        Me.Panel318.Size = New System.Drawing.Size(33, 26)
        Me.Panel318.TabIndex = 291
        '
        'chkIs32July
        '
        Me.chkIs32July.AutoSize = True
        Me.chkIs32July.Enabled = False
        Me.chkIs32July.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32July.Name = "chkIs32July"
        Me.chkIs32July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32July.TabIndex = 483
        Me.chkIs32July.UseVisualStyleBackColor = True
        '
        'Panel319
        '
        Me.Panel319.BackColor = System.Drawing.Color.Transparent
        Me.Panel319.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel319.Controls.Add(Me.chkIs32May)
        Me.Panel319.Location = New System.Drawing.Point(488, 300)
        Me.Panel319.Name = "Panel319"
        Me.Panel319.Size = New System.Drawing.Size(33, 26)
        Me.Panel319.TabIndex = 289
        '
        'chkIs32May
        '
        Me.chkIs32May.AutoSize = True
        Me.chkIs32May.Enabled = False
        Me.chkIs32May.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32May.Name = "chkIs32May"
        Me.chkIs32May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32May.TabIndex = 483
        Me.chkIs32May.UseVisualStyleBackColor = True
        '
        'Panel320
        '
        Me.Panel320.BackColor = System.Drawing.Color.Transparent
        Me.Panel320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel320.Controls.Add(Me.chkIs32April)
        Me.Panel320.Location = New System.Drawing.Point(457, 300)
        Me.Panel320.Name = "Panel320"
        Me.Panel320.Size = New System.Drawing.Size(33, 26)
        Me.Panel320.TabIndex = 288
        '
        'chkIs32April
        '
        Me.chkIs32April.AutoSize = True
        Me.chkIs32April.Enabled = False
        Me.chkIs32April.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32April.Name = "chkIs32April"
        Me.chkIs32April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32April.TabIndex = 483
        Me.chkIs32April.UseVisualStyleBackColor = True
        '
        'Panel321
        '
        Me.Panel321.BackColor = System.Drawing.Color.Transparent
        Me.Panel321.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel321.Controls.Add(Me.chkIs32Mar)
        Me.Panel321.Location = New System.Drawing.Point(426, 300)
        Me.Panel321.Name = "Panel321"
        Me.Panel321.Size = New System.Drawing.Size(33, 26)
        Me.Panel321.TabIndex = 287
        '
        'chkIs32Mar
        '
        Me.chkIs32Mar.AutoSize = True
        Me.chkIs32Mar.Enabled = False
        Me.chkIs32Mar.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Mar.Name = "chkIs32Mar"
        Me.chkIs32Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Mar.TabIndex = 483
        Me.chkIs32Mar.UseVisualStyleBackColor = True
        '
        'Panel322
        '
        Me.Panel322.BackColor = System.Drawing.Color.Transparent
        Me.Panel322.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel322.Controls.Add(Me.chkIs32Feb)
        Me.Panel322.Location = New System.Drawing.Point(395, 300)
        Me.Panel322.Name = "Panel322"
        Me.Panel322.Size = New System.Drawing.Size(33, 26)
        Me.Panel322.TabIndex = 286
        '
        'chkIs32Feb
        '
        Me.chkIs32Feb.AutoSize = True
        Me.chkIs32Feb.Enabled = False
        Me.chkIs32Feb.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Feb.Name = "chkIs32Feb"
        Me.chkIs32Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Feb.TabIndex = 483
        Me.chkIs32Feb.UseVisualStyleBackColor = True
        '
        'Panel323
        '
        Me.Panel323.BackColor = System.Drawing.Color.Transparent
        Me.Panel323.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel323.Controls.Add(Me.chkIs32June)
        Me.Panel323.Location = New System.Drawing.Point(519, 300)
        Me.Panel323.Name = "Panel323"
        Me.Panel323.Size = New System.Drawing.Size(33, 26)
        Me.Panel323.TabIndex = 290
        '
        'chkIs32June
        '
        Me.chkIs32June.AutoSize = True
        Me.chkIs32June.Enabled = False
        Me.chkIs32June.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32June.Name = "chkIs32June"
        Me.chkIs32June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32June.TabIndex = 483
        Me.chkIs32June.UseVisualStyleBackColor = True
        '
        'Panel324
        '
        Me.Panel324.BackColor = System.Drawing.Color.Transparent
        Me.Panel324.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel324.Controls.Add(Me.chkIs32Jan)
        Me.Panel324.Location = New System.Drawing.Point(363, 300)
        Me.Panel324.Name = "Panel324"
        Me.Panel324.Size = New System.Drawing.Size(33, 26)
        Me.Panel324.TabIndex = 285
        '
        'chkIs32Jan
        '
        Me.chkIs32Jan.AutoSize = True
        Me.chkIs32Jan.Enabled = False
        Me.chkIs32Jan.Location = New System.Drawing.Point(10, 5)
        Me.chkIs32Jan.Name = "chkIs32Jan"
        Me.chkIs32Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32Jan.TabIndex = 483
        Me.chkIs32Jan.UseVisualStyleBackColor = True
        '
        'Panel325
        '
        Me.Panel325.BackColor = System.Drawing.Color.Transparent
        Me.Panel325.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel325.Controls.Add(Me.chkIs32AllMonths)
        Me.Panel325.Location = New System.Drawing.Point(320, 300)
        Me.Panel325.Name = "Panel325"
        Me.Panel325.Size = New System.Drawing.Size(45, 26)
        Me.Panel325.TabIndex = 284
        '
        'chkIs32AllMonths
        '
        Me.chkIs32AllMonths.AutoSize = True
        Me.chkIs32AllMonths.Enabled = False
        Me.chkIs32AllMonths.Location = New System.Drawing.Point(15, 5)
        Me.chkIs32AllMonths.Name = "chkIs32AllMonths"
        Me.chkIs32AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs32AllMonths.TabIndex = 482
        Me.chkIs32AllMonths.UseVisualStyleBackColor = True
        '
        'Panel326
        '
        Me.Panel326.BackColor = System.Drawing.Color.Transparent
        Me.Panel326.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel326.Controls.Add(Me.DtpL32_Dob)
        Me.Panel326.Location = New System.Drawing.Point(251, 300)
        Me.Panel326.Name = "Panel326"
        Me.Panel326.Size = New System.Drawing.Size(71, 26)
        Me.Panel326.TabIndex = 283
        '
        'DtpL32_Dob
        '
        Me.DtpL32_Dob.AcceptsReturn = True
        Me.DtpL32_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL32_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL32_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL32_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL32_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL32_Dob.Location = New System.Drawing.Point(5, 5)
        Me.DtpL32_Dob.MaxLength = 10
        Me.DtpL32_Dob.Name = "DtpL32_Dob"
        Me.DtpL32_Dob.ReadOnly = True
        Me.DtpL32_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL32_Dob.Size = New System.Drawing.Size(62, 14)
        Me.DtpL32_Dob.TabIndex = 1
        Me.DtpL32_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel327
        '
        Me.Panel327.BackColor = System.Drawing.Color.Transparent
        Me.Panel327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel327.Controls.Add(Me.txtL32_TIN)
        Me.Panel327.Location = New System.Drawing.Point(182, 300)
        Me.Panel327.Name = "Panel327"
        Me.Panel327.Size = New System.Drawing.Size(71, 26)
        Me.Panel327.TabIndex = 282
        '
        'txtL32_TIN
        '
        Me.txtL32_TIN.AcceptsReturn = True
        Me.txtL32_TIN.BackColor = System.Drawing.Color.White
        Me.txtL32_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL32_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL32_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL32_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL32_TIN.Location = New System.Drawing.Point(3, 5)
        Me.txtL32_TIN.MaxLength = 11
        Me.txtL32_TIN.Name = "txtL32_TIN"
        Me.txtL32_TIN.ReadOnly = True
        Me.txtL32_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL32_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL32_TIN.TabIndex = 344
        Me.txtL32_TIN.TabStop = False
        '
        'Panel328
        '
        Me.Panel328.BackColor = System.Drawing.Color.Transparent
        Me.Panel328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel328.Controls.Add(Me.txtL32_Name)
        Me.Panel328.Controls.Add(Me.Label96)
        Me.Panel328.Location = New System.Drawing.Point(4, 300)
        Me.Panel328.Name = "Panel328"
        Me.Panel328.Size = New System.Drawing.Size(179, 26)
        Me.Panel328.TabIndex = 281
        '
        'txtL32_Name
        '
        Me.txtL32_Name.AcceptsReturn = True
        Me.txtL32_Name.BackColor = System.Drawing.Color.White
        Me.txtL32_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL32_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL32_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL32_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL32_Name.Location = New System.Drawing.Point(18, 5)
        Me.txtL32_Name.MaxLength = 0
        Me.txtL32_Name.Name = "txtL32_Name"
        Me.txtL32_Name.ReadOnly = True
        Me.txtL32_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL32_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL32_Name.TabIndex = 477
        Me.txtL32_Name.TabStop = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label96.Location = New System.Drawing.Point(0, 4)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(20, 14)
        Me.Label96.TabIndex = 476
        Me.Label96.Text = "32"
        '
        'Panel329
        '
        Me.Panel329.BackColor = System.Drawing.Color.Transparent
        Me.Panel329.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel329.Controls.Add(Me.chkIs31Nov)
        Me.Panel329.Location = New System.Drawing.Point(675, 275)
        Me.Panel329.Name = "Panel329"
        Me.Panel329.Size = New System.Drawing.Size(33, 26)
        Me.Panel329.TabIndex = 279
        '
        'chkIs31Nov
        '
        Me.chkIs31Nov.AutoSize = True
        Me.chkIs31Nov.Enabled = False
        Me.chkIs31Nov.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Nov.Name = "chkIs31Nov"
        Me.chkIs31Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Nov.TabIndex = 483
        Me.chkIs31Nov.UseVisualStyleBackColor = True
        '
        'Panel330
        '
        Me.Panel330.BackColor = System.Drawing.Color.Transparent
        Me.Panel330.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel330.Controls.Add(Me.chkIs31Oct)
        Me.Panel330.Location = New System.Drawing.Point(644, 275)
        Me.Panel330.Name = "Panel330"
        Me.Panel330.Size = New System.Drawing.Size(33, 26)
        Me.Panel330.TabIndex = 278
        '
        'chkIs31Oct
        '
        Me.chkIs31Oct.AutoSize = True
        Me.chkIs31Oct.Enabled = False
        Me.chkIs31Oct.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Oct.Name = "chkIs31Oct"
        Me.chkIs31Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Oct.TabIndex = 483
        Me.chkIs31Oct.UseVisualStyleBackColor = True
        '
        'Panel331
        '
        Me.Panel331.BackColor = System.Drawing.Color.Transparent
        Me.Panel331.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel331.Controls.Add(Me.chkIs31Sep)
        Me.Panel331.Location = New System.Drawing.Point(613, 275)
        Me.Panel331.Name = "Panel331"
        Me.Panel331.Size = New System.Drawing.Size(33, 26)
        Me.Panel331.TabIndex = 277
        '
        'chkIs31Sep
        '
        Me.chkIs31Sep.AutoSize = True
        Me.chkIs31Sep.Enabled = False
        Me.chkIs31Sep.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Sep.Name = "chkIs31Sep"
        Me.chkIs31Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Sep.TabIndex = 483
        Me.chkIs31Sep.UseVisualStyleBackColor = True
        '
        'Panel332
        '
        Me.Panel332.BackColor = System.Drawing.Color.Transparent
        Me.Panel332.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel332.Controls.Add(Me.chkIs31Aug)
        Me.Panel332.Location = New System.Drawing.Point(582, 275)
        Me.Panel332.Name = "Panel332"
        Me.Panel332.Size = New System.Drawing.Size(33, 26)
        Me.Panel332.TabIndex = 276
        '
        'chkIs31Aug
        '
        Me.chkIs31Aug.AutoSize = True
        Me.chkIs31Aug.Enabled = False
        Me.chkIs31Aug.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Aug.Name = "chkIs31Aug"
        Me.chkIs31Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Aug.TabIndex = 483
        Me.chkIs31Aug.UseVisualStyleBackColor = True
        '
        'Panel333
        '
        Me.Panel333.BackColor = System.Drawing.Color.Transparent
        Me.Panel333.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel333.Controls.Add(Me.chkIs31Dec)
        Me.Panel333.Location = New System.Drawing.Point(706, 275)
        Me.Panel333.Name = "Panel333"
        Me.Panel333.Size = New System.Drawing.Size(33, 26)
        Me.Panel333.TabIndex = 280
        '
        'chkIs31Dec
        '
        Me.chkIs31Dec.AutoSize = True
        Me.chkIs31Dec.Enabled = False
        Me.chkIs31Dec.Location = New System.Drawing.Point(10, 5)
        Me.chkIs31Dec.Name = "chkIs31Dec"
        Me.chkIs31Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs31Dec.TabIndex = 483
    End Sub

End Class
