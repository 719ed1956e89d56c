Partial Class DataList
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataList))
        Me.Cachedpayerlist1 = New LanraNix.TaxSoftware.View.Cachedpayerlist()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.splitcontainerMain = New System.Windows.Forms.SplitContainer()
        Me.txtCompList = New System.Windows.Forms.TextBox()
        Me.gbxRecipients = New System.Windows.Forms.GroupBox()
        Me.cbGetEfile = New System.Windows.Forms.ComboBox()
        Me.lbFilingMethod = New System.Windows.Forms.Label()
        Me.pnlRecipientSearch = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.pnlCount1 = New System.Windows.Forms.Label()
        Me.dgvRecipFormsNotReadyForFiling = New System.Windows.Forms.DataGridView()
        Me.RecipientId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRecipFrmNotReadyTIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRecipFrmNotReadyFname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRecipFrmNotReadyLname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRecipFrmNotReadyCname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecipId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlCount2 = New System.Windows.Forms.Label()
        Me.lblEmployees = New System.Windows.Forms.Label()
        Me.dgvRecipFormsReadyForFiling = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecipientTIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecipientFirstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecipientLastName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RecipientCompanyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClientId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabIrsForm1099misc = New System.Windows.Forms.TabPage()
        Me.IrsForm1095BUC1 = New LanraNix.TaxSoftware.View.IrsForm1095BUC()
        Me.IrsForm1095CUC1 = New LanraNix.TaxSoftware.View.IrsForm1095CUC()
        Me.IrsFormW3cUC1 = New LanraNix.TaxSoftware.View.IrsFormW3cUC()
        Me.IrsForm1094Bvb1 = New LanraNix.TaxSoftware.View.IrsForm1094Bvb()
        Me.IrsFormW2CUC1 = New LanraNix.TaxSoftware.View.IrsFormW2CUC()
        Me.IrsForm1098EUC1 = New LanraNix.TaxSoftware.View.IrsForm1098EUC()
        Me.IrsForm3922UC1 = New LanraNix.TaxSoftware.View.IrsForm3922UC()
        Me.IrsForm5498SaUC1 = New LanraNix.TaxSoftware.View.IrsForm5498SaUC()
        Me.IrsForm5498UC1 = New LanraNix.TaxSoftware.View.IrsForm5498UC()
        Me.IrsForm3921UC1 = New LanraNix.TaxSoftware.View.IrsForm3921UC()
        Me.IrsFormW2gUC1 = New LanraNix.TaxSoftware.View.IrsFormW2gUC()
        Me.IrsForm1099SaUC1 = New LanraNix.TaxSoftware.View.IrsForm1099SaUC()
        Me.IrsForm1099QUC1 = New LanraNix.TaxSoftware.View.IrsForm1099QUC()
        Me.IrsForm1099PATRUC1 = New LanraNix.TaxSoftware.View.IrsForm1099PATRUC()
        Me.IrsForm1099oidUC1 = New LanraNix.TaxSoftware.View.IrsForm1099oidUC()
        Me.IrsForm1099LtcUC1 = New LanraNix.TaxSoftware.View.IrsForm1099LtcUC()
        Me.IrsForm1099GUC1 = New LanraNix.TaxSoftware.View.IrsForm1099GUC()
        Me.IrsForm1099CAPUC1 = New LanraNix.TaxSoftware.View.IrsForm1099CAPUC()
        Me.IrsForm5498ESAUC1 = New LanraNix.TaxSoftware.View.IrsForm5498ESAUC()
        Me.IrsForm1099AUC1 = New LanraNix.TaxSoftware.View.IrsForm1099AUC()
        Me.IrsForm1098TUC1 = New LanraNix.TaxSoftware.View.IrsForm1098TUC()
        Me.IrsForm1099intUC1 = New LanraNix.TaxSoftware.View.IrsForm1099intUC()
        Me.IrsForm1098UC1 = New LanraNix.TaxSoftware.View.IrsForm1098UC()
        Me.ucIrsFormw2 = New LanraNix.TaxSoftware.View.IrsFormw2UC()
        Me.ucIrsForm1099misc = New LanraNix.TaxSoftware.View.IrsForm1099miscUC()
        Me.ucIrsFormw3 = New LanraNix.TaxSoftware.View.IrsFormw3UC()
        Me.IrsForm1099RUC1 = New LanraNix.TaxSoftware.View.IrsForm1099RUC()
        Me.IrsForm1096UC1 = New LanraNix.TaxSoftware.View.IrsForm1096UC()
        Me.IrsForm1099SUC1 = New LanraNix.TaxSoftware.View.IrsForm1099SUC()
        Me.IrsForm1099divUC1 = New LanraNix.TaxSoftware.View.IrsForm1099divUC()
        Me.IrsForm1099BUC1 = New LanraNix.TaxSoftware.View.IrsForm1099BUC()
        Me.IrsForm1099CUC1 = New LanraNix.TaxSoftware.View.IrsForm1099CUC()
        Me.IrsForm1094CUC1 = New LanraNix.TaxSoftware.View.IrsForm1094CUC()
        Me.btnResizeDisplaySections = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdCompPrint = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.TaxIdAndEntityName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.splitcontainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitcontainerMain.Panel1.SuspendLayout()
        Me.splitcontainerMain.Panel2.SuspendLayout()
        Me.splitcontainerMain.SuspendLayout()
        Me.gbxRecipients.SuspendLayout()
        Me.pnlRecipientSearch.SuspendLayout()
        CType(Me.dgvRecipFormsNotReadyForFiling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRecipFormsReadyForFiling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tabIrsForm1099misc.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.splitcontainerMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 601)
        Me.Panel1.TabIndex = 0
        '
        'splitcontainerMain
        '
        Me.splitcontainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splitcontainerMain.IsSplitterFixed = True
        Me.splitcontainerMain.Location = New System.Drawing.Point(2, -1)
        Me.splitcontainerMain.Name = "splitcontainerMain"
        '
        'splitcontainerMain.Panel1
        '
        Me.splitcontainerMain.Panel1.Controls.Add(Me.txtCompList)
        Me.splitcontainerMain.Panel1.Controls.Add(Me.gbxRecipients)
        Me.splitcontainerMain.Panel1.Controls.Add(Me.cboCompany)
        Me.splitcontainerMain.Panel1.Controls.Add(Me.lblCompany)
        Me.splitcontainerMain.Panel1MinSize = 285
        '
        'splitcontainerMain.Panel2
        '
        Me.splitcontainerMain.Panel2.Controls.Add(Me.TabControl1)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.btnResizeDisplaySections)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.btnSave)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.CmdCancel)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.cmdDelete)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.cmdCompPrint)
        Me.splitcontainerMain.Panel2.Controls.Add(Me.cmdNew)
        Me.splitcontainerMain.Size = New System.Drawing.Size(1180, 603)
        Me.splitcontainerMain.SplitterDistance = 285
        Me.splitcontainerMain.TabIndex = 2
        '
        'txtCompList
        '
        Me.txtCompList.AcceptsReturn = True
        Me.txtCompList.BackColor = System.Drawing.Color.White
        Me.txtCompList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompList.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCompList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompList.Location = New System.Drawing.Point(7, 23)
        Me.txtCompList.MaxLength = 0
        Me.txtCompList.Name = "txtCompList"
        Me.txtCompList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompList.Size = New System.Drawing.Size(247, 14)
        Me.txtCompList.TabIndex = 46
        '
        'gbxRecipients
        '
        Me.gbxRecipients.Controls.Add(Me.cbGetEfile)
        Me.gbxRecipients.Controls.Add(Me.lbFilingMethod)
        Me.gbxRecipients.Controls.Add(Me.pnlRecipientSearch)
        Me.gbxRecipients.Controls.Add(Me.pnlCount1)
        Me.gbxRecipients.Controls.Add(Me.dgvRecipFormsNotReadyForFiling)
        Me.gbxRecipients.Controls.Add(Me.pnlCount2)
        Me.gbxRecipients.Controls.Add(Me.lblEmployees)
        Me.gbxRecipients.Controls.Add(Me.dgvRecipFormsReadyForFiling)
        Me.gbxRecipients.Controls.Add(Me.Label1)
        Me.gbxRecipients.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbxRecipients.ForeColor = System.Drawing.Color.Black
        Me.gbxRecipients.Location = New System.Drawing.Point(3, 47)
        Me.gbxRecipients.Name = "gbxRecipients"
        Me.gbxRecipients.Size = New System.Drawing.Size(280, 540)
        Me.gbxRecipients.TabIndex = 45
        Me.gbxRecipients.TabStop = False
        Me.gbxRecipients.Text = "Recipients/Payees"
        '
        'cbGetEfile
        '
        Me.cbGetEfile.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cbGetEfile.FormattingEnabled = True
        Me.cbGetEfile.Items.AddRange(New Object() {"", "Paper", "E-File", "All"})
        Me.cbGetEfile.Location = New System.Drawing.Point(93, 517)
        Me.cbGetEfile.Name = "cbGetEfile"
        Me.cbGetEfile.Size = New System.Drawing.Size(86, 22)
        Me.cbGetEfile.TabIndex = 280
        Me.cbGetEfile.Visible = False
        '
        'lbFilingMethod
        '
        Me.lbFilingMethod.BackColor = System.Drawing.Color.Transparent
        Me.lbFilingMethod.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbFilingMethod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFilingMethod.ForeColor = System.Drawing.Color.Blue
        Me.lbFilingMethod.Location = New System.Drawing.Point(3, 520)
        Me.lbFilingMethod.Name = "lbFilingMethod"
        Me.lbFilingMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbFilingMethod.Size = New System.Drawing.Size(85, 18)
        Me.lbFilingMethod.TabIndex = 279
        Me.lbFilingMethod.Text = "Filing Method:"
        Me.lbFilingMethod.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbFilingMethod.Visible = False
        '
        'pnlRecipientSearch
        '
        Me.pnlRecipientSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRecipientSearch.Controls.Add(Me.Label2)
        Me.pnlRecipientSearch.Controls.Add(Me.txtSearch)
        Me.pnlRecipientSearch.Controls.Add(Me.cmdSearch)
        Me.pnlRecipientSearch.Location = New System.Drawing.Point(5, 15)
        Me.pnlRecipientSearch.Name = "pnlRecipientSearch"
        Me.pnlRecipientSearch.Size = New System.Drawing.Size(271, 33)
        Me.pnlRecipientSearch.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Search:"
        '
        'txtSearch
        '
        Me.txtSearch.AcceptsReturn = True
        Me.txtSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(55, 4)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSearch.MaxLength = 40
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSearch.Size = New System.Drawing.Size(177, 21)
        Me.txtSearch.TabIndex = 21
        Me.txtSearch.TabStop = False
        '
        'cmdSearch
        '
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.BackColor = System.Drawing.Color.Transparent
        Me.cmdSearch.BackgroundImage = CType(resources.GetObject("cmdSearch.BackgroundImage"), System.Drawing.Image)
        Me.cmdSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Transparent
        Me.cmdSearch.Image = My.Resources.Resources.SearchMagnifyingGlassIcon
        Me.cmdSearch.Location = New System.Drawing.Point(236, 2)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(33, 29)
        Me.cmdSearch.TabIndex = 34
        Me.cmdSearch.TabStop = False
        Me.cmdSearch.UseVisualStyleBackColor = False
        Me.cmdSearch.Visible = False
        '
        'pnlCount1
        '
        Me.pnlCount1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCount1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pnlCount1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlCount1.Location = New System.Drawing.Point(3, 252)
        Me.pnlCount1.Name = "pnlCount1"
        Me.pnlCount1.Size = New System.Drawing.Size(271, 18)
        Me.pnlCount1.TabIndex = 35
        Me.pnlCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvRecipFormsNotReadyForFiling
        '
        Me.dgvRecipFormsNotReadyForFiling.AllowUserToAddRows = False
        Me.dgvRecipFormsNotReadyForFiling.AllowUserToDeleteRows = False
        Me.dgvRecipFormsNotReadyForFiling.AllowUserToOrderColumns = True
        Me.dgvRecipFormsNotReadyForFiling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecipFormsNotReadyForFiling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RecipientId, Me.colRecipFrmNotReadyTIN, Me.colRecipFrmNotReadyFname, Me.colRecipFrmNotReadyLname, Me.colRecipFrmNotReadyCname, Me.RecipId})
        Me.dgvRecipFormsNotReadyForFiling.Location = New System.Drawing.Point(3, 63)
        Me.dgvRecipFormsNotReadyForFiling.MultiSelect = False
        Me.dgvRecipFormsNotReadyForFiling.Name = "dgvRecipFormsNotReadyForFiling"
        Me.dgvRecipFormsNotReadyForFiling.ReadOnly = True
        Me.dgvRecipFormsNotReadyForFiling.RowHeadersVisible = False
        Me.dgvRecipFormsNotReadyForFiling.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRecipFormsNotReadyForFiling.Size = New System.Drawing.Size(271, 185)
        Me.dgvRecipFormsNotReadyForFiling.TabIndex = 37
        Me.dgvRecipFormsNotReadyForFiling.TabStop = False
        '
        'RecipientId
        '
        Me.RecipientId.DataPropertyName = "Id"
        Me.RecipientId.HeaderText = "Id"
        Me.RecipientId.Name = "RecipientId"
        Me.RecipientId.ReadOnly = True
        Me.RecipientId.Visible = False
        '
        'colRecipFrmNotReadyTIN
        '
        Me.colRecipFrmNotReadyTIN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRecipFrmNotReadyTIN.DataPropertyName = "RecipientTIN"
        Me.colRecipFrmNotReadyTIN.HeaderText = "TIN"
        Me.colRecipFrmNotReadyTIN.MinimumWidth = 70
        Me.colRecipFrmNotReadyTIN.Name = "colRecipFrmNotReadyTIN"
        Me.colRecipFrmNotReadyTIN.ReadOnly = True
        Me.colRecipFrmNotReadyTIN.Width = 70
        '
        'colRecipFrmNotReadyFname
        '
        Me.colRecipFrmNotReadyFname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRecipFrmNotReadyFname.DataPropertyName = "RecipientFirstName"
        Me.colRecipFrmNotReadyFname.HeaderText = "First Name"
        Me.colRecipFrmNotReadyFname.MinimumWidth = 93
        Me.colRecipFrmNotReadyFname.Name = "colRecipFrmNotReadyFname"
        Me.colRecipFrmNotReadyFname.ReadOnly = True
        Me.colRecipFrmNotReadyFname.Width = 93
        '
        'colRecipFrmNotReadyLname
        '
        Me.colRecipFrmNotReadyLname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRecipFrmNotReadyLname.DataPropertyName = "RecipientLastName"
        Me.colRecipFrmNotReadyLname.HeaderText = "Last Name"
        Me.colRecipFrmNotReadyLname.MinimumWidth = 93
        Me.colRecipFrmNotReadyLname.Name = "colRecipFrmNotReadyLname"
        Me.colRecipFrmNotReadyLname.ReadOnly = True
        Me.colRecipFrmNotReadyLname.Width = 93
        '
        'colRecipFrmNotReadyCname
        '
        Me.colRecipFrmNotReadyCname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRecipFrmNotReadyCname.DataPropertyName = "RecipientCompanyName"
        Me.colRecipFrmNotReadyCname.HeaderText = "Company Name"
        Me.colRecipFrmNotReadyCname.MinimumWidth = 120
        Me.colRecipFrmNotReadyCname.Name = "colRecipFrmNotReadyCname"
        Me.colRecipFrmNotReadyCname.ReadOnly = True
        Me.colRecipFrmNotReadyCname.Width = 120
        '
        'RecipId
        '
        Me.RecipId.DataPropertyName = "RecipId"
        Me.RecipId.HeaderText = "RecipId"
        Me.RecipId.Name = "RecipId"
        Me.RecipId.ReadOnly = True
        Me.RecipId.Visible = False
        '
        'pnlCount2
        '
        Me.pnlCount2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCount2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pnlCount2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnlCount2.Location = New System.Drawing.Point(3, 500)
        Me.pnlCount2.Name = "pnlCount2"
        Me.pnlCount2.Size = New System.Drawing.Size(271, 18)
        Me.pnlCount2.TabIndex = 36
        Me.pnlCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmployees
        '
        Me.lblEmployees.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblEmployees.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployees.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployees.ForeColor = System.Drawing.Color.Blue
        Me.lblEmployees.Location = New System.Drawing.Point(6, 47)
        Me.lblEmployees.Name = "lblEmployees"
        Me.lblEmployees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployees.Size = New System.Drawing.Size(268, 15)
        Me.lblEmployees.TabIndex = 27
        Me.lblEmployees.Text = "Recipients/payees (forms not ready to file)"
        '
        'dgvRecipFormsReadyForFiling
        '
        Me.dgvRecipFormsReadyForFiling.AllowUserToAddRows = False
        Me.dgvRecipFormsReadyForFiling.AllowUserToDeleteRows = False
        Me.dgvRecipFormsReadyForFiling.AllowUserToOrderColumns = True
        Me.dgvRecipFormsReadyForFiling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRecipFormsReadyForFiling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.RecipientTIN, Me.RecipientFirstName, Me.RecipientLastName, Me.RecipientCompanyName, Me.ClientId})
        Me.dgvRecipFormsReadyForFiling.Location = New System.Drawing.Point(3, 300)
        Me.dgvRecipFormsReadyForFiling.MultiSelect = False
        Me.dgvRecipFormsReadyForFiling.Name = "dgvRecipFormsReadyForFiling"
        Me.dgvRecipFormsReadyForFiling.ReadOnly = True
        Me.dgvRecipFormsReadyForFiling.RowHeadersVisible = False
        Me.dgvRecipFormsReadyForFiling.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRecipFormsReadyForFiling.Size = New System.Drawing.Size(271, 195)
        Me.dgvRecipFormsReadyForFiling.TabIndex = 39
        Me.dgvRecipFormsReadyForFiling.TabStop = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'RecipientTIN
        '
        Me.RecipientTIN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RecipientTIN.DataPropertyName = "RecipientTIN"
        Me.RecipientTIN.HeaderText = "TIN"
        Me.RecipientTIN.MinimumWidth = 70
        Me.RecipientTIN.Name = "RecipientTIN"
        Me.RecipientTIN.ReadOnly = True
        Me.RecipientTIN.Width = 70
        '
        'RecipientFirstName
        '
        Me.RecipientFirstName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RecipientFirstName.DataPropertyName = "RecipientFirstName"
        Me.RecipientFirstName.HeaderText = "First Name"
        Me.RecipientFirstName.MinimumWidth = 93
        Me.RecipientFirstName.Name = "RecipientFirstName"
        Me.RecipientFirstName.ReadOnly = True
        Me.RecipientFirstName.Width = 93
        '
        'RecipientLastName
        '
        Me.RecipientLastName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RecipientLastName.DataPropertyName = "RecipientLastName"
        Me.RecipientLastName.HeaderText = "Last Name"
        Me.RecipientLastName.MinimumWidth = 93
        Me.RecipientLastName.Name = "RecipientLastName"
        Me.RecipientLastName.ReadOnly = True
        Me.RecipientLastName.Width = 93
        '
        'RecipientCompanyName
        '
        Me.RecipientCompanyName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RecipientCompanyName.DataPropertyName = "RecipientCompanyName"
        Me.RecipientCompanyName.HeaderText = "Company Name"
        Me.RecipientCompanyName.MinimumWidth = 120
        Me.RecipientCompanyName.Name = "RecipientCompanyName"
        Me.RecipientCompanyName.ReadOnly = True
        Me.RecipientCompanyName.Width = 120
        '
        'ClientId
        '
        Me.ClientId.DataPropertyName = "ClientId"
        Me.ClientId.HeaderText = "Transaction"
        Me.ClientId.Name = "ClientId"
        Me.ClientId.ReadOnly = True
        Me.ClientId.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(2, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(272, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Recipients/payees (forms ready to file)"
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.Color.White
        Me.cboCompany.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCompany.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cboCompany.ForeColor = System.Drawing.Color.Black
        Me.cboCompany.Location = New System.Drawing.Point(3, 19)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCompany.Size = New System.Drawing.Size(271, 23)
        Me.cboCompany.TabIndex = 43
        Me.cboCompany.TabStop = False
        '
        'lblCompany
        '
        Me.lblCompany.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCompany.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompany.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.Color.Blue
        Me.lblCompany.Location = New System.Drawing.Point(3, 3)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompany.Size = New System.Drawing.Size(100, 14)
        Me.lblCompany.TabIndex = 42
        Me.lblCompany.Text = "Payer/Company:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabIrsForm1099misc)
        Me.TabControl1.Location = New System.Drawing.Point(3, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(890, 571)
        Me.TabControl1.TabIndex = 286
        Me.TabControl1.TabStop = False
        '
        'tabIrsForm1099misc
        '
        Me.tabIrsForm1099misc.AutoScroll = True
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1095BUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1095CUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsFormW3cUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1094Bvb1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsFormW2CUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1098EUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm3922UC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm5498SaUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm5498UC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm3921UC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsFormW2gUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099SaUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099QUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099PATRUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099oidUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099LtcUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099GUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099CAPUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm5498ESAUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099AUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1098TUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099intUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1098UC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.ucIrsFormw2)
        Me.tabIrsForm1099misc.Controls.Add(Me.ucIrsForm1099misc)
        Me.tabIrsForm1099misc.Controls.Add(Me.ucIrsFormw3)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099RUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1096UC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099SUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099divUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099BUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1099CUC1)
        Me.tabIrsForm1099misc.Controls.Add(Me.IrsForm1094CUC1)
        Me.tabIrsForm1099misc.Location = New System.Drawing.Point(4, 24)
        Me.tabIrsForm1099misc.Name = "tabIrsForm1099misc"
        Me.tabIrsForm1099misc.Padding = New System.Windows.Forms.Padding(3)
        Me.tabIrsForm1099misc.Size = New System.Drawing.Size(882, 543)
        Me.tabIrsForm1099misc.TabIndex = 0
        Me.tabIrsForm1099misc.Text = "1099-MISC"
        Me.tabIrsForm1099misc.UseVisualStyleBackColor = True
        '
        'IrsForm1095BUC1
        '
        Me.IrsForm1095BUC1.BackColor = System.Drawing.Color.Silver
        Me.IrsForm1095BUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1095BUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1095BUC1.Name = "IrsForm1095BUC1"
        Me.IrsForm1095BUC1.Size = New System.Drawing.Size(880, 553)
        Me.IrsForm1095BUC1.TabIndex = 24
        Me.IrsForm1095BUC1.Visible = False
        '
        'IrsForm1095CUC1
        '
        Me.IrsForm1095CUC1.BackColor = System.Drawing.Color.Silver
        Me.IrsForm1095CUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1095CUC1.Location = New System.Drawing.Point(0, -1)
        Me.IrsForm1095CUC1.Name = "IrsForm1095CUC1"
        Me.IrsForm1095CUC1.Size = New System.Drawing.Size(884, 541)
        Me.IrsForm1095CUC1.TabIndex = 24
        Me.IrsForm1095CUC1.Visible = False
        '
        'IrsFormW3cUC1
        '
        Me.IrsFormW3cUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsFormW3cUC1.CurrentMdiHostVm = Nothing
        Me.IrsFormW3cUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsFormW3cUC1.Name = "IrsFormW3cUC1"
        Me.IrsFormW3cUC1.Size = New System.Drawing.Size(906, 948)
        Me.IrsFormW3cUC1.TabIndex = 22
        Me.IrsFormW3cUC1.Visible = False
        '
        'IrsForm1094Bvb1
        '
        Me.IrsForm1094Bvb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1094Bvb1.CurrentMdiHostVm = Nothing
        Me.IrsForm1094Bvb1.Location = New System.Drawing.Point(0, -1)
        Me.IrsForm1094Bvb1.Name = "IrsForm1094Bvb1"
        Me.IrsForm1094Bvb1.Size = New System.Drawing.Size(925, 573)
        Me.IrsForm1094Bvb1.TabIndex = 25
        Me.IrsForm1094Bvb1.Visible = False
        '
        'IrsFormW2CUC1
        '
        Me.IrsFormW2CUC1.BackColor = System.Drawing.Color.Silver
        Me.IrsFormW2CUC1.CurrentMdiHostVM = Nothing
        Me.IrsFormW2CUC1.Location = New System.Drawing.Point(-3, -1)
        Me.IrsFormW2CUC1.Name = "IrsFormW2CUC1"
        Me.IrsFormW2CUC1.Size = New System.Drawing.Size(897, 573)
        Me.IrsFormW2CUC1.TabIndex = 22
        Me.IrsFormW2CUC1.Visible = False
        '
        'IrsForm1098EUC1
        '
        Me.IrsForm1098EUC1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.IrsForm1098EUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1098EUC1.Location = New System.Drawing.Point(2, 0)
        Me.IrsForm1098EUC1.Name = "IrsForm1098EUC1"
        Me.IrsForm1098EUC1.Size = New System.Drawing.Size(929, 584)
        Me.IrsForm1098EUC1.TabIndex = 21
        Me.IrsForm1098EUC1.Visible = False
        '
        'IrsForm3922UC1
        '
        Me.IrsForm3922UC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm3922UC1.CurrentMdiHostVM = Nothing
        Me.IrsForm3922UC1.Location = New System.Drawing.Point(0, -1)
        Me.IrsForm3922UC1.Name = "IrsForm3922UC1"
        Me.IrsForm3922UC1.Size = New System.Drawing.Size(906, 561)
        Me.IrsForm3922UC1.TabIndex = 20
        Me.IrsForm3922UC1.Visible = False
        '
        'IrsForm5498SaUC1
        '
        Me.IrsForm5498SaUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm5498SaUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm5498SaUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm5498SaUC1.Name = "IrsForm5498SaUC1"
        Me.IrsForm5498SaUC1.Size = New System.Drawing.Size(922, 567)
        Me.IrsForm5498SaUC1.TabIndex = 20
        Me.IrsForm5498SaUC1.Visible = False
        '
        'IrsForm5498UC1
        '
        Me.IrsForm5498UC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm5498UC1.CurrentMdiHostVM = Nothing
        Me.IrsForm5498UC1.Location = New System.Drawing.Point(0, -1)
        Me.IrsForm5498UC1.Name = "IrsForm5498UC1"
        Me.IrsForm5498UC1.Size = New System.Drawing.Size(884, 573)
        Me.IrsForm5498UC1.TabIndex = 19
        Me.IrsForm5498UC1.Visible = False
        '
        'IrsForm3921UC1
        '
        Me.IrsForm3921UC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm3921UC1.CurrentMdiHostVM = Nothing
        Me.IrsForm3921UC1.Location = New System.Drawing.Point(0, -1)
        Me.IrsForm3921UC1.Name = "IrsForm3921UC1"
        Me.IrsForm3921UC1.Size = New System.Drawing.Size(925, 564)
        Me.IrsForm3921UC1.TabIndex = 18
        Me.IrsForm3921UC1.Visible = False
        '
        'IrsFormW2gUC1
        '
        Me.IrsFormW2gUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsFormW2gUC1.CurrentMdiHostVM = Nothing
        Me.IrsFormW2gUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsFormW2gUC1.Name = "IrsFormW2gUC1"
        Me.IrsFormW2gUC1.Size = New System.Drawing.Size(906, 587)
        Me.IrsFormW2gUC1.TabIndex = 17
        Me.IrsFormW2gUC1.Visible = False
        '
        'IrsForm1099SaUC1
        '
        Me.IrsForm1099SaUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm1099SaUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099SaUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099SaUC1.Name = "IrsForm1099SaUC1"
        Me.IrsForm1099SaUC1.Size = New System.Drawing.Size(893, 563)
        Me.IrsForm1099SaUC1.TabIndex = 16
        Me.IrsForm1099SaUC1.Visible = False
        '
        'IrsForm1099QUC1
        '
        Me.IrsForm1099QUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm1099QUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099QUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099QUC1.Name = "IrsForm1099QUC1"
        Me.IrsForm1099QUC1.Size = New System.Drawing.Size(890, 558)
        Me.IrsForm1099QUC1.TabIndex = 15
        Me.IrsForm1099QUC1.Visible = False
        '
        'IrsForm1099PATRUC1
        '
        Me.IrsForm1099PATRUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm1099PATRUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099PATRUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099PATRUC1.Name = "IrsForm1099PATRUC1"
        Me.IrsForm1099PATRUC1.Size = New System.Drawing.Size(893, 573)
        Me.IrsForm1099PATRUC1.TabIndex = 14
        Me.IrsForm1099PATRUC1.Visible = False
        '
        'IrsForm1099oidUC1
        '
        Me.IrsForm1099oidUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm1099oidUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099oidUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099oidUC1.Name = "IrsForm1099oidUC1"
        Me.IrsForm1099oidUC1.Size = New System.Drawing.Size(906, 602)
        Me.IrsForm1099oidUC1.TabIndex = 14
        Me.IrsForm1099oidUC1.Visible = False
        '
        'IrsForm1099LtcUC1
        '
        Me.IrsForm1099LtcUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm1099LtcUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099LtcUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099LtcUC1.Name = "IrsForm1099LtcUC1"
        Me.IrsForm1099LtcUC1.Size = New System.Drawing.Size(1077, 628)
        Me.IrsForm1099LtcUC1.TabIndex = 13
        Me.IrsForm1099LtcUC1.Visible = False
        '
        'IrsForm1099GUC1
        '
        Me.IrsForm1099GUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099GUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099GUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099GUC1.Name = "IrsForm1099GUC1"
        Me.IrsForm1099GUC1.Size = New System.Drawing.Size(886, 560)
        Me.IrsForm1099GUC1.TabIndex = 12
        Me.IrsForm1099GUC1.TabStop = False
        Me.IrsForm1099GUC1.Visible = False
        '
        'IrsForm1099CAPUC1
        '
        Me.IrsForm1099CAPUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099CAPUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099CAPUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099CAPUC1.Name = "IrsForm1099CAPUC1"
        Me.IrsForm1099CAPUC1.Size = New System.Drawing.Size(890, 574)
        Me.IrsForm1099CAPUC1.TabIndex = 11
        Me.IrsForm1099CAPUC1.Visible = False
        '
        'IrsForm5498ESAUC1
        '
        Me.IrsForm5498ESAUC1.BackColor = System.Drawing.Color.LightGray
        Me.IrsForm5498ESAUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm5498ESAUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm5498ESAUC1.Name = "IrsForm5498ESAUC1"
        Me.IrsForm5498ESAUC1.Size = New System.Drawing.Size(922, 552)
        Me.IrsForm5498ESAUC1.TabIndex = 10
        Me.IrsForm5498ESAUC1.Visible = False
        '
        'IrsForm1099AUC1
        '
        Me.IrsForm1099AUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099AUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099AUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099AUC1.Name = "IrsForm1099AUC1"
        Me.IrsForm1099AUC1.Size = New System.Drawing.Size(886, 583)
        Me.IrsForm1099AUC1.TabIndex = 9
        Me.IrsForm1099AUC1.Visible = False
        '
        'IrsForm1098TUC1
        '
        Me.IrsForm1098TUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1098TUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1098TUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1098TUC1.Name = "IrsForm1098TUC1"
        Me.IrsForm1098TUC1.Size = New System.Drawing.Size(922, 557)
        Me.IrsForm1098TUC1.TabIndex = 3
        Me.IrsForm1098TUC1.TabStop = False
        Me.IrsForm1098TUC1.Visible = False
        '
        'IrsForm1099intUC1
        '
        Me.IrsForm1099intUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099intUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099intUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099intUC1.Name = "IrsForm1099intUC1"
        Me.IrsForm1099intUC1.Size = New System.Drawing.Size(890, 592)
        Me.IrsForm1099intUC1.TabIndex = 3
        Me.IrsForm1099intUC1.TabStop = False
        Me.IrsForm1099intUC1.Visible = False
        '
        'IrsForm1098UC1
        '
        Me.IrsForm1098UC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1098UC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1098UC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1098UC1.Name = "IrsForm1098UC1"
        Me.IrsForm1098UC1.Size = New System.Drawing.Size(891, 562)
        Me.IrsForm1098UC1.TabIndex = 2
        Me.IrsForm1098UC1.TabStop = False
        Me.IrsForm1098UC1.Visible = False
        '
        'ucIrsFormw2
        '
        Me.ucIrsFormw2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ucIrsFormw2.CurrentMdiHostVm = Nothing
        Me.ucIrsFormw2.Location = New System.Drawing.Point(0, 0)
        Me.ucIrsFormw2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ucIrsFormw2.Name = "ucIrsFormw2"
        Me.ucIrsFormw2.Size = New System.Drawing.Size(888, 552)
        Me.ucIrsFormw2.TabIndex = 1
        Me.ucIrsFormw2.TabStop = False
        Me.ucIrsFormw2.Visible = False
        '
        'ucIrsForm1099misc
        '
        Me.ucIrsForm1099misc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucIrsForm1099misc.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ucIrsForm1099misc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ucIrsForm1099misc.CurrentMdiHostVM = Nothing
        Me.ucIrsForm1099misc.Location = New System.Drawing.Point(0, 0)
        Me.ucIrsForm1099misc.MinimumSize = New System.Drawing.Size(880, 545)
        Me.ucIrsForm1099misc.Name = "ucIrsForm1099misc"
        Me.ucIrsForm1099misc.Size = New System.Drawing.Size(1507, 1790)
        Me.ucIrsForm1099misc.TabIndex = 0
        Me.ucIrsForm1099misc.TabStop = False
        Me.ucIrsForm1099misc.Visible = False
        '
        'ucIrsFormw3
        '
        Me.ucIrsFormw3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ucIrsFormw3.CurrentMdiHostVm = Nothing
        Me.ucIrsFormw3.Location = New System.Drawing.Point(0, 0)
        Me.ucIrsFormw3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.ucIrsFormw3.Name = "ucIrsFormw3"
        Me.ucIrsFormw3.Size = New System.Drawing.Size(881, 553)
        Me.ucIrsFormw3.TabIndex = 7
        Me.ucIrsFormw3.TabStop = False
        Me.ucIrsFormw3.Visible = False
        '
        'IrsForm1099RUC1
        '
        Me.IrsForm1099RUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099RUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099RUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099RUC1.Name = "IrsForm1099RUC1"
        Me.IrsForm1099RUC1.Size = New System.Drawing.Size(885, 557)
        Me.IrsForm1099RUC1.TabIndex = 2
        Me.IrsForm1099RUC1.TabStop = False
        Me.IrsForm1099RUC1.Visible = False
        '
        'IrsForm1096UC1
        '
        Me.IrsForm1096UC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1096UC1.CurrentMdiHostVm = Nothing
        Me.IrsForm1096UC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1096UC1.Name = "IrsForm1096UC1"
        Me.IrsForm1096UC1.Size = New System.Drawing.Size(890, 563)
        Me.IrsForm1096UC1.TabIndex = 8
        Me.IrsForm1096UC1.TabStop = False
        Me.IrsForm1096UC1.Visible = False
        '
        'IrsForm1099SUC1
        '
        Me.IrsForm1099SUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099SUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099SUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099SUC1.Name = "IrsForm1099SUC1"
        Me.IrsForm1099SUC1.Size = New System.Drawing.Size(890, 558)
        Me.IrsForm1099SUC1.TabIndex = 6
        Me.IrsForm1099SUC1.TabStop = False
        Me.IrsForm1099SUC1.Visible = False
        '
        'IrsForm1099divUC1
        '
        Me.IrsForm1099divUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099divUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099divUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099divUC1.Name = "IrsForm1099divUC1"
        Me.IrsForm1099divUC1.Size = New System.Drawing.Size(890, 567)
        Me.IrsForm1099divUC1.TabIndex = 5
        Me.IrsForm1099divUC1.TabStop = False
        Me.IrsForm1099divUC1.Visible = False
        '
        'IrsForm1099BUC1
        '
        Me.IrsForm1099BUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099BUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099BUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099BUC1.Name = "IrsForm1099BUC1"
        Me.IrsForm1099BUC1.Size = New System.Drawing.Size(880, 572)
        Me.IrsForm1099BUC1.TabIndex = 4
        Me.IrsForm1099BUC1.TabStop = False
        Me.IrsForm1099BUC1.Visible = False
        '
        'IrsForm1099CUC1
        '
        Me.IrsForm1099CUC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IrsForm1099CUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1099CUC1.Location = New System.Drawing.Point(0, 0)
        Me.IrsForm1099CUC1.Name = "IrsForm1099CUC1"
        Me.IrsForm1099CUC1.Size = New System.Drawing.Size(925, 587)
        Me.IrsForm1099CUC1.TabIndex = 4
        Me.IrsForm1099CUC1.TabStop = False
        Me.IrsForm1099CUC1.Visible = False
        '
        'IrsForm1094CUC1
        '
        Me.IrsForm1094CUC1.BackColor = System.Drawing.Color.Silver
        Me.IrsForm1094CUC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IrsForm1094CUC1.CurrentMdiHostVM = Nothing
        Me.IrsForm1094CUC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IrsForm1094CUC1.Location = New System.Drawing.Point(0, 4)
        Me.IrsForm1094CUC1.Margin = New System.Windows.Forms.Padding(4)
        Me.IrsForm1094CUC1.Name = "IrsForm1094CUC1"
        Me.IrsForm1094CUC1.Size = New System.Drawing.Size(966, 670)
        Me.IrsForm1094CUC1.TabIndex = 24
        Me.IrsForm1094CUC1.Visible = False
        '
        'btnResizeDisplaySections
        '
        Me.btnResizeDisplaySections.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnResizeDisplaySections.BackColor = System.Drawing.SystemColors.Control
        Me.btnResizeDisplaySections.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnResizeDisplaySections.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResizeDisplaySections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResizeDisplaySections.Location = New System.Drawing.Point(3, 573)
        Me.btnResizeDisplaySections.Name = "btnResizeDisplaySections"
        Me.btnResizeDisplaySections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnResizeDisplaySections.Size = New System.Drawing.Size(114, 25)
        Me.btnResizeDisplaySections.TabIndex = 285
        Me.btnResizeDisplaySections.TabStop = False
        Me.btnResizeDisplaySections.Text = "<-- Hide Selectors"
        Me.btnResizeDisplaySections.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSave.Enabled = False
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(795, 573)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSave.Size = New System.Drawing.Size(92, 25)
        Me.btnSave.TabIndex = 284
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.Enabled = False
        Me.CmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(147, 573)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(92, 25)
        Me.CmdCancel.TabIndex = 281
        Me.CmdCancel.TabStop = False
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.UseVisualStyleBackColor = False
        Me.CmdCancel.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(147, 573)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(92, 25)
        Me.cmdDelete.TabIndex = 281
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdCompPrint
        '
        Me.cmdCompPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCompPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCompPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCompPrint.Enabled = False
        Me.cmdCompPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCompPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCompPrint.Location = New System.Drawing.Point(695, 573)
        Me.cmdCompPrint.Name = "cmdCompPrint"
        Me.cmdCompPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCompPrint.Size = New System.Drawing.Size(92, 25)
        Me.cmdCompPrint.TabIndex = 282
        Me.cmdCompPrint.TabStop = False
        Me.cmdCompPrint.Text = "Print"
        Me.cmdCompPrint.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Location = New System.Drawing.Point(245, 573)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(92, 25)
        Me.cmdNew.TabIndex = 283
        Me.cmdNew.TabStop = False
        Me.cmdNew.Text = "New"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'TaxIdAndEntityName
        '
        Me.TaxIdAndEntityName.Name = "TaxIdAndEntityName"
        '
        'DataList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1184, 601)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(6, 69)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 640)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1200, 600)
        Me.Name = "DataList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Payer and Recipient Selection"
        Me.Panel1.ResumeLayout(False)
        Me.splitcontainerMain.Panel1.ResumeLayout(False)
        Me.splitcontainerMain.Panel1.PerformLayout()
        Me.splitcontainerMain.Panel2.ResumeLayout(False)
        CType(Me.splitcontainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitcontainerMain.ResumeLayout(False)
        Me.gbxRecipients.ResumeLayout(False)
        Me.pnlRecipientSearch.ResumeLayout(False)
        Me.pnlRecipientSearch.PerformLayout()
        CType(Me.dgvRecipFormsNotReadyForFiling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRecipFormsReadyForFiling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tabIrsForm1099misc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
