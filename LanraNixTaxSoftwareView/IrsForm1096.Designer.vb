Partial Class IrsForm1096
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        cmdSave = New System.Windows.Forms.Button()
        cmdCompPrint = New System.Windows.Forms.Button()
        txt5498QA = New System.Windows.Forms.TextBox()
        txt1099QA = New System.Windows.Forms.TextBox()
        txt1099H = New System.Windows.Forms.TextBox()
        Timer1 = New System.Windows.Forms.Timer(components)
        cboMethod = New System.Windows.Forms.ComboBox()
        txt1099K = New System.Windows.Forms.TextBox()
        txt1097BTC = New System.Windows.Forms.TextBox()
        txt3921 = New System.Windows.Forms.TextBox()
        txt3922 = New System.Windows.Forms.TextBox()
        txt1098C = New System.Windows.Forms.TextBox()
        txt5498ESA = New System.Windows.Forms.TextBox()
        txt1098Q = New System.Windows.Forms.TextBox()
        txt1099CAP = New System.Windows.Forms.TextBox()
        txtTax = New System.Windows.Forms.TextBox()
        txt1099Q = New System.Windows.Forms.TextBox()
        txtPayer2 = New System.Windows.Forms.TextBox()
        txtEmail = New System.Windows.Forms.TextBox()
        txtFax = New System.Windows.Forms.TextBox()
        txtCompFedID = New System.Windows.Forms.TextBox()
        txt5498MSA = New System.Windows.Forms.TextBox()
        txt5498 = New System.Windows.Forms.TextBox()
        txt1099S = New System.Windows.Forms.TextBox()
        txt1099R = New System.Windows.Forms.TextBox()
        txtPATR = New System.Windows.Forms.TextBox()
        txt1099OID = New System.Windows.Forms.TextBox()
        txt1099MSA = New System.Windows.Forms.TextBox()
        txtMISC = New System.Windows.Forms.TextBox()
        txtLTC = New System.Windows.Forms.TextBox()
        txtINT = New System.Windows.Forms.TextBox()
        txt1099G = New System.Windows.Forms.TextBox()
        txtDIV = New System.Windows.Forms.TextBox()
        txt1099C = New System.Windows.Forms.TextBox()
        txt1099B = New System.Windows.Forms.TextBox()
        txt1099A = New System.Windows.Forms.TextBox()
        txt1098T = New System.Windows.Forms.TextBox()
        txt1098E = New System.Windows.Forms.TextBox()
        txt1098 = New System.Windows.Forms.TextBox()
        chkFinal = New System.Windows.Forms.TextBox()
        txtAmount = New System.Windows.Forms.TextBox()
        txtFedTax = New System.Windows.Forms.TextBox()
        txtForms = New System.Windows.Forms.TextBox()
        txtSSN = New System.Windows.Forms.TextBox()
        txtFedID = New System.Windows.Forms.TextBox()
        txtPhone = New System.Windows.Forms.TextBox()
        txtContact = New System.Windows.Forms.TextBox()
        txt_E_CSZ = New System.Windows.Forms.TextBox()
        txt_E_Address2 = New System.Windows.Forms.TextBox()
        txt_E_Address = New System.Windows.Forms.TextBox()
        txtPayer = New System.Windows.Forms.TextBox()
        Label61 = New System.Windows.Forms.Label()
        Label60 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        lblRecordUpdated = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label54 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        lblWarning = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        lblFormYear = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label62 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label56 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        CheckBox1 = New System.Windows.Forms.CheckBox()
        chkW2G = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        cmdSave.BackColor = System.Drawing.SystemColors.Control
        cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        cmdSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        cmdSave.Location = New System.Drawing.Point(632, 576)
        cmdSave.Name = "cmdSave"
        cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdSave.Size = New System.Drawing.Size(92, 25)
        cmdSave.TabIndex = 114
        cmdSave.TabStop = False
        cmdSave.Text = "Save"
        cmdSave.UseVisualStyleBackColor = False
        '
        'cmdCompPrint
        '
        cmdCompPrint.BackColor = System.Drawing.SystemColors.Control
        cmdCompPrint.Cursor = System.Windows.Forms.Cursors.Default
        cmdCompPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCompPrint.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCompPrint.Location = New System.Drawing.Point(534, 576)
        cmdCompPrint.Name = "cmdCompPrint"
        cmdCompPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCompPrint.Size = New System.Drawing.Size(92, 25)
        cmdCompPrint.TabIndex = 113
        cmdCompPrint.TabStop = False
        cmdCompPrint.Text = "Print"
        cmdCompPrint.UseVisualStyleBackColor = False
        '
        'txt5498QA
        '
        txt5498QA.AcceptsReturn = True
        txt5498QA.BackColor = System.Drawing.Color.White
        txt5498QA.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt5498QA.Cursor = System.Windows.Forms.Cursors.IBeam
        txt5498QA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt5498QA.ForeColor = System.Drawing.SystemColors.WindowText
        txt5498QA.Location = New System.Drawing.Point(648, 424)
        txt5498QA.MaxLength = 1
        txt5498QA.Name = "txt5498QA"
        txt5498QA.ReadOnly = True
        txt5498QA.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt5498QA.Size = New System.Drawing.Size(17, 13)
        txt5498QA.TabIndex = 45
        txt5498QA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099QA
        '
        txt1099QA.AcceptsReturn = True
        txt1099QA.BackColor = System.Drawing.Color.White
        txt1099QA.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099QA.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099QA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099QA.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099QA.Location = New System.Drawing.Point(264, 424)
        txt1099QA.MaxLength = 1
        txt1099QA.Name = "txt1099QA"
        txt1099QA.ReadOnly = True
        txt1099QA.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099QA.Size = New System.Drawing.Size(17, 13)
        txt1099QA.TabIndex = 37
        txt1099QA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099H
        '
        txt1099H.AcceptsReturn = True
        txt1099H.BackColor = System.Drawing.SystemColors.Window
        txt1099H.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099H.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099H.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099H.Location = New System.Drawing.Point(40, 504)
        txt1099H.MaxLength = 0
        txt1099H.Name = "txt1099H"
        txt1099H.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099H.Size = New System.Drawing.Size(17, 20)
        txt1099H.TabIndex = 108
        txt1099H.TabStop = False
        txt1099H.Visible = False
        '
        'Timer1
        '
        Timer1.Enabled = True
        Timer1.Interval = 300
        '
        'cboMethod
        '
        cboMethod.BackColor = System.Drawing.SystemColors.Window
        cboMethod.Cursor = System.Windows.Forms.Cursors.Default
        cboMethod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboMethod.ForeColor = System.Drawing.SystemColors.WindowText
        cboMethod.Location = New System.Drawing.Point(640, 457)
        cboMethod.Name = "cboMethod"
        cboMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        cboMethod.Size = New System.Drawing.Size(87, 23)
        cboMethod.TabIndex = 106
        '
        'txt1099K
        '
        txt1099K.AcceptsReturn = True
        txt1099K.BackColor = System.Drawing.Color.White
        txt1099K.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099K.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099K.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099K.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099K.Location = New System.Drawing.Point(696, 362)
        txt1099K.MaxLength = 1
        txt1099K.Name = "txt1099K"
        txt1099K.ReadOnly = True
        txt1099K.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099K.Size = New System.Drawing.Size(17, 13)
        txt1099K.TabIndex = 31
        txt1099K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1097BTC
        '
        txt1097BTC.AcceptsReturn = True
        txt1097BTC.BackColor = System.Drawing.Color.White
        txt1097BTC.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1097BTC.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1097BTC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1097BTC.ForeColor = System.Drawing.SystemColors.WindowText
        txt1097BTC.Location = New System.Drawing.Point(72, 362)
        txt1097BTC.MaxLength = 1
        txt1097BTC.Name = "txt1097BTC"
        txt1097BTC.ReadOnly = True
        txt1097BTC.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1097BTC.Size = New System.Drawing.Size(17, 13)
        txt1097BTC.TabIndex = 18
        txt1097BTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3921
        '
        txt3921.AcceptsReturn = True
        txt3921.BackColor = System.Drawing.Color.White
        txt3921.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt3921.Cursor = System.Windows.Forms.Cursors.IBeam
        txt3921.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt3921.ForeColor = System.Drawing.SystemColors.WindowText
        txt3921.Location = New System.Drawing.Point(456, 424)
        txt3921.MaxLength = 1
        txt3921.Name = "txt3921"
        txt3921.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt3921.Size = New System.Drawing.Size(17, 13)
        txt3921.TabIndex = 41
        txt3921.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt3922
        '
        txt3922.AcceptsReturn = True
        txt3922.BackColor = System.Drawing.Color.White
        txt3922.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt3922.Cursor = System.Windows.Forms.Cursors.IBeam
        txt3922.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt3922.ForeColor = System.Drawing.SystemColors.WindowText
        txt3922.Location = New System.Drawing.Point(504, 424)
        txt3922.MaxLength = 1
        txt3922.Name = "txt3922"
        txt3922.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt3922.Size = New System.Drawing.Size(17, 13)
        txt3922.TabIndex = 42
        txt3922.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1098C
        '
        txt1098C.AcceptsReturn = True
        txt1098C.BackColor = System.Drawing.Color.White
        txt1098C.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1098C.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1098C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1098C.ForeColor = System.Drawing.SystemColors.WindowText
        txt1098C.Location = New System.Drawing.Point(168, 362)
        txt1098C.MaxLength = 1
        txt1098C.Name = "txt1098C"
        txt1098C.ReadOnly = True
        txt1098C.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1098C.Size = New System.Drawing.Size(17, 13)
        txt1098C.TabIndex = 20
        txt1098C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5498ESA
        '
        txt5498ESA.AcceptsReturn = True
        txt5498ESA.BackColor = System.Drawing.Color.White
        txt5498ESA.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt5498ESA.Cursor = System.Windows.Forms.Cursors.IBeam
        txt5498ESA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt5498ESA.ForeColor = System.Drawing.SystemColors.WindowText
        txt5498ESA.Location = New System.Drawing.Point(600, 424)
        txt5498ESA.MaxLength = 1
        txt5498ESA.Name = "txt5498ESA"
        txt5498ESA.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt5498ESA.Size = New System.Drawing.Size(17, 13)
        txt5498ESA.TabIndex = 44
        txt5498ESA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1098Q
        '
        txt1098Q.AcceptsReturn = True
        txt1098Q.BackColor = System.Drawing.Color.White
        txt1098Q.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1098Q.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1098Q.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1098Q.ForeColor = System.Drawing.SystemColors.WindowText
        txt1098Q.Location = New System.Drawing.Point(264, 361)
        txt1098Q.MaxLength = 1
        txt1098Q.Name = "txt1098Q"
        txt1098Q.ReadOnly = True
        txt1098Q.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1098Q.Size = New System.Drawing.Size(17, 13)
        txt1098Q.TabIndex = 22
        txt1098Q.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099CAP
        '
        txt1099CAP.AcceptsReturn = True
        txt1099CAP.BackColor = System.Drawing.Color.White
        txt1099CAP.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099CAP.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099CAP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099CAP.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099CAP.Location = New System.Drawing.Point(504, 362)
        txt1099CAP.MaxLength = 1
        txt1099CAP.Name = "txt1099CAP"
        txt1099CAP.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099CAP.Size = New System.Drawing.Size(17, 13)
        txt1099CAP.TabIndex = 27
        txt1099CAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTax
        '
        txtTax.AcceptsReturn = True
        txtTax.BackColor = System.Drawing.Color.White
        txtTax.Cursor = System.Windows.Forms.Cursors.IBeam
        txtTax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTax.ForeColor = System.Drawing.SystemColors.WindowText
        txtTax.Location = New System.Drawing.Point(544, 88)
        txtTax.MaxLength = 0
        txtTax.Name = "txtTax"
        txtTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtTax.Size = New System.Drawing.Size(81, 20)
        txtTax.TabIndex = 96
        txtTax.TabStop = False
        txtTax.Visible = False
        '
        'txt1099Q
        '
        txt1099Q.AcceptsReturn = True
        txt1099Q.BackColor = System.Drawing.Color.White
        txt1099Q.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099Q.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099Q.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099Q.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099Q.Location = New System.Drawing.Point(217, 424)
        txt1099Q.MaxLength = 1
        txt1099Q.Name = "txt1099Q"
        txt1099Q.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099Q.Size = New System.Drawing.Size(17, 13)
        txt1099Q.TabIndex = 36
        txt1099Q.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPayer2
        '
        txtPayer2.AcceptsReturn = True
        txtPayer2.BackColor = System.Drawing.Color.White
        txtPayer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtPayer2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtPayer2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPayer2.ForeColor = System.Drawing.SystemColors.WindowText
        txtPayer2.Location = New System.Drawing.Point(32, 112)
        txtPayer2.MaxLength = 40
        txtPayer2.Name = "txtPayer2"
        txtPayer2.ReadOnly = True
        txtPayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtPayer2.Size = New System.Drawing.Size(360, 14)
        txtPayer2.TabIndex = 3
        '
        'txtEmail
        '
        txtEmail.AcceptsReturn = True
        txtEmail.BackColor = System.Drawing.Color.White
        txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        txtEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        txtEmail.Location = New System.Drawing.Point(16, 255)
        txtEmail.MaxLength = 40
        txtEmail.Name = "txtEmail"
        txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtEmail.Size = New System.Drawing.Size(234, 13)
        txtEmail.TabIndex = 9
        '
        'txtFax
        '
        txtFax.AcceptsReturn = True
        txtFax.BackColor = System.Drawing.Color.White
        txtFax.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFax.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFax.ForeColor = System.Drawing.SystemColors.WindowText
        txtFax.Location = New System.Drawing.Point(271, 255)
        txtFax.MaxLength = 15
        txtFax.Name = "txtFax"
        txtFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFax.Size = New System.Drawing.Size(137, 14)
        txtFax.TabIndex = 10
        '
        'txtCompFedID
        '
        txtCompFedID.AcceptsReturn = True
        txtCompFedID.BackColor = System.Drawing.Color.White
        txtCompFedID.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCompFedID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCompFedID.ForeColor = System.Drawing.SystemColors.WindowText
        txtCompFedID.Location = New System.Drawing.Point(488, 88)
        txtCompFedID.MaxLength = 0
        txtCompFedID.Name = "txtCompFedID"
        txtCompFedID.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCompFedID.Size = New System.Drawing.Size(49, 20)
        txtCompFedID.TabIndex = 90
        txtCompFedID.TabStop = False
        txtCompFedID.Visible = False
        '
        'txt5498MSA
        '
        txt5498MSA.AcceptsReturn = True
        txt5498MSA.BackColor = System.Drawing.Color.White
        txt5498MSA.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt5498MSA.Cursor = System.Windows.Forms.Cursors.IBeam
        txt5498MSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt5498MSA.ForeColor = System.Drawing.SystemColors.WindowText
        txt5498MSA.Location = New System.Drawing.Point(695, 424)
        txt5498MSA.MaxLength = 1
        txt5498MSA.Name = "txt5498MSA"
        txt5498MSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt5498MSA.Size = New System.Drawing.Size(17, 13)
        txt5498MSA.TabIndex = 46
        txt5498MSA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5498
        '
        txt5498.AcceptsReturn = True
        txt5498.BackColor = System.Drawing.Color.White
        txt5498.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt5498.Cursor = System.Windows.Forms.Cursors.IBeam
        txt5498.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt5498.ForeColor = System.Drawing.SystemColors.WindowText
        txt5498.Location = New System.Drawing.Point(552, 424)
        txt5498.MaxLength = 1
        txt5498.Name = "txt5498"
        txt5498.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt5498.Size = New System.Drawing.Size(17, 13)
        txt5498.TabIndex = 43
        txt5498.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099S
        '
        txt1099S.AcceptsReturn = True
        txt1099S.BackColor = System.Drawing.Color.White
        txt1099S.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099S.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099S.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099S.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099S.Location = New System.Drawing.Point(360, 424)
        txt1099S.MaxLength = 1
        txt1099S.Name = "txt1099S"
        txt1099S.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099S.Size = New System.Drawing.Size(17, 13)
        txt1099S.TabIndex = 39
        txt1099S.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099R
        '
        txt1099R.AcceptsReturn = True
        txt1099R.BackColor = System.Drawing.Color.White
        txt1099R.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099R.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099R.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099R.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099R.Location = New System.Drawing.Point(312, 424)
        txt1099R.MaxLength = 1
        txt1099R.Name = "txt1099R"
        txt1099R.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099R.Size = New System.Drawing.Size(17, 13)
        txt1099R.TabIndex = 38
        txt1099R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPATR
        '
        txtPATR.AcceptsReturn = True
        txtPATR.BackColor = System.Drawing.Color.White
        txtPATR.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtPATR.Cursor = System.Windows.Forms.Cursors.IBeam
        txtPATR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPATR.ForeColor = System.Drawing.SystemColors.WindowText
        txtPATR.Location = New System.Drawing.Point(169, 424)
        txtPATR.MaxLength = 1
        txtPATR.Name = "txtPATR"
        txtPATR.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtPATR.Size = New System.Drawing.Size(17, 13)
        txtPATR.TabIndex = 35
        txtPATR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099OID
        '
        txt1099OID.AcceptsReturn = True
        txt1099OID.BackColor = System.Drawing.Color.White
        txt1099OID.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099OID.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099OID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099OID.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099OID.Location = New System.Drawing.Point(121, 424)
        txt1099OID.MaxLength = 1
        txt1099OID.Name = "txt1099OID"
        txt1099OID.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099OID.Size = New System.Drawing.Size(17, 13)
        txt1099OID.TabIndex = 34
        txt1099OID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099MSA
        '
        txt1099MSA.AcceptsReturn = True
        txt1099MSA.BackColor = System.Drawing.Color.White
        txt1099MSA.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099MSA.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099MSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099MSA.ForeColor = System.Drawing.Color.Black
        txt1099MSA.Location = New System.Drawing.Point(408, 424)
        txt1099MSA.MaxLength = 1
        txt1099MSA.Name = "txt1099MSA"
        txt1099MSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099MSA.Size = New System.Drawing.Size(17, 13)
        txt1099MSA.TabIndex = 40
        txt1099MSA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMISC
        '
        txtMISC.AcceptsReturn = True
        txtMISC.BackColor = System.Drawing.Color.White
        txtMISC.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtMISC.Cursor = System.Windows.Forms.Cursors.IBeam
        txtMISC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMISC.ForeColor = System.Drawing.SystemColors.WindowText
        txtMISC.Location = New System.Drawing.Point(73, 424)
        txtMISC.MaxLength = 1
        txtMISC.Name = "txtMISC"
        txtMISC.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtMISC.Size = New System.Drawing.Size(17, 13)
        txtMISC.TabIndex = 33
        txtMISC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLTC
        '
        txtLTC.AcceptsReturn = True
        txtLTC.BackColor = System.Drawing.Color.White
        txtLTC.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtLTC.Cursor = System.Windows.Forms.Cursors.IBeam
        txtLTC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLTC.ForeColor = System.Drawing.SystemColors.WindowText
        txtLTC.Location = New System.Drawing.Point(25, 424)
        txtLTC.MaxLength = 1
        txtLTC.Name = "txtLTC"
        txtLTC.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtLTC.Size = New System.Drawing.Size(17, 13)
        txtLTC.TabIndex = 32
        txtLTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtINT
        '
        txtINT.AcceptsReturn = True
        txtINT.BackColor = System.Drawing.Color.White
        txtINT.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtINT.Cursor = System.Windows.Forms.Cursors.IBeam
        txtINT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtINT.ForeColor = System.Drawing.SystemColors.WindowText
        txtINT.Location = New System.Drawing.Point(648, 362)
        txtINT.MaxLength = 1
        txtINT.Name = "txtINT"
        txtINT.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtINT.Size = New System.Drawing.Size(17, 13)
        txtINT.TabIndex = 30
        txtINT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099G
        '
        txt1099G.AcceptsReturn = True
        txt1099G.BackColor = System.Drawing.Color.White
        txt1099G.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099G.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099G.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099G.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099G.Location = New System.Drawing.Point(600, 362)
        txt1099G.MaxLength = 1
        txt1099G.Name = "txt1099G"
        txt1099G.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099G.Size = New System.Drawing.Size(17, 13)
        txt1099G.TabIndex = 29
        txt1099G.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDIV
        '
        txtDIV.AcceptsReturn = True
        txtDIV.BackColor = System.Drawing.Color.White
        txtDIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtDIV.Cursor = System.Windows.Forms.Cursors.IBeam
        txtDIV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDIV.ForeColor = System.Drawing.SystemColors.WindowText
        txtDIV.Location = New System.Drawing.Point(552, 362)
        txtDIV.MaxLength = 1
        txtDIV.Name = "txtDIV"
        txtDIV.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtDIV.Size = New System.Drawing.Size(17, 13)
        txtDIV.TabIndex = 28
        txtDIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099C
        '
        txt1099C.AcceptsReturn = True
        txt1099C.BackColor = System.Drawing.Color.White
        txt1099C.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099C.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099C.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099C.Location = New System.Drawing.Point(456, 362)
        txt1099C.MaxLength = 1
        txt1099C.Name = "txt1099C"
        txt1099C.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099C.Size = New System.Drawing.Size(18, 13)
        txt1099C.TabIndex = 26
        txt1099C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099B
        '
        txt1099B.AcceptsReturn = True
        txt1099B.BackColor = System.Drawing.Color.White
        txt1099B.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099B.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099B.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099B.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099B.Location = New System.Drawing.Point(408, 362)
        txt1099B.MaxLength = 1
        txt1099B.Name = "txt1099B"
        txt1099B.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099B.Size = New System.Drawing.Size(17, 13)
        txt1099B.TabIndex = 25
        txt1099B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1099A
        '
        txt1099A.AcceptsReturn = True
        txt1099A.BackColor = System.Drawing.Color.White
        txt1099A.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1099A.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1099A.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1099A.ForeColor = System.Drawing.SystemColors.WindowText
        txt1099A.Location = New System.Drawing.Point(360, 362)
        txt1099A.MaxLength = 1
        txt1099A.Name = "txt1099A"
        txt1099A.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1099A.Size = New System.Drawing.Size(17, 13)
        txt1099A.TabIndex = 24
        txt1099A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1098T
        '
        txt1098T.AcceptsReturn = True
        txt1098T.BackColor = System.Drawing.Color.White
        txt1098T.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1098T.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1098T.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1098T.ForeColor = System.Drawing.SystemColors.WindowText
        txt1098T.Location = New System.Drawing.Point(312, 362)
        txt1098T.MaxLength = 1
        txt1098T.Name = "txt1098T"
        txt1098T.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1098T.Size = New System.Drawing.Size(17, 13)
        txt1098T.TabIndex = 23
        txt1098T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1098E
        '
        txt1098E.AcceptsReturn = True
        txt1098E.BackColor = System.Drawing.Color.White
        txt1098E.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1098E.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1098E.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1098E.ForeColor = System.Drawing.SystemColors.WindowText
        txt1098E.Location = New System.Drawing.Point(216, 362)
        txt1098E.MaxLength = 1
        txt1098E.Name = "txt1098E"
        txt1098E.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1098E.Size = New System.Drawing.Size(17, 13)
        txt1098E.TabIndex = 21
        txt1098E.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt1098
        '
        txt1098.AcceptsReturn = True
        txt1098.BackColor = System.Drawing.Color.White
        txt1098.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt1098.Cursor = System.Windows.Forms.Cursors.IBeam
        txt1098.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt1098.ForeColor = System.Drawing.SystemColors.WindowText
        txt1098.Location = New System.Drawing.Point(120, 362)
        txt1098.MaxLength = 1
        txt1098.Name = "txt1098"
        txt1098.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt1098.Size = New System.Drawing.Size(17, 13)
        txt1098.TabIndex = 19
        txt1098.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkFinal
        '
        chkFinal.AcceptsReturn = True
        chkFinal.BackColor = System.Drawing.SystemColors.Window
        chkFinal.BorderStyle = System.Windows.Forms.BorderStyle.None
        chkFinal.Cursor = System.Windows.Forms.Cursors.IBeam
        chkFinal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFinal.ForeColor = System.Drawing.SystemColors.WindowText
        chkFinal.Location = New System.Drawing.Point(660, 310)
        chkFinal.MaxLength = 1
        chkFinal.Name = "chkFinal"
        chkFinal.RightToLeft = System.Windows.Forms.RightToLeft.No
        chkFinal.Size = New System.Drawing.Size(17, 13)
        chkFinal.TabIndex = 16
        chkFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAmount
        '
        txtAmount.AcceptsReturn = True
        txtAmount.BackColor = System.Drawing.Color.White
        txtAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmount.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAmount.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmount.Location = New System.Drawing.Point(545, 287)
        txtAmount.MaxLength = 18
        txtAmount.Name = "txtAmount"
        txtAmount.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmount.Size = New System.Drawing.Size(160, 14)
        txtAmount.TabIndex = 15
        txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFedTax
        '
        txtFedTax.AcceptsReturn = True
        txtFedTax.BackColor = System.Drawing.Color.White
        txtFedTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFedTax.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFedTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFedTax.ForeColor = System.Drawing.SystemColors.WindowText
        txtFedTax.Location = New System.Drawing.Point(392, 287)
        txtFedTax.MaxLength = 18
        txtFedTax.Name = "txtFedTax"
        txtFedTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFedTax.Size = New System.Drawing.Size(131, 14)
        txtFedTax.TabIndex = 14
        txtFedTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtForms
        '
        txtForms.AcceptsReturn = True
        txtForms.BackColor = System.Drawing.Color.White
        txtForms.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtForms.Cursor = System.Windows.Forms.Cursors.IBeam
        txtForms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtForms.ForeColor = System.Drawing.SystemColors.WindowText
        txtForms.Location = New System.Drawing.Point(271, 287)
        txtForms.MaxLength = 0
        txtForms.Name = "txtForms"
        txtForms.ReadOnly = True
        txtForms.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtForms.Size = New System.Drawing.Size(81, 14)
        txtForms.TabIndex = 13
        txtForms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSSN
        '
        txtSSN.AcceptsReturn = True
        txtSSN.BackColor = System.Drawing.Color.White
        txtSSN.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtSSN.Cursor = System.Windows.Forms.Cursors.IBeam
        txtSSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSSN.ForeColor = System.Drawing.SystemColors.WindowText
        txtSSN.Location = New System.Drawing.Point(144, 287)
        txtSSN.MaxLength = 11
        txtSSN.Name = "txtSSN"
        txtSSN.ReadOnly = True
        txtSSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtSSN.Size = New System.Drawing.Size(81, 14)
        txtSSN.TabIndex = 12
        txtSSN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFedID
        '
        txtFedID.AcceptsReturn = True
        txtFedID.BackColor = System.Drawing.Color.White
        txtFedID.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFedID.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFedID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFedID.ForeColor = System.Drawing.SystemColors.WindowText
        txtFedID.Location = New System.Drawing.Point(24, 287)
        txtFedID.MaxLength = 11
        txtFedID.Name = "txtFedID"
        txtFedID.ReadOnly = True
        txtFedID.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFedID.Size = New System.Drawing.Size(89, 14)
        txtFedID.TabIndex = 11
        txtFedID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhone
        '
        txtPhone.AcceptsReturn = True
        txtPhone.BackColor = System.Drawing.Color.White
        txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        txtPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPhone.ForeColor = System.Drawing.SystemColors.WindowText
        txtPhone.Location = New System.Drawing.Point(271, 223)
        txtPhone.MaxLength = 15
        txtPhone.Name = "txtPhone"
        txtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtPhone.Size = New System.Drawing.Size(137, 14)
        txtPhone.TabIndex = 8
        '
        'txtContact
        '
        txtContact.AcceptsReturn = True
        txtContact.BackColor = System.Drawing.Color.White
        txtContact.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtContact.Cursor = System.Windows.Forms.Cursors.IBeam
        txtContact.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtContact.ForeColor = System.Drawing.SystemColors.WindowText
        txtContact.Location = New System.Drawing.Point(16, 223)
        txtContact.MaxLength = 40
        txtContact.Name = "txtContact"
        txtContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtContact.Size = New System.Drawing.Size(234, 13)
        txtContact.TabIndex = 7
        '
        'txt_E_CSZ
        '
        txt_E_CSZ.AcceptsReturn = True
        txt_E_CSZ.BackColor = System.Drawing.Color.White
        txt_E_CSZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt_E_CSZ.Cursor = System.Windows.Forms.Cursors.IBeam
        txt_E_CSZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_E_CSZ.ForeColor = System.Drawing.SystemColors.WindowText
        txt_E_CSZ.Location = New System.Drawing.Point(32, 189)
        txt_E_CSZ.MaxLength = 50
        txt_E_CSZ.Name = "txt_E_CSZ"
        txt_E_CSZ.ReadOnly = True
        txt_E_CSZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt_E_CSZ.Size = New System.Drawing.Size(360, 14)
        txt_E_CSZ.TabIndex = 6
        '
        'txt_E_Address2
        '
        txt_E_Address2.AcceptsReturn = True
        txt_E_Address2.BackColor = System.Drawing.Color.White
        txt_E_Address2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt_E_Address2.Cursor = System.Windows.Forms.Cursors.IBeam
        txt_E_Address2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_E_Address2.ForeColor = System.Drawing.SystemColors.WindowText
        txt_E_Address2.Location = New System.Drawing.Point(32, 159)
        txt_E_Address2.MaxLength = 40
        txt_E_Address2.Name = "txt_E_Address2"
        txt_E_Address2.ReadOnly = True
        txt_E_Address2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt_E_Address2.Size = New System.Drawing.Size(360, 14)
        txt_E_Address2.TabIndex = 5
        '
        'txt_E_Address
        '
        txt_E_Address.AcceptsReturn = True
        txt_E_Address.BackColor = System.Drawing.Color.White
        txt_E_Address.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt_E_Address.Cursor = System.Windows.Forms.Cursors.IBeam
        txt_E_Address.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_E_Address.ForeColor = System.Drawing.SystemColors.WindowText
        txt_E_Address.Location = New System.Drawing.Point(32, 143)
        txt_E_Address.MaxLength = 40
        txt_E_Address.Name = "txt_E_Address"
        txt_E_Address.ReadOnly = True
        txt_E_Address.RightToLeft = System.Windows.Forms.RightToLeft.No
        txt_E_Address.Size = New System.Drawing.Size(360, 14)
        txt_E_Address.TabIndex = 4
        '
        'txtPayer
        '
        txtPayer.AcceptsReturn = True
        txtPayer.BackColor = System.Drawing.Color.White
        txtPayer.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtPayer.Cursor = System.Windows.Forms.Cursors.IBeam
        txtPayer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPayer.ForeColor = System.Drawing.SystemColors.WindowText
        txtPayer.Location = New System.Drawing.Point(32, 96)
        txtPayer.MaxLength = 40
        txtPayer.Name = "txtPayer"
        txtPayer.ReadOnly = True
        txtPayer.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtPayer.Size = New System.Drawing.Size(360, 14)
        txtPayer.TabIndex = 2
        '
        'Label61
        '
        Label61.BackColor = System.Drawing.SystemColors.Control
        Label61.Cursor = System.Windows.Forms.Cursors.Default
        Label61.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label61.Location = New System.Drawing.Point(639, 388)
        Label61.Name = "Label61"
        Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label61.Size = New System.Drawing.Size(40, 23)
        Label61.TabIndex = 112
        Label61.Text = "5498--QA   2A "
        Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label60
        '
        Label60.BackColor = System.Drawing.SystemColors.Control
        Label60.Cursor = System.Windows.Forms.Cursors.Default
        Label60.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label60.Location = New System.Drawing.Point(254, 388)
        Label60.Name = "Label60"
        Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label60.Size = New System.Drawing.Size(40, 23)
        Label60.TabIndex = 111
        Label60.Text = " 1099--QA   1A "
        Label60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label26
        '
        Label26.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Label26.Cursor = System.Windows.Forms.Cursors.Default
        Label26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label26.Location = New System.Drawing.Point(393, 312)
        Label26.Name = "Label26"
        Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label26.Size = New System.Drawing.Size(254, 11)
        Label26.TabIndex = 70
        Label26.Text = "Form 1099-MISC with NEC in box 7, check  . . . . . . . . .  ."
        '
        'lblRecordUpdated
        '
        lblRecordUpdated.BackColor = System.Drawing.SystemColors.Control
        lblRecordUpdated.Cursor = System.Windows.Forms.Cursors.Default
        lblRecordUpdated.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRecordUpdated.ForeColor = System.Drawing.SystemColors.ControlText
        lblRecordUpdated.Location = New System.Drawing.Point(8, 456)
        lblRecordUpdated.Name = "lblRecordUpdated"
        lblRecordUpdated.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblRecordUpdated.Size = New System.Drawing.Size(281, 17)
        lblRecordUpdated.TabIndex = 107
        lblRecordUpdated.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label57
        '
        Label57.BackColor = System.Drawing.SystemColors.Control
        Label57.Cursor = System.Windows.Forms.Cursors.Default
        Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ForeColor = System.Drawing.Color.Blue
        Label57.Location = New System.Drawing.Point(509, 461)
        Label57.Name = "Label57"
        Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label57.Size = New System.Drawing.Size(129, 17)
        Label57.TabIndex = 105
        Label57.Text = "Filing Method: "
        Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Label6.BackColor = System.Drawing.SystemColors.Control
        Label6.Cursor = System.Windows.Forms.Cursors.Default
        Label6.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label6.Location = New System.Drawing.Point(492, 331)
        Label6.Name = "Label6"
        Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label6.Size = New System.Drawing.Size(44, 23)
        Label6.TabIndex = 97
        Label6.Text = "1099--CAP   73  "
        Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label54
        '
        Label54.BackColor = System.Drawing.SystemColors.Control
        Label54.Cursor = System.Windows.Forms.Cursors.Default
        Label54.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label54.Location = New System.Drawing.Point(452, 388)
        Label54.Name = "Label54"
        Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label54.Size = New System.Drawing.Size(25, 24)
        Label54.TabIndex = 102
        Label54.Text = "3921 25"
        Label54.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label53
        '
        Label53.BackColor = System.Drawing.SystemColors.Control
        Label53.Cursor = System.Windows.Forms.Cursors.Default
        Label53.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label53.Location = New System.Drawing.Point(501, 388)
        Label53.Name = "Label53"
        Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label53.Size = New System.Drawing.Size(25, 24)
        Label53.TabIndex = 101
        Label53.Text = "3922 26"
        Label53.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label52
        '
        Label52.BackColor = System.Drawing.SystemColors.Control
        Label52.Cursor = System.Windows.Forms.Cursors.Default
        Label52.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label52.Location = New System.Drawing.Point(587, 388)
        Label52.Name = "Label52"
        Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label52.Size = New System.Drawing.Size(43, 24)
        Label52.TabIndex = 99
        Label52.Text = "5498--ESA   72  "
        Label52.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWarning
        '
        lblWarning.BackColor = System.Drawing.Color.FromArgb(228, 240, 250)
        lblWarning.Cursor = System.Windows.Forms.Cursors.Default
        lblWarning.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblWarning.ForeColor = System.Drawing.SystemColors.ControlText
        lblWarning.Location = New System.Drawing.Point(480, 128)
        lblWarning.Name = "lblWarning"
        lblWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblWarning.Size = New System.Drawing.Size(233, 28)
        lblWarning.TabIndex = 95
        lblWarning.Text = "Please select the payer's proper tax form box to view its 1096 data."
        '
        'Label50
        '
        Label50.BackColor = System.Drawing.SystemColors.Control
        Label50.Cursor = System.Windows.Forms.Cursors.Default
        Label50.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Label50.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label50.Location = New System.Drawing.Point(640, 307)
        Label50.Name = "Label50"
        Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label50.Size = New System.Drawing.Size(17, 17)
        Label50.TabIndex = 94
        Label50.Text = "4"
        '
        'Label19
        '
        Label19.BackColor = System.Drawing.SystemColors.Control
        Label19.Cursor = System.Windows.Forms.Cursors.Default
        Label19.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label19.Location = New System.Drawing.Point(145, 273)
        Label19.Name = "Label19"
        Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label19.Size = New System.Drawing.Size(87, 11)
        Label19.TabIndex = 63
        Label19.Text = "Social security number"
        '
        'Label14
        '
        Label14.BackColor = System.Drawing.SystemColors.Control
        Label14.Cursor = System.Windows.Forms.Cursors.Default
        Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label14.Location = New System.Drawing.Point(131, 273)
        Label14.Name = "Label14"
        Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label14.Size = New System.Drawing.Size(16, 17)
        Label14.TabIndex = 58
        Label14.Text = "2"
        '
        'Label21
        '
        Label21.BackColor = System.Drawing.SystemColors.Control
        Label21.Cursor = System.Windows.Forms.Cursors.Default
        Label21.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label21.Location = New System.Drawing.Point(393, 273)
        Label21.Name = "Label21"
        Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label21.Size = New System.Drawing.Size(131, 11)
        Label21.TabIndex = 65
        Label21.Text = "Federal income tax withheld"
        '
        'Label22
        '
        Label22.BackColor = System.Drawing.SystemColors.Control
        Label22.Cursor = System.Windows.Forms.Cursors.Default
        Label22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label22.Location = New System.Drawing.Point(545, 273)
        Label22.Name = "Label22"
        Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label22.Size = New System.Drawing.Size(180, 11)
        Label22.TabIndex = 66
        Label22.Text = "Total amount reported with this Form 1096"
        '
        'Label20
        '
        Label20.BackColor = System.Drawing.SystemColors.Control
        Label20.Cursor = System.Windows.Forms.Cursors.Default
        Label20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label20.Location = New System.Drawing.Point(267, 273)
        Label20.Name = "Label20"
        Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label20.Size = New System.Drawing.Size(107, 11)
        Label20.TabIndex = 64
        Label20.Text = "Total numbers of forms"
        '
        'Label18
        '
        Label18.BackColor = System.Drawing.SystemColors.Control
        Label18.Cursor = System.Windows.Forms.Cursors.Default
        Label18.Font = New System.Drawing.Font("Arial Narrow", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label18.Location = New System.Drawing.Point(26, 274)
        Label18.Name = "Label18"
        Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label18.Size = New System.Drawing.Size(98, 11)
        Label18.TabIndex = 62
        Label18.Text = "Employer identification no."
        '
        'Label38
        '
        Label38.BackColor = System.Drawing.SystemColors.Control
        Label38.Cursor = System.Windows.Forms.Cursors.Default
        Label38.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label38.Location = New System.Drawing.Point(550, 388)
        Label38.Name = "Label38"
        Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label38.Size = New System.Drawing.Size(25, 24)
        Label38.TabIndex = 82
        Label38.Text = "5498 28"
        Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Label33.BackColor = System.Drawing.SystemColors.Control
        Label33.Cursor = System.Windows.Forms.Cursors.Default
        Label33.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label33.Location = New System.Drawing.Point(449, 331)
        Label33.Name = "Label33"
        Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label33.Size = New System.Drawing.Size(33, 23)
        Label33.TabIndex = 77
        Label33.Text = "1099--C 85"
        Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Label27.BackColor = System.Drawing.SystemColors.Control
        Label27.Cursor = System.Windows.Forms.Cursors.Default
        Label27.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label27.Location = New System.Drawing.Point(21, 332)
        Label27.Name = "Label27"
        Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label27.Size = New System.Drawing.Size(30, 24)
        Label27.TabIndex = 71
        Label27.Text = "W--2G 32 "
        Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Label25.BackColor = System.Drawing.SystemColors.Control
        Label25.Cursor = System.Windows.Forms.Cursors.Default
        Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label25.Location = New System.Drawing.Point(531, 289)
        Label25.Name = "Label25"
        Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label25.Size = New System.Drawing.Size(17, 14)
        Label25.TabIndex = 69
        Label25.Text = "$"
        '
        'Label24
        '
        Label24.BackColor = System.Drawing.SystemColors.Control
        Label24.Cursor = System.Windows.Forms.Cursors.Default
        Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label24.Location = New System.Drawing.Point(379, 289)
        Label24.Name = "Label24"
        Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label24.Size = New System.Drawing.Size(17, 14)
        Label24.TabIndex = 68
        Label24.Text = "$"
        '
        'Label9
        '
        Label9.BackColor = System.Drawing.SystemColors.Control
        Label9.Cursor = System.Windows.Forms.Cursors.Default
        Label9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label9.Location = New System.Drawing.Point(32, 177)
        Label9.Name = "Label9"
        Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label9.Size = New System.Drawing.Size(334, 11)
        Label9.TabIndex = 54
        Label9.Text = "City or town, province or state, country, and ZIP or foreign postal code"
        '
        'Label8
        '
        Label8.BackColor = System.Drawing.SystemColors.Control
        Label8.Cursor = System.Windows.Forms.Cursors.Default
        Label8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label8.Location = New System.Drawing.Point(32, 131)
        Label8.Name = "Label8"
        Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label8.Size = New System.Drawing.Size(296, 11)
        Label8.TabIndex = 53
        Label8.Text = "Street address (including room or suite number)"
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.SystemColors.Control
        Label5.Cursor = System.Windows.Forms.Cursors.Default
        Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label5.Location = New System.Drawing.Point(504, 197)
        Label5.Name = "Label5"
        Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label5.Size = New System.Drawing.Size(169, 25)
        Label5.TabIndex = 51
        Label5.Text = "For Official Use Only"
        '
        'lblFormYear
        '
        lblFormYear.BackColor = System.Drawing.SystemColors.Control
        lblFormYear.Cursor = System.Windows.Forms.Cursors.Default
        lblFormYear.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblFormYear.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        lblFormYear.Location = New System.Drawing.Point(612, 40)
        lblFormYear.Name = "lblFormYear"
        lblFormYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblFormYear.Size = New System.Drawing.Size(80, 28)
        lblFormYear.TabIndex = 50
        lblFormYear.Text = "2003"
        lblFormYear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.SystemColors.Control
        Label1.Cursor = System.Windows.Forms.Cursors.Default
        Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label1.Location = New System.Drawing.Point(24, 25)
        Label1.Name = "Label1"
        Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label1.Size = New System.Drawing.Size(45, 17)
        Label1.TabIndex = 1
        Label1.Text = "Form"
        '
        'Label67
        '
        Label67.BackColor = System.Drawing.SystemColors.Control
        Label67.Cursor = System.Windows.Forms.Cursors.Default
        Label67.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label67.Location = New System.Drawing.Point(65, 20)
        Label67.Name = "Label67"
        Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label67.Size = New System.Drawing.Size(67, 24)
        Label67.TabIndex = 47
        Label67.Text = "1096"
        Label67.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label62
        '
        Label62.BackColor = System.Drawing.SystemColors.Control
        Label62.Cursor = System.Windows.Forms.Cursors.Default
        Label62.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label62.Location = New System.Drawing.Point(24, 47)
        Label62.Name = "Label62"
        Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label62.Size = New System.Drawing.Size(123, 29)
        Label62.TabIndex = 48
        Label62.Text = "Department of the Treasury Internal Revenue Service"
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.SystemColors.Control
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label3.Location = New System.Drawing.Point(599, 13)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(105, 17)
        Label3.TabIndex = 0
        Label3.Text = "OMB No. 1545--0108"
        Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Label10.BackColor = System.Drawing.SystemColors.Control
        Label10.Cursor = System.Windows.Forms.Cursors.Default
        Label10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label10.Location = New System.Drawing.Point(16, 210)
        Label10.Name = "Label10"
        Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label10.Size = New System.Drawing.Size(167, 11)
        Label10.TabIndex = 55
        Label10.Text = "Name of person to contact"
        '
        'Label13
        '
        Label13.BackColor = System.Drawing.SystemColors.Control
        Label13.Cursor = System.Windows.Forms.Cursors.Default
        Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label13.Location = New System.Drawing.Point(11, 273)
        Label13.Name = "Label13"
        Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label13.Size = New System.Drawing.Size(16, 17)
        Label13.TabIndex = 57
        Label13.Text = "1"
        '
        'Label15
        '
        Label15.BackColor = System.Drawing.SystemColors.Control
        Label15.Cursor = System.Windows.Forms.Cursors.Default
        Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label15.Location = New System.Drawing.Point(251, 273)
        Label15.Name = "Label15"
        Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label15.Size = New System.Drawing.Size(16, 17)
        Label15.TabIndex = 59
        Label15.Text = "3"
        '
        'Label16
        '
        Label16.BackColor = System.Drawing.SystemColors.Control
        Label16.Cursor = System.Windows.Forms.Cursors.Default
        Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label16.Location = New System.Drawing.Point(379, 273)
        Label16.Name = "Label16"
        Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label16.Size = New System.Drawing.Size(16, 17)
        Label16.TabIndex = 60
        Label16.Text = "4"
        '
        'Label17
        '
        Label17.BackColor = System.Drawing.SystemColors.Control
        Label17.Cursor = System.Windows.Forms.Cursors.Default
        Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label17.Location = New System.Drawing.Point(532, 273)
        Label17.Name = "Label17"
        Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label17.Size = New System.Drawing.Size(13, 17)
        Label17.TabIndex = 61
        Label17.Text = "5"
        '
        'Label39
        '
        Label39.BackColor = System.Drawing.SystemColors.Control
        Label39.Cursor = System.Windows.Forms.Cursors.Default
        Label39.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label39.Location = New System.Drawing.Point(686, 388)
        Label39.Name = "Label39"
        Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label39.Size = New System.Drawing.Size(39, 23)
        Label39.TabIndex = 83
        Label39.Text = "5498--SA   27"
        Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Label31.BackColor = System.Drawing.SystemColors.Control
        Label31.Cursor = System.Windows.Forms.Cursors.Default
        Label31.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label31.Location = New System.Drawing.Point(353, 331)
        Label31.Name = "Label31"
        Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label31.Size = New System.Drawing.Size(33, 23)
        Label31.TabIndex = 75
        Label31.Text = "1099--A 80"
        Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Label32.BackColor = System.Drawing.SystemColors.Control
        Label32.Cursor = System.Windows.Forms.Cursors.Default
        Label32.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label32.Location = New System.Drawing.Point(401, 331)
        Label32.Name = "Label32"
        Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label32.Size = New System.Drawing.Size(33, 23)
        Label32.TabIndex = 76
        Label32.Text = "1099--B 79"
        Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label35
        '
        Label35.BackColor = System.Drawing.SystemColors.Control
        Label35.Cursor = System.Windows.Forms.Cursors.Default
        Label35.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label35.Location = New System.Drawing.Point(154, 388)
        Label35.Name = "Label35"
        Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label35.Size = New System.Drawing.Size(46, 23)
        Label35.TabIndex = 79
        Label35.Text = "1099--PATR 97 "
        Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Label36.BackColor = System.Drawing.SystemColors.Control
        Label36.Cursor = System.Windows.Forms.Cursors.Default
        Label36.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label36.Location = New System.Drawing.Point(303, 388)
        Label36.Name = "Label36"
        Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label36.Size = New System.Drawing.Size(36, 24)
        Label36.TabIndex = 80
        Label36.Text = "1099--R 98"
        Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Label29.BackColor = System.Drawing.SystemColors.Control
        Label29.Cursor = System.Windows.Forms.Cursors.Default
        Label29.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label29.Location = New System.Drawing.Point(209, 332)
        Label29.Name = "Label29"
        Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label29.Size = New System.Drawing.Size(33, 24)
        Label29.TabIndex = 73
        Label29.Text = "1098--E 84"
        Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label37
        '
        Label37.BackColor = System.Drawing.SystemColors.Control
        Label37.Cursor = System.Windows.Forms.Cursors.Default
        Label37.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label37.Location = New System.Drawing.Point(352, 388)
        Label37.Name = "Label37"
        Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label37.Size = New System.Drawing.Size(34, 24)
        Label37.TabIndex = 81
        Label37.Text = "1099--S 75"
        Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Label2.BackColor = System.Drawing.SystemColors.Control
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label2.Location = New System.Drawing.Point(156, 20)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(417, 49)
        Label2.TabIndex = 49
        Label2.Text = "Annual Summary and Transmittal of U.S. Information Returns"
        Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label44
        '
        Label44.BackColor = System.Drawing.SystemColors.Control
        Label44.Cursor = System.Windows.Forms.Cursors.Default
        Label44.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label44.Location = New System.Drawing.Point(398, 388)
        Label44.Name = "Label44"
        Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label44.Size = New System.Drawing.Size(39, 24)
        Label44.TabIndex = 88
        Label44.Text = "1099--SA    94"
        Label44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label34
        '
        Label34.BackColor = System.Drawing.SystemColors.Control
        Label34.Cursor = System.Windows.Forms.Cursors.Default
        Label34.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label34.Location = New System.Drawing.Point(543, 331)
        Label34.Name = "Label34"
        Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label34.Size = New System.Drawing.Size(40, 23)
        Label34.TabIndex = 78
        Label34.Text = "1099--DIV  91  "
        Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Label40.BackColor = System.Drawing.SystemColors.Control
        Label40.Cursor = System.Windows.Forms.Cursors.Default
        Label40.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label40.Location = New System.Drawing.Point(595, 331)
        Label40.Name = "Label40"
        Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label40.Size = New System.Drawing.Size(33, 23)
        Label40.TabIndex = 84
        Label40.Text = "1099--G 86 "
        Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label41
        '
        Label41.BackColor = System.Drawing.SystemColors.Control
        Label41.Cursor = System.Windows.Forms.Cursors.Default
        Label41.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label41.Location = New System.Drawing.Point(639, 332)
        Label41.Name = "Label41"
        Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label41.Size = New System.Drawing.Size(40, 24)
        Label41.TabIndex = 85
        Label41.Text = "1099--INT  92"
        Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label45
        '
        Label45.BackColor = System.Drawing.SystemColors.Control
        Label45.Cursor = System.Windows.Forms.Cursors.Default
        Label45.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label45.Location = New System.Drawing.Point(108, 388)
        Label45.Name = "Label45"
        Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label45.Size = New System.Drawing.Size(44, 23)
        Label45.TabIndex = 89
        Label45.Text = "1099--OID 96"
        Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Label12.BackColor = System.Drawing.SystemColors.Control
        Label12.Cursor = System.Windows.Forms.Cursors.Default
        Label12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label12.Location = New System.Drawing.Point(271, 242)
        Label12.Name = "Label12"
        Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label12.Size = New System.Drawing.Size(137, 11)
        Label12.TabIndex = 91
        Label12.Text = "Fax number"
        '
        'Label46
        '
        Label46.BackColor = System.Drawing.SystemColors.Control
        Label46.Cursor = System.Windows.Forms.Cursors.Default
        Label46.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label46.Location = New System.Drawing.Point(16, 242)
        Label46.Name = "Label46"
        Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label46.Size = New System.Drawing.Size(186, 11)
        Label46.TabIndex = 92
        Label46.Text = "E-mail address"
        '
        'Label7
        '
        Label7.BackColor = System.Drawing.SystemColors.Control
        Label7.Cursor = System.Windows.Forms.Cursors.Default
        Label7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label7.Location = New System.Drawing.Point(32, 84)
        Label7.Name = "Label7"
        Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label7.Size = New System.Drawing.Size(217, 10)
        Label7.TabIndex = 52
        Label7.Text = "FILER'S name"
        '
        'Label47
        '
        Label47.BackColor = System.Drawing.SystemColors.Control
        Label47.Cursor = System.Windows.Forms.Cursors.Default
        Label47.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label47.Location = New System.Drawing.Point(206, 388)
        Label47.Name = "Label47"
        Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label47.Size = New System.Drawing.Size(40, 23)
        Label47.TabIndex = 93
        Label47.Text = " 1099--Q   31"
        Label47.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Label23.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Label23.Cursor = System.Windows.Forms.Cursors.Default
        Label23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label23.Location = New System.Drawing.Point(25, 312)
        Label23.Name = "Label23"
        Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label23.Size = New System.Drawing.Size(347, 11)
        Label23.TabIndex = 67
        Label23.Text = "  Enter an ""X"" in only one box below to indicate the type of form being filed."
        '
        'Label11
        '
        Label11.BackColor = System.Drawing.Color.FromArgb(228, 240, 250)
        Label11.Cursor = System.Windows.Forms.Cursors.Default
        Label11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label11.Location = New System.Drawing.Point(271, 210)
        Label11.Name = "Label11"
        Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label11.Size = New System.Drawing.Size(120, 11)
        Label11.TabIndex = 56
        Label11.Text = "Telephone number"
        '
        'Label55
        '
        Label55.BackColor = System.Drawing.SystemColors.Control
        Label55.Cursor = System.Windows.Forms.Cursors.Default
        Label55.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label55.Location = New System.Drawing.Point(59, 332)
        Label55.Name = "Label55"
        Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label55.Size = New System.Drawing.Size(45, 24)
        Label55.TabIndex = 103
        Label55.Text = "1097--BTC  50 "
        Label55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label56
        '
        Label56.BackColor = System.Drawing.SystemColors.Control
        Label56.Cursor = System.Windows.Forms.Cursors.Default
        Label56.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label56.Location = New System.Drawing.Point(691, 332)
        Label56.Name = "Label56"
        Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label56.Size = New System.Drawing.Size(33, 23)
        Label56.TabIndex = 104
        Label56.Text = "1099--K   10    "
        Label56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Label28.BackColor = System.Drawing.SystemColors.Control
        Label28.Cursor = System.Windows.Forms.Cursors.Default
        Label28.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label28.Location = New System.Drawing.Point(116, 332)
        Label28.Name = "Label28"
        Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label28.Size = New System.Drawing.Size(25, 24)
        Label28.TabIndex = 72
        Label28.Text = "1098 81"
        Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Label4.BackColor = System.Drawing.SystemColors.Control
        Label4.Cursor = System.Windows.Forms.Cursors.Default
        Label4.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label4.Location = New System.Drawing.Point(159, 332)
        Label4.Name = "Label4"
        Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label4.Size = New System.Drawing.Size(40, 24)
        Label4.TabIndex = 100
        Label4.Text = "1098--C   78"
        Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label42
        '
        Label42.BackColor = System.Drawing.SystemColors.Control
        Label42.Cursor = System.Windows.Forms.Cursors.Default
        Label42.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label42.Location = New System.Drawing.Point(14, 388)
        Label42.Name = "Label42"
        Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label42.Size = New System.Drawing.Size(41, 23)
        Label42.TabIndex = 86
        Label42.Text = "1099--LTC  93 "
        Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label43
        '
        Label43.BackColor = System.Drawing.SystemColors.Control
        Label43.Cursor = System.Windows.Forms.Cursors.Default
        Label43.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label43.Location = New System.Drawing.Point(57, 388)
        Label43.Name = "Label43"
        Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label43.Size = New System.Drawing.Size(47, 23)
        Label43.TabIndex = 87
        Label43.Text = "1099--MISC  95 "
        Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Label30.BackColor = System.Drawing.SystemColors.Control
        Label30.Cursor = System.Windows.Forms.Cursors.Default
        Label30.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label30.Location = New System.Drawing.Point(305, 331)
        Label30.Name = "Label30"
        Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label30.Size = New System.Drawing.Size(33, 23)
        Label30.TabIndex = 74
        Label30.Text = "1098--T 83"
        Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label51
        '
        Label51.BackColor = System.Drawing.SystemColors.Control
        Label51.Cursor = System.Windows.Forms.Cursors.Default
        Label51.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label51.Location = New System.Drawing.Point(255, 331)
        Label51.Name = "Label51"
        Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label51.Size = New System.Drawing.Size(37, 23)
        Label51.TabIndex = 98
        Label51.Text = "1098--Q 74"
        Label51.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label59
        '
        Label59.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Label59.Cursor = System.Windows.Forms.Cursors.Default
        Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label59.Location = New System.Drawing.Point(379, 310)
        Label59.Name = "Label59"
        Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label59.Size = New System.Drawing.Size(13, 17)
        Label59.TabIndex = 110
        Label59.Text = "7"
        '
        'Label58
        '
        Label58.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Label58.Cursor = System.Windows.Forms.Cursors.Default
        Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Label58.Location = New System.Drawing.Point(11, 310)
        Label58.Name = "Label58"
        Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label58.Size = New System.Drawing.Size(13, 17)
        Label58.TabIndex = 109
        Label58.Text = "6"
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Location = New System.Drawing.Point(193, 505)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(15, 14)
        CheckBox1.TabIndex = 116
        CheckBox1.UseVisualStyleBackColor = True
        '
        'chkW2G
        '
        chkW2G.AutoSize = True
        chkW2G.Location = New System.Drawing.Point(27, 361)
        chkW2G.Name = "chkW2G"
        chkW2G.Size = New System.Drawing.Size(15, 14)
        chkW2G.TabIndex = 117
        chkW2G.UseVisualStyleBackColor = True
        '
        'IrsForm1096
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        ClientSize = New System.Drawing.Size(735, 605)
        Me.Controls.Add(chkW2G)
        Me.Controls.Add(CheckBox1)
        Me.Controls.Add(cmdSave)
        Me.Controls.Add(cmdCompPrint)
        Me.Controls.Add(txt5498QA)
        Me.Controls.Add(txt1099QA)
        Me.Controls.Add(txt1099H)
        Me.Controls.Add(cboMethod)
        Me.Controls.Add(txt1099K)
        Me.Controls.Add(txt1097BTC)
        Me.Controls.Add(txt3921)
        Me.Controls.Add(txt3922)
        Me.Controls.Add(txt1098C)
        Me.Controls.Add(txt5498ESA)
        Me.Controls.Add(txt1098Q)
        Me.Controls.Add(txt1099CAP)
        Me.Controls.Add(txtTax)
        Me.Controls.Add(txt1099Q)
        Me.Controls.Add(txtPayer2)
        Me.Controls.Add(txtEmail)
        Me.Controls.Add(txtFax)
        Me.Controls.Add(txtCompFedID)
        Me.Controls.Add(txt5498MSA)
        Me.Controls.Add(txt5498)
        Me.Controls.Add(txt1099S)
        Me.Controls.Add(txt1099R)
        Me.Controls.Add(txtPATR)
        Me.Controls.Add(txt1099OID)
        Me.Controls.Add(txt1099MSA)
        Me.Controls.Add(txtMISC)
        Me.Controls.Add(txtLTC)
        Me.Controls.Add(txtINT)
        Me.Controls.Add(txt1099G)
        Me.Controls.Add(txtDIV)
        Me.Controls.Add(txt1099C)
        Me.Controls.Add(txt1099B)
        Me.Controls.Add(txt1099A)
        Me.Controls.Add(txt1098T)
        Me.Controls.Add(txt1098E)
        Me.Controls.Add(txt1098)
        Me.Controls.Add(chkFinal)
        Me.Controls.Add(txtAmount)
        Me.Controls.Add(txtFedTax)
        Me.Controls.Add(txtForms)
        Me.Controls.Add(txtSSN)
        Me.Controls.Add(txtFedID)
        Me.Controls.Add(txtPhone)
        Me.Controls.Add(txtContact)
        Me.Controls.Add(txt_E_CSZ)
        Me.Controls.Add(txt_E_Address2)
        Me.Controls.Add(txt_E_Address)
        Me.Controls.Add(txtPayer)
        Me.Controls.Add(Label61)
        Me.Controls.Add(Label60)
        Me.Controls.Add(Label26)
        Me.Controls.Add(lblRecordUpdated)
        Me.Controls.Add(Label57)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label54)
        Me.Controls.Add(Label53)
        Me.Controls.Add(Label52)
        Me.Controls.Add(lblWarning)
        Me.Controls.Add(Label50)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label38)
        Me.Controls.Add(Label33)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label5)
        Me.Controls.Add(lblFormYear)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label67)
        Me.Controls.Add(Label62)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Label39)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label32)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Label29)
        Me.Controls.Add(Label37)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label44)
        Me.Controls.Add(Label34)
        Me.Controls.Add(Label40)
        Me.Controls.Add(Label41)
        Me.Controls.Add(Label45)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label46)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label47)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label55)
        Me.Controls.Add(Label56)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label42)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Label30)
        Me.Controls.Add(Label51)
        Me.Controls.Add(Label59)
        Me.Controls.Add(Label58)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Location = New System.Drawing.Point(3, 25)
        MaximizeBox = False
        MinimizeBox = False
        Me.Name = "IrsForm1096"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Text = "Tax Form 1096"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
