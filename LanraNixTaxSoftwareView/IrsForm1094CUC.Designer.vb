Partial Class IrsForm1094CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IsCorrected = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage = New System.Windows.Forms.TabPage()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.PContactName = New System.Windows.Forms.TextBox()
        Me.PPhone = New System.Windows.Forms.TextBox()
        Me.PCity = New System.Windows.Forms.TextBox()
        Me.PState = New System.Windows.Forms.TextBox()
        Me.PStreet = New System.Windows.Forms.TextBox()
        Me.PPostal = New System.Windows.Forms.TextBox()
        Me.PName = New System.Windows.Forms.TextBox()
        Me.PEIN = New System.Windows.Forms.TextBox()
        Me.FStreet2 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Reserved = New System.Windows.Forms.MaskedTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IsAuthoritative = New System.Windows.Forms.CheckBox()
        Me.TotalFormCount = New System.Windows.Forms.MaskedTextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FEIN = New System.Windows.Forms.MaskedTextBox()
        Me.FCity = New System.Windows.Forms.MaskedTextBox()
        Me.FContactName = New System.Windows.Forms.MaskedTextBox()
        Me.FPhone = New System.Windows.Forms.MaskedTextBox()
        Me.FPostal = New System.Windows.Forms.MaskedTextBox()
        Me.FState = New System.Windows.Forms.MaskedTextBox()
        Me.FName = New System.Windows.Forms.MaskedTextBox()
        Me.FStreet1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ContactTitle = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Is4980h = New System.Windows.Forms.CheckBox()
        Me.Is98percent = New System.Windows.Forms.CheckBox()
        Me.IsQualifying = New System.Windows.Forms.CheckBox()
        Me.IsReserved = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.IsALENo = New System.Windows.Forms.CheckBox()
        Me.IsALEYes = New System.Windows.Forms.CheckBox()
        Me.TotalALE = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SetpAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.OtcAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.NovAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.JuneAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.AugAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.JulyAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.DecAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.MayAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.AprAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.MarAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.FebAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.JanAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.AllAggregatedGroup = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.DecEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.DecEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.NovEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.NovEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.JulyEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.SepEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.SepEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.OctEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.OctEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.AugEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.AugEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.JulyEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.JuneEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.JuneEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.MayEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.MayEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.AprEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.AprEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.MarEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.MarEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.FebEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.FebEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.JanEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.AllEssentialOfferNo = New System.Windows.Forms.CheckBox()
        Me.JanEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.AllEssentialOfferYes = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DecSection4980hCount = New System.Windows.Forms.TextBox()
        Me.AllSection4980hCount = New System.Windows.Forms.TextBox()
        Me.NovSection4980hCount = New System.Windows.Forms.TextBox()
        Me.AllALEmemberCount = New System.Windows.Forms.TextBox()
        Me.OtcSection4980hCount = New System.Windows.Forms.TextBox()
        Me.DecALEmemberCount = New System.Windows.Forms.TextBox()
        Me.SetpSection4980hCount = New System.Windows.Forms.TextBox()
        Me.NovALEmemberCount = New System.Windows.Forms.TextBox()
        Me.AugSection4980hCount = New System.Windows.Forms.TextBox()
        Me.OtcALEmemberCount = New System.Windows.Forms.TextBox()
        Me.JulySection4980hCount = New System.Windows.Forms.TextBox()
        Me.SetpALEmemberCount = New System.Windows.Forms.TextBox()
        Me.JuneSection4980hCount = New System.Windows.Forms.TextBox()
        Me.AugALEmemberCount = New System.Windows.Forms.TextBox()
        Me.MaySection4980hCount = New System.Windows.Forms.TextBox()
        Me.AprSection4980hCount = New System.Windows.Forms.TextBox()
        Me.MarSection4980hCount = New System.Windows.Forms.TextBox()
        Me.FebSection4980hCount = New System.Windows.Forms.TextBox()
        Me.JulyALEmemberCount = New System.Windows.Forms.TextBox()
        Me.JuneALEmemberCount = New System.Windows.Forms.TextBox()
        Me.FebALEmemberCount = New System.Windows.Forms.TextBox()
        Me.MarALEmemberCount = New System.Windows.Forms.TextBox()
        Me.JanSection4980hCount = New System.Windows.Forms.TextBox()
        Me.AprALEmemberCount = New System.Windows.Forms.TextBox()
        Me.MayALEmemberCount = New System.Windows.Forms.TextBox()
        Me.JanALEmemberCount = New System.Windows.Forms.TextBox()
        Me.panl3 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Yes = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.EIN50 = New System.Windows.Forms.TextBox()
        Me.EIN44 = New System.Windows.Forms.TextBox()
        Me.EIN49 = New System.Windows.Forms.TextBox()
        Me.EIN48 = New System.Windows.Forms.TextBox()
        Me.EIN47 = New System.Windows.Forms.TextBox()
        Me.EIN46 = New System.Windows.Forms.TextBox()
        Me.EIN45 = New System.Windows.Forms.TextBox()
        Me.EIN43 = New System.Windows.Forms.TextBox()
        Me.EIN37 = New System.Windows.Forms.TextBox()
        Me.EIN38 = New System.Windows.Forms.TextBox()
        Me.EIN39 = New System.Windows.Forms.TextBox()
        Me.EIN40 = New System.Windows.Forms.TextBox()
        Me.EIN41 = New System.Windows.Forms.TextBox()
        Me.EIN42 = New System.Windows.Forms.TextBox()
        Me.EIN36 = New System.Windows.Forms.TextBox()
        Me.Name49 = New System.Windows.Forms.TextBox()
        Me.Name50 = New System.Windows.Forms.TextBox()
        Me.Name44 = New System.Windows.Forms.TextBox()
        Me.Name45 = New System.Windows.Forms.TextBox()
        Me.Name46 = New System.Windows.Forms.TextBox()
        Me.Name43 = New System.Windows.Forms.TextBox()
        Me.Name48 = New System.Windows.Forms.TextBox()
        Me.Name37 = New System.Windows.Forms.TextBox()
        Me.Name38 = New System.Windows.Forms.TextBox()
        Me.Name39 = New System.Windows.Forms.TextBox()
        Me.Name40 = New System.Windows.Forms.TextBox()
        Me.Name41 = New System.Windows.Forms.TextBox()
        Me.Name47 = New System.Windows.Forms.TextBox()
        Me.Name42 = New System.Windows.Forms.TextBox()
        Me.Name36 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.EIN65 = New System.Windows.Forms.TextBox()
        Me.EIN59 = New System.Windows.Forms.TextBox()
        Me.EIN64 = New System.Windows.Forms.TextBox()
        Me.EIN63 = New System.Windows.Forms.TextBox()
        Me.EIN62 = New System.Windows.Forms.TextBox()
        Me.EIN61 = New System.Windows.Forms.TextBox()
        Me.EIN60 = New System.Windows.Forms.TextBox()
        Me.EIN58 = New System.Windows.Forms.TextBox()
        Me.EIN52 = New System.Windows.Forms.TextBox()
        Me.EIN53 = New System.Windows.Forms.TextBox()
        Me.EIN54 = New System.Windows.Forms.TextBox()
        Me.EIN55 = New System.Windows.Forms.TextBox()
        Me.EIN56 = New System.Windows.Forms.TextBox()
        Me.EIN57 = New System.Windows.Forms.TextBox()
        Me.EIN51 = New System.Windows.Forms.TextBox()
        Me.Name64 = New System.Windows.Forms.TextBox()
        Me.Name65 = New System.Windows.Forms.TextBox()
        Me.Name59 = New System.Windows.Forms.TextBox()
        Me.Name60 = New System.Windows.Forms.TextBox()
        Me.Name61 = New System.Windows.Forms.TextBox()
        Me.Name58 = New System.Windows.Forms.TextBox()
        Me.Name63 = New System.Windows.Forms.TextBox()
        Me.Name52 = New System.Windows.Forms.TextBox()
        Me.Name53 = New System.Windows.Forms.TextBox()
        Me.Name54 = New System.Windows.Forms.TextBox()
        Me.Name55 = New System.Windows.Forms.TextBox()
        Me.Name56 = New System.Windows.Forms.TextBox()
        Me.Name62 = New System.Windows.Forms.TextBox()
        Me.Name57 = New System.Windows.Forms.TextBox()
        Me.Name51 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Cachedinfo10981 = New LanraNix.TaxSoftware.View.Cachedinfo1098()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1094-C"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(100, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 36)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Transmittal of Employer-Provided Health Insurance Offer and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                             Coverage Information Returns "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(737, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 34)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "2017"
        '
        'IsCorrected
        '
        Me.IsCorrected.AutoSize = True
        Me.IsCorrected.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsCorrected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IsCorrected.Location = New System.Drawing.Point(574, 17)
        Me.IsCorrected.Name = "IsCorrected"
        Me.IsCorrected.Size = New System.Drawing.Size(107, 20)
        Me.IsCorrected.TabIndex = 4
        Me.IsCorrected.Text = "CORRECTED"
        Me.IsCorrected.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(202, 21)
        Me.TabControl1.Location = New System.Drawing.Point(17, 43)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(812, 474)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 5
        '
        'TabPage
        '
        Me.TabPage.BackColor = System.Drawing.Color.Silver
        Me.TabPage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage.Controls.Add(Me.cboCountry)
        Me.TabPage.Controls.Add(Me.PContactName)
        Me.TabPage.Controls.Add(Me.PPhone)
        Me.TabPage.Controls.Add(Me.PCity)
        Me.TabPage.Controls.Add(Me.PState)
        Me.TabPage.Controls.Add(Me.PStreet)
        Me.TabPage.Controls.Add(Me.PPostal)
        Me.TabPage.Controls.Add(Me.PName)
        Me.TabPage.Controls.Add(Me.PEIN)
        Me.TabPage.Controls.Add(Me.FStreet2)
        Me.TabPage.Controls.Add(Me.Label133)
        Me.TabPage.Controls.Add(Me.Label132)
        Me.TabPage.Controls.Add(Me.Label130)
        Me.TabPage.Controls.Add(Me.Reserved)
        Me.TabPage.Controls.Add(Me.Button1)
        Me.TabPage.Controls.Add(Me.IsAuthoritative)
        Me.TabPage.Controls.Add(Me.TotalFormCount)
        Me.TabPage.Controls.Add(Me.Label43)
        Me.TabPage.Controls.Add(Me.Label42)
        Me.TabPage.Controls.Add(Me.Label37)
        Me.TabPage.Controls.Add(Me.Label34)
        Me.TabPage.Controls.Add(Me.Label41)
        Me.TabPage.Controls.Add(Me.Label40)
        Me.TabPage.Controls.Add(Me.Label39)
        Me.TabPage.Controls.Add(Me.Label38)
        Me.TabPage.Controls.Add(Me.Label36)
        Me.TabPage.Controls.Add(Me.Label35)
        Me.TabPage.Controls.Add(Me.Label33)
        Me.TabPage.Controls.Add(Me.Label32)
        Me.TabPage.Controls.Add(Me.Label31)
        Me.TabPage.Controls.Add(Me.Label30)
        Me.TabPage.Controls.Add(Me.Label29)
        Me.TabPage.Controls.Add(Me.Label28)
        Me.TabPage.Controls.Add(Me.Label27)
        Me.TabPage.Controls.Add(Me.Label26)
        Me.TabPage.Controls.Add(Me.Label25)
        Me.TabPage.Controls.Add(Me.Label24)
        Me.TabPage.Controls.Add(Me.Label23)
        Me.TabPage.Controls.Add(Me.Label22)
        Me.TabPage.Controls.Add(Me.Label21)
        Me.TabPage.Controls.Add(Me.Label20)
        Me.TabPage.Controls.Add(Me.Label19)
        Me.TabPage.Controls.Add(Me.Label18)
        Me.TabPage.Controls.Add(Me.Label17)
        Me.TabPage.Controls.Add(Me.FEIN)
        Me.TabPage.Controls.Add(Me.FCity)
        Me.TabPage.Controls.Add(Me.FContactName)
        Me.TabPage.Controls.Add(Me.FPhone)
        Me.TabPage.Controls.Add(Me.FPostal)
        Me.TabPage.Controls.Add(Me.FState)
        Me.TabPage.Controls.Add(Me.FName)
        Me.TabPage.Controls.Add(Me.FStreet1)
        Me.TabPage.Controls.Add(Me.Label16)
        Me.TabPage.Controls.Add(Me.Label15)
        Me.TabPage.Controls.Add(Me.Label14)
        Me.TabPage.Controls.Add(Me.Label13)
        Me.TabPage.Controls.Add(Me.Label12)
        Me.TabPage.Controls.Add(Me.Label11)
        Me.TabPage.Controls.Add(Me.Label10)
        Me.TabPage.Controls.Add(Me.Label9)
        Me.TabPage.Controls.Add(Me.Label8)
        Me.TabPage.Controls.Add(Me.Label7)
        Me.TabPage.Controls.Add(Me.Label6)
        Me.TabPage.Controls.Add(Me.Label5)
        Me.TabPage.Controls.Add(Me.Label3)
        Me.TabPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage.Location = New System.Drawing.Point(4, 25)
        Me.TabPage.Name = "TabPage"
        Me.TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPage.Size = New System.Drawing.Size(804, 445)
        Me.TabPage.TabIndex = 0
        Me.TabPage.Text = "Part Ⅰ"
        '
        'cboCountry
        '
        Me.cboCountry.BackColor = System.Drawing.Color.White
        Me.cboCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCountry.DropDownWidth = 350
        Me.cboCountry.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboCountry.Location = New System.Drawing.Point(551, 271)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCountry.Size = New System.Drawing.Size(85, 22)
        Me.cboCountry.TabIndex = 912124
        '
        'PContactName
        '
        Me.PContactName.Location = New System.Drawing.Point(36, 315)
        Me.PContactName.MaxLength = 40
        Me.PContactName.Name = "PContactName"
        Me.PContactName.Size = New System.Drawing.Size(301, 20)
        Me.PContactName.TabIndex = 16
        '
        'PPhone
        '
        Me.PPhone.Location = New System.Drawing.Point(550, 315)
        Me.PPhone.MaxLength = 14
        Me.PPhone.Name = "PPhone"
        Me.PPhone.Size = New System.Drawing.Size(215, 20)
        Me.PPhone.TabIndex = 17
        '
        'PCity
        '
        Me.PCity.Location = New System.Drawing.Point(36, 274)
        Me.PCity.MaxLength = 29
        Me.PCity.Name = "PCity"
        Me.PCity.Size = New System.Drawing.Size(300, 20)
        Me.PCity.TabIndex = 13
        '
        'PState
        '
        Me.PState.Location = New System.Drawing.Point(379, 274)
        Me.PState.MaxLength = 2
        Me.PState.Name = "PState"
        Me.PState.Size = New System.Drawing.Size(124, 20)
        Me.PState.TabIndex = 14
        '
        'PStreet
        '
        Me.PStreet.Location = New System.Drawing.Point(36, 233)
        Me.PStreet.MaxLength = 75
        Me.PStreet.Name = "PStreet"
        Me.PStreet.Size = New System.Drawing.Size(348, 20)
        Me.PStreet.TabIndex = 12
        '
        'PPostal
        '
        Me.PPostal.Location = New System.Drawing.Point(642, 273)
        Me.PPostal.MaxLength = 23
        Me.PPostal.Name = "PPostal"
        Me.PPostal.Size = New System.Drawing.Size(125, 20)
        Me.PPostal.TabIndex = 15
        '
        'PName
        '
        Me.PName.Location = New System.Drawing.Point(35, 192)
        Me.PName.MaxLength = 75
        Me.PName.Name = "PName"
        Me.PName.Size = New System.Drawing.Size(349, 20)
        Me.PName.TabIndex = 10
        '
        'PEIN
        '
        Me.PEIN.Location = New System.Drawing.Point(550, 197)
        Me.PEIN.MaxLength = 10
        Me.PEIN.Name = "PEIN"
        Me.PEIN.Size = New System.Drawing.Size(216, 20)
        Me.PEIN.TabIndex = 11
        '
        'FStreet2
        '
        Me.FStreet2.Location = New System.Drawing.Point(324, 76)
        Me.FStreet2.Name = "FStreet2"
        Me.FStreet2.ReadOnly = True
        Me.FStreet2.Size = New System.Drawing.Size(274, 20)
        Me.FStreet2.TabIndex = 4
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(14, 374)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(775, 13)
        Me.Label133.TabIndex = 66
        Me.Label133.Text = "________________________________________________________________________________________________________________________________"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(16, 338)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(775, 13)
        Me.Label132.TabIndex = 65
        Me.Label132.Text = "________________________________________________________________________________________________________________________________"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(15, 364)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(0, 13)
        Me.Label130.TabIndex = 64
        '
        'Reserved
        '
        Me.Reserved.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Reserved.Location = New System.Drawing.Point(571, 351)
        Me.Reserved.Name = "Reserved"
        Me.Reserved.ReadOnly = True
        Me.Reserved.Size = New System.Drawing.Size(24, 20)
        Me.Reserved.TabIndex = 63
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.BackgroundImage = My.Resources.Resources.info_black
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(601, 417)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Size = New System.Drawing.Size(29, 24)
        Me.Button1.TabIndex = 61
        Me.Button1.UseVisualStyleBackColor = False
        '
        'IsAuthoritative
        '
        Me.IsAuthoritative.AutoSize = True
        Me.IsAuthoritative.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsAuthoritative.Location = New System.Drawing.Point(661, 421)
        Me.IsAuthoritative.Name = "IsAuthoritative"
        Me.IsAuthoritative.Size = New System.Drawing.Size(15, 14)
        Me.IsAuthoritative.TabIndex = 19
        Me.IsAuthoritative.UseVisualStyleBackColor = True
        '
        'TotalFormCount
        '
        Me.TotalFormCount.Enabled = False
        Me.TotalFormCount.Location = New System.Drawing.Point(552, 395)
        Me.TotalFormCount.Name = "TotalFormCount"
        Me.TotalFormCount.Size = New System.Drawing.Size(124, 20)
        Me.TotalFormCount.SkipLiterals = False
        Me.TotalFormCount.TabIndex = 18
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial Narrow", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(33, 402)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(252, 14)
        Me.Label43.TabIndex = 57
        Me.Label43.Text = "Total number of Forms 1095-C submitted with this transmittal"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(15, 424)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(19, 13)
        Me.Label42.TabIndex = 56
        Me.Label42.Text = "19"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial Narrow", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(34, 424)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(439, 14)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Is this the authoritative transmittal for this ALE Member? If ""Yes,"" check the box and continue. If ""No,"" see instructions"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(15, 402)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "18"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(15, 297)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 14)
        Me.Label41.TabIndex = 51
        Me.Label41.Text = "15"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(35, 297)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(115, 15)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "Name of person to contact"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(532, 297)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 14)
        Me.Label39.TabIndex = 123
        Me.Label39.Text = "16"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(551, 297)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(114, 15)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "Contact telephone number"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(15, 351)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "17"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(33, 351)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(438, 14)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "Reserved. . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(552, 256)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(166, 15)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "Country and ZIP or foreign postal code"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(533, 256)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 14)
        Me.Label32.TabIndex = 123
        Me.Label32.Text = "14"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(14, 216)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 14)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "11"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(32, 215)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(184, 15)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "Street address (including room or suite no.)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(16, 256)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 14)
        Me.Label29.TabIndex = 37
        Me.Label29.Text = "12"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(36, 256)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 15)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "City or town"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(361, 256)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 14)
        Me.Label27.TabIndex = 35
        Me.Label27.Text = "13"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(383, 256)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 15)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "State or province"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(33, 99)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 15)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "City or town"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(550, 100)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(166, 15)
        Me.Label24.TabIndex = 32
        Me.Label24.Text = "Country and ZIP or foreign postal code"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(36, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(115, 15)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Name of person to contact"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(531, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 12)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "6"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(552, 179)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(157, 15)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Employer identification number (EIN)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(35, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(248, 15)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Name of Designated Government Entity (only if applicable)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 178)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 14)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "9"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(381, 97)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 15)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "State or province"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(360, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 123
        Me.Label17.Text = "5"
        '
        'FEIN
        '
        Me.FEIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FEIN.Location = New System.Drawing.Point(555, 39)
        Me.FEIN.Name = "FEIN"
        Me.FEIN.ReadOnly = True
        Me.FEIN.Size = New System.Drawing.Size(162, 20)
        Me.FEIN.TabIndex = 2
        '
        'FCity
        '
        Me.FCity.Location = New System.Drawing.Point(35, 117)
        Me.FCity.Name = "FCity"
        Me.FCity.ReadOnly = True
        Me.FCity.Size = New System.Drawing.Size(301, 20)
        Me.FCity.TabIndex = 5
        '
        'FContactName
        '
        Me.FContactName.Location = New System.Drawing.Point(35, 155)
        Me.FContactName.Name = "FContactName"
        Me.FContactName.ReadOnly = True
        Me.FContactName.Size = New System.Drawing.Size(348, 20)
        Me.FContactName.TabIndex = 8
        '
        'FPhone
        '
        Me.FPhone.Location = New System.Drawing.Point(550, 156)
        Me.FPhone.Name = "FPhone"
        Me.FPhone.ReadOnly = True
        Me.FPhone.Size = New System.Drawing.Size(216, 20)
        Me.FPhone.TabIndex = 9
        '
        'FPostal
        '
        Me.FPostal.Location = New System.Drawing.Point(550, 118)
        Me.FPostal.Name = "FPostal"
        Me.FPostal.ReadOnly = True
        Me.FPostal.Size = New System.Drawing.Size(216, 20)
        Me.FPostal.TabIndex = 7
        '
        'FState
        '
        Me.FState.Location = New System.Drawing.Point(379, 117)
        Me.FState.Name = "FState"
        Me.FState.ReadOnly = True
        Me.FState.Size = New System.Drawing.Size(124, 20)
        Me.FState.TabIndex = 6
        '
        'FName
        '
        Me.FName.Location = New System.Drawing.Point(35, 38)
        Me.FName.Name = "FName"
        Me.FName.ReadOnly = True
        Me.FName.Size = New System.Drawing.Size(341, 20)
        Me.FName.TabIndex = 1
        '
        'FStreet1
        '
        Me.FStreet1.Location = New System.Drawing.Point(35, 76)
        Me.FStreet1.Name = "FStreet1"
        Me.FStreet1.ReadOnly = True
        Me.FStreet1.Size = New System.Drawing.Size(274, 20)
        Me.FStreet1.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(533, 179)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 14)
        Me.Label16.TabIndex = 123123
        Me.Label16.Text = "10"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(36, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 15)
        Me.Label15.TabIndex = 1112
        Me.Label15.Text = "Name of ALE Member (Employer)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 14)
        Me.Label14.TabIndex = 1223
        Me.Label14.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(550, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 15)
        Me.Label13.TabIndex = 912123
        Me.Label13.Text = "Contact telephone number"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(528, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 14)
        Me.Label12.TabIndex = 8123
        Me.Label12.Text = "8"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(35, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(184, 15)
        Me.Label11.TabIndex = 12332
        Me.Label11.Text = "Street address (including room or suite no.)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 622
        Me.Label10.Text = "4"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 140)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 14)
        Me.Label9.TabIndex = 524
        Me.Label9.Text = "7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(50, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(286, 14)
        Me.Label8.TabIndex = 555
        Me.Label8.Text = "Applicable Large Employer Member (ALE Member)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(554, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 15)
        Me.Label7.TabIndex = 999
        Me.Label7.Text = "Employer identification number (EIN)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 14)
        Me.Label6.TabIndex = 2999
        Me.Label6.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(535, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Part Ⅰ："
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.ContactTitle)
        Me.TabPage2.Controls.Add(Me.Label131)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Is4980h)
        Me.TabPage2.Controls.Add(Me.Is98percent)
        Me.TabPage2.Controls.Add(Me.IsQualifying)
        Me.TabPage2.Controls.Add(Me.IsReserved)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.IsALENo)
        Me.TabPage2.Controls.Add(Me.IsALEYes)
        Me.TabPage2.Controls.Add(Me.TotalALE)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(804, 445)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Part Ⅱ"
        '
        'ContactTitle
        '
        Me.ContactTitle.Location = New System.Drawing.Point(75, 303)
        Me.ContactTitle.MaxLength = 40
        Me.ContactTitle.Name = "ContactTitle"
        Me.ContactTitle.Size = New System.Drawing.Size(257, 23)
        Me.ContactTitle.TabIndex = 8
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(4, 218)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(791, 13)
        Me.Label131.TabIndex = 19
        Me.Label131.Text = "________________________________________________________________________________________________________________"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(39, 307)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 15)
        Me.Label53.TabIndex = 17
        Me.Label53.Text = "Title："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(23, 245)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(756, 15)
        Me.Label52.TabIndex = 16
        Me.Label52.Text = "Under penalties of perjury, I declare that I have examined this return and accompanying documents, and to the best of my knowledge and belief, they are true, correct, and complete."
        '
        'Is4980h
        '
        Me.Is4980h.AutoSize = True
        Me.Is4980h.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Is4980h.Location = New System.Drawing.Point(380, 178)
        Me.Is4980h.Name = "Is4980h"
        Me.Is4980h.Size = New System.Drawing.Size(77, 19)
        Me.Is4980h.TabIndex = 6
        Me.Is4980h.Text = "C.Reserved"
        Me.Is4980h.UseVisualStyleBackColor = True
        '
        'Is98percent
        '
        Me.Is98percent.AutoSize = True
        Me.Is98percent.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Is98percent.Location = New System.Drawing.Point(625, 178)
        Me.Is98percent.Name = "Is98percent"
        Me.Is98percent.Size = New System.Drawing.Size(108, 19)
        Me.Is98percent.TabIndex = 7
        Me.Is98percent.Text = "D.98% Offer Method"
        Me.Is98percent.UseVisualStyleBackColor = True
        '
        'IsQualifying
        '
        Me.IsQualifying.AutoSize = True
        Me.IsQualifying.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsQualifying.Location = New System.Drawing.Point(69, 178)
        Me.IsQualifying.Name = "IsQualifying"
        Me.IsQualifying.Size = New System.Drawing.Size(131, 19)
        Me.IsQualifying.TabIndex = 4
        Me.IsQualifying.Text = "A.Qualifying Offer Method"
        Me.IsQualifying.UseVisualStyleBackColor = True
        '
        'IsReserved
        '
        Me.IsReserved.AutoSize = True
        Me.IsReserved.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsReserved.Location = New System.Drawing.Point(242, 178)
        Me.IsReserved.Name = "IsReserved"
        Me.IsReserved.Size = New System.Drawing.Size(76, 19)
        Me.IsReserved.TabIndex = 5
        Me.IsReserved.Text = "B.Reserved"
        Me.IsReserved.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(66, 130)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(265, 14)
        Me.Label51.TabIndex = 11
        Me.Label51.Text = "Certifications of Eligibility (select all that apply):"
        '
        'IsALENo
        '
        Me.IsALENo.AutoSize = True
        Me.IsALENo.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsALENo.Location = New System.Drawing.Point(660, 75)
        Me.IsALENo.Name = "IsALENo"
        Me.IsALENo.Size = New System.Drawing.Size(38, 19)
        Me.IsALENo.TabIndex = 3
        Me.IsALENo.Text = "No"
        Me.IsALENo.UseVisualStyleBackColor = True
        '
        'IsALEYes
        '
        Me.IsALEYes.AutoSize = True
        Me.IsALEYes.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsALEYes.Location = New System.Drawing.Point(600, 75)
        Me.IsALEYes.Name = "IsALEYes"
        Me.IsALEYes.Size = New System.Drawing.Size(42, 19)
        Me.IsALEYes.TabIndex = 2
        Me.IsALEYes.Text = "Yes"
        Me.IsALEYes.UseVisualStyleBackColor = True
        '
        'TotalALE
        '
        Me.TotalALE.Location = New System.Drawing.Point(600, 38)
        Me.TotalALE.MaxLength = 9
        Me.TotalALE.Name = "TotalALE"
        Me.TotalALE.Size = New System.Drawing.Size(100, 23)
        Me.TotalALE.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(64, 38)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(303, 15)
        Me.Label50.TabIndex = 111
        Me.Label50.Text = "Total number of Forms 1095-C filed by and/or on behalf of ALE Member"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(39, 130)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 14)
        Me.Label49.TabIndex = 11
        Me.Label49.Text = "22"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(39, 70)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 14)
        Me.Label48.TabIndex = 411
        Me.Label48.Text = "21"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(64, 70)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(244, 30)
        Me.Label47.TabIndex = 3111
        Me.Label47.Text = "Is ALE Member a member of an Aggregated ALE Group? " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If ""No,"" do not complete Part IV. "
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(39, 38)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 14)
        Me.Label46.TabIndex = 2111
        Me.Label46.Text = "20"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(64, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(145, 14)
        Me.Label45.TabIndex = 111
        Me.Label45.Text = "ALE Member Information"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(11, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 14)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Part Ⅱ："
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Controls.Add(Me.SetpAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.OtcAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.NovAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.JuneAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.AugAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.JulyAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.DecAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.MayAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.AprAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.MarAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.FebAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.JanAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.AllAggregatedGroup)
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.DecEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.DecEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.NovEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.NovEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.JulyEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.SepEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.SepEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.OctEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.OctEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.AugEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.AugEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.JulyEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.JuneEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.JuneEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.MayEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.MayEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.AprEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.AprEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.MarEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.MarEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.FebEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.FebEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.JanEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.AllEssentialOfferNo)
        Me.TabPage3.Controls.Add(Me.JanEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.AllEssentialOfferYes)
        Me.TabPage3.Controls.Add(Me.TextBox1)
        Me.TabPage3.Controls.Add(Me.DecSection4980hCount)
        Me.TabPage3.Controls.Add(Me.AllSection4980hCount)
        Me.TabPage3.Controls.Add(Me.NovSection4980hCount)
        Me.TabPage3.Controls.Add(Me.AllALEmemberCount)
        Me.TabPage3.Controls.Add(Me.OtcSection4980hCount)
        Me.TabPage3.Controls.Add(Me.DecALEmemberCount)
        Me.TabPage3.Controls.Add(Me.SetpSection4980hCount)
        Me.TabPage3.Controls.Add(Me.NovALEmemberCount)
        Me.TabPage3.Controls.Add(Me.AugSection4980hCount)
        Me.TabPage3.Controls.Add(Me.OtcALEmemberCount)
        Me.TabPage3.Controls.Add(Me.JulySection4980hCount)
        Me.TabPage3.Controls.Add(Me.SetpALEmemberCount)
        Me.TabPage3.Controls.Add(Me.JuneSection4980hCount)
        Me.TabPage3.Controls.Add(Me.AugALEmemberCount)
        Me.TabPage3.Controls.Add(Me.MaySection4980hCount)
        Me.TabPage3.Controls.Add(Me.AprSection4980hCount)
        Me.TabPage3.Controls.Add(Me.MarSection4980hCount)
        Me.TabPage3.Controls.Add(Me.FebSection4980hCount)
        Me.TabPage3.Controls.Add(Me.JulyALEmemberCount)
        Me.TabPage3.Controls.Add(Me.JuneALEmemberCount)
        Me.TabPage3.Controls.Add(Me.FebALEmemberCount)
        Me.TabPage3.Controls.Add(Me.MarALEmemberCount)
        Me.TabPage3.Controls.Add(Me.JanSection4980hCount)
        Me.TabPage3.Controls.Add(Me.AprALEmemberCount)
        Me.TabPage3.Controls.Add(Me.MayALEmemberCount)
        Me.TabPage3.Controls.Add(Me.JanALEmemberCount)
        Me.TabPage3.Controls.Add(Me.panl3)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(804, 445)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Part Ⅲ"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox3.Location = New System.Drawing.Point(569, 76)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(1, 376)
        Me.TextBox3.TabIndex = 231231355
        '
        'SetpAggregatedGroup
        '
        Me.SetpAggregatedGroup.AutoSize = True
        Me.SetpAggregatedGroup.Location = New System.Drawing.Point(625, 330)
        Me.SetpAggregatedGroup.Name = "SetpAggregatedGroup"
        Me.SetpAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.SetpAggregatedGroup.TabIndex = 50
        Me.SetpAggregatedGroup.UseVisualStyleBackColor = True
        '
        'OtcAggregatedGroup
        '
        Me.OtcAggregatedGroup.AutoSize = True
        Me.OtcAggregatedGroup.Location = New System.Drawing.Point(625, 359)
        Me.OtcAggregatedGroup.Name = "OtcAggregatedGroup"
        Me.OtcAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.OtcAggregatedGroup.TabIndex = 55
        Me.OtcAggregatedGroup.UseVisualStyleBackColor = True
        '
        'NovAggregatedGroup
        '
        Me.NovAggregatedGroup.AutoSize = True
        Me.NovAggregatedGroup.Location = New System.Drawing.Point(625, 391)
        Me.NovAggregatedGroup.Name = "NovAggregatedGroup"
        Me.NovAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.NovAggregatedGroup.TabIndex = 60
        Me.NovAggregatedGroup.UseVisualStyleBackColor = True
        '
        'JuneAggregatedGroup
        '
        Me.JuneAggregatedGroup.AutoSize = True
        Me.JuneAggregatedGroup.Location = New System.Drawing.Point(625, 246)
        Me.JuneAggregatedGroup.Name = "JuneAggregatedGroup"
        Me.JuneAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.JuneAggregatedGroup.TabIndex = 35
        Me.JuneAggregatedGroup.UseVisualStyleBackColor = True
        '
        'AugAggregatedGroup
        '
        Me.AugAggregatedGroup.AutoSize = True
        Me.AugAggregatedGroup.Location = New System.Drawing.Point(625, 303)
        Me.AugAggregatedGroup.Name = "AugAggregatedGroup"
        Me.AugAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.AugAggregatedGroup.TabIndex = 45
        Me.AugAggregatedGroup.UseVisualStyleBackColor = True
        '
        'JulyAggregatedGroup
        '
        Me.JulyAggregatedGroup.AutoSize = True
        Me.JulyAggregatedGroup.Location = New System.Drawing.Point(625, 272)
        Me.JulyAggregatedGroup.Name = "JulyAggregatedGroup"
        Me.JulyAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.JulyAggregatedGroup.TabIndex = 40
        Me.JulyAggregatedGroup.UseVisualStyleBackColor = True
        '
        'DecAggregatedGroup
        '
        Me.DecAggregatedGroup.AutoSize = True
        Me.DecAggregatedGroup.Location = New System.Drawing.Point(625, 420)
        Me.DecAggregatedGroup.Name = "DecAggregatedGroup"
        Me.DecAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.DecAggregatedGroup.TabIndex = 65
        Me.DecAggregatedGroup.UseVisualStyleBackColor = True
        '
        'MayAggregatedGroup
        '
        Me.MayAggregatedGroup.AutoSize = True
        Me.MayAggregatedGroup.Location = New System.Drawing.Point(625, 215)
        Me.MayAggregatedGroup.Name = "MayAggregatedGroup"
        Me.MayAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.MayAggregatedGroup.TabIndex = 30
        Me.MayAggregatedGroup.UseVisualStyleBackColor = True
        '
        'AprAggregatedGroup
        '
        Me.AprAggregatedGroup.AutoSize = True
        Me.AprAggregatedGroup.Location = New System.Drawing.Point(625, 189)
        Me.AprAggregatedGroup.Name = "AprAggregatedGroup"
        Me.AprAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.AprAggregatedGroup.TabIndex = 25
        Me.AprAggregatedGroup.UseVisualStyleBackColor = True
        '
        'MarAggregatedGroup
        '
        Me.MarAggregatedGroup.AutoSize = True
        Me.MarAggregatedGroup.Location = New System.Drawing.Point(625, 161)
        Me.MarAggregatedGroup.Name = "MarAggregatedGroup"
        Me.MarAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.MarAggregatedGroup.TabIndex = 20
        Me.MarAggregatedGroup.UseVisualStyleBackColor = True
        '
        'FebAggregatedGroup
        '
        Me.FebAggregatedGroup.AutoSize = True
        Me.FebAggregatedGroup.Location = New System.Drawing.Point(625, 134)
        Me.FebAggregatedGroup.Name = "FebAggregatedGroup"
        Me.FebAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.FebAggregatedGroup.TabIndex = 15
        Me.FebAggregatedGroup.UseVisualStyleBackColor = True
        '
        'JanAggregatedGroup
        '
        Me.JanAggregatedGroup.AutoSize = True
        Me.JanAggregatedGroup.Location = New System.Drawing.Point(625, 107)
        Me.JanAggregatedGroup.Name = "JanAggregatedGroup"
        Me.JanAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.JanAggregatedGroup.TabIndex = 10
        Me.JanAggregatedGroup.UseVisualStyleBackColor = True
        '
        'AllAggregatedGroup
        '
        Me.AllAggregatedGroup.AutoSize = True
        Me.AllAggregatedGroup.Location = New System.Drawing.Point(625, 85)
        Me.AllAggregatedGroup.Name = "AllAggregatedGroup"
        Me.AllAggregatedGroup.Size = New System.Drawing.Size(15, 14)
        Me.AllAggregatedGroup.TabIndex = 5
        Me.AllAggregatedGroup.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox2.Location = New System.Drawing.Point(298, 76)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(1, 376)
        Me.TextBox2.TabIndex = 231231341
        '
        'DecEssentialOfferNo
        '
        Me.DecEssentialOfferNo.AutoSize = True
        Me.DecEssentialOfferNo.Location = New System.Drawing.Point(236, 422)
        Me.DecEssentialOfferNo.Name = "DecEssentialOfferNo"
        Me.DecEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.DecEssentialOfferNo.TabIndex = 62
        Me.DecEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'DecEssentialOfferYes
        '
        Me.DecEssentialOfferYes.AutoSize = True
        Me.DecEssentialOfferYes.Location = New System.Drawing.Point(170, 422)
        Me.DecEssentialOfferYes.Name = "DecEssentialOfferYes"
        Me.DecEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.DecEssentialOfferYes.TabIndex = 61
        Me.DecEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'NovEssentialOfferNo
        '
        Me.NovEssentialOfferNo.AutoSize = True
        Me.NovEssentialOfferNo.Location = New System.Drawing.Point(236, 397)
        Me.NovEssentialOfferNo.Name = "NovEssentialOfferNo"
        Me.NovEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.NovEssentialOfferNo.TabIndex = 57
        Me.NovEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'NovEssentialOfferYes
        '
        Me.NovEssentialOfferYes.AutoSize = True
        Me.NovEssentialOfferYes.Location = New System.Drawing.Point(170, 397)
        Me.NovEssentialOfferYes.Name = "NovEssentialOfferYes"
        Me.NovEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.NovEssentialOfferYes.TabIndex = 56
        Me.NovEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'JulyEssentialOfferNo
        '
        Me.JulyEssentialOfferNo.AutoSize = True
        Me.JulyEssentialOfferNo.Location = New System.Drawing.Point(236, 269)
        Me.JulyEssentialOfferNo.Name = "JulyEssentialOfferNo"
        Me.JulyEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.JulyEssentialOfferNo.TabIndex = 37
        Me.JulyEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'SepEssentialOfferYes
        '
        Me.SepEssentialOfferYes.AutoSize = True
        Me.SepEssentialOfferYes.Location = New System.Drawing.Point(170, 334)
        Me.SepEssentialOfferYes.Name = "SepEssentialOfferYes"
        Me.SepEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.SepEssentialOfferYes.TabIndex = 46
        Me.SepEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'SepEssentialOfferNo
        '
        Me.SepEssentialOfferNo.AutoSize = True
        Me.SepEssentialOfferNo.Location = New System.Drawing.Point(236, 335)
        Me.SepEssentialOfferNo.Name = "SepEssentialOfferNo"
        Me.SepEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.SepEssentialOfferNo.TabIndex = 47
        Me.SepEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'OctEssentialOfferYes
        '
        Me.OctEssentialOfferYes.AutoSize = True
        Me.OctEssentialOfferYes.Location = New System.Drawing.Point(170, 366)
        Me.OctEssentialOfferYes.Name = "OctEssentialOfferYes"
        Me.OctEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.OctEssentialOfferYes.TabIndex = 51
        Me.OctEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'OctEssentialOfferNo
        '
        Me.OctEssentialOfferNo.AutoSize = True
        Me.OctEssentialOfferNo.Location = New System.Drawing.Point(236, 366)
        Me.OctEssentialOfferNo.Name = "OctEssentialOfferNo"
        Me.OctEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.OctEssentialOfferNo.TabIndex = 52
        Me.OctEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'AugEssentialOfferYes
        '
        Me.AugEssentialOfferYes.AutoSize = True
        Me.AugEssentialOfferYes.Location = New System.Drawing.Point(170, 301)
        Me.AugEssentialOfferYes.Name = "AugEssentialOfferYes"
        Me.AugEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.AugEssentialOfferYes.TabIndex = 41
        Me.AugEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'AugEssentialOfferNo
        '
        Me.AugEssentialOfferNo.AutoSize = True
        Me.AugEssentialOfferNo.Location = New System.Drawing.Point(236, 301)
        Me.AugEssentialOfferNo.Name = "AugEssentialOfferNo"
        Me.AugEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.AugEssentialOfferNo.TabIndex = 42
        Me.AugEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'JulyEssentialOfferYes
        '
        Me.JulyEssentialOfferYes.AutoSize = True
        Me.JulyEssentialOfferYes.Location = New System.Drawing.Point(170, 270)
        Me.JulyEssentialOfferYes.Name = "JulyEssentialOfferYes"
        Me.JulyEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.JulyEssentialOfferYes.TabIndex = 36
        Me.JulyEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'JuneEssentialOfferNo
        '
        Me.JuneEssentialOfferNo.AutoSize = True
        Me.JuneEssentialOfferNo.Location = New System.Drawing.Point(236, 242)
        Me.JuneEssentialOfferNo.Name = "JuneEssentialOfferNo"
        Me.JuneEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.JuneEssentialOfferNo.TabIndex = 32
        Me.JuneEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'JuneEssentialOfferYes
        '
        Me.JuneEssentialOfferYes.AutoSize = True
        Me.JuneEssentialOfferYes.Location = New System.Drawing.Point(170, 242)
        Me.JuneEssentialOfferYes.Name = "JuneEssentialOfferYes"
        Me.JuneEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.JuneEssentialOfferYes.TabIndex = 31
        Me.JuneEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'MayEssentialOfferNo
        '
        Me.MayEssentialOfferNo.AutoSize = True
        Me.MayEssentialOfferNo.Location = New System.Drawing.Point(236, 215)
        Me.MayEssentialOfferNo.Name = "MayEssentialOfferNo"
        Me.MayEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.MayEssentialOfferNo.TabIndex = 27
        Me.MayEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'MayEssentialOfferYes
        '
        Me.MayEssentialOfferYes.AutoSize = True
        Me.MayEssentialOfferYes.Location = New System.Drawing.Point(170, 215)
        Me.MayEssentialOfferYes.Name = "MayEssentialOfferYes"
        Me.MayEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.MayEssentialOfferYes.TabIndex = 26
        Me.MayEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'AprEssentialOfferNo
        '
        Me.AprEssentialOfferNo.AutoSize = True
        Me.AprEssentialOfferNo.Location = New System.Drawing.Point(236, 190)
        Me.AprEssentialOfferNo.Name = "AprEssentialOfferNo"
        Me.AprEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.AprEssentialOfferNo.TabIndex = 22
        Me.AprEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'AprEssentialOfferYes
        '
        Me.AprEssentialOfferYes.AutoSize = True
        Me.AprEssentialOfferYes.Location = New System.Drawing.Point(170, 189)
        Me.AprEssentialOfferYes.Name = "AprEssentialOfferYes"
        Me.AprEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.AprEssentialOfferYes.TabIndex = 21
        Me.AprEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'MarEssentialOfferNo
        '
        Me.MarEssentialOfferNo.AutoSize = True
        Me.MarEssentialOfferNo.Location = New System.Drawing.Point(236, 162)
        Me.MarEssentialOfferNo.Name = "MarEssentialOfferNo"
        Me.MarEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.MarEssentialOfferNo.TabIndex = 17
        Me.MarEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'MarEssentialOfferYes
        '
        Me.MarEssentialOfferYes.AutoSize = True
        Me.MarEssentialOfferYes.Location = New System.Drawing.Point(170, 162)
        Me.MarEssentialOfferYes.Name = "MarEssentialOfferYes"
        Me.MarEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.MarEssentialOfferYes.TabIndex = 16
        Me.MarEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'FebEssentialOfferNo
        '
        Me.FebEssentialOfferNo.AutoSize = True
        Me.FebEssentialOfferNo.Location = New System.Drawing.Point(236, 135)
        Me.FebEssentialOfferNo.Name = "FebEssentialOfferNo"
        Me.FebEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.FebEssentialOfferNo.TabIndex = 12
        Me.FebEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'FebEssentialOfferYes
        '
        Me.FebEssentialOfferYes.AutoSize = True
        Me.FebEssentialOfferYes.Location = New System.Drawing.Point(170, 135)
        Me.FebEssentialOfferYes.Name = "FebEssentialOfferYes"
        Me.FebEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.FebEssentialOfferYes.TabIndex = 11
        Me.FebEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'JanEssentialOfferNo
        '
        Me.JanEssentialOfferNo.AutoSize = True
        Me.JanEssentialOfferNo.Location = New System.Drawing.Point(236, 110)
        Me.JanEssentialOfferNo.Name = "JanEssentialOfferNo"
        Me.JanEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.JanEssentialOfferNo.TabIndex = 7
        Me.JanEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'AllEssentialOfferNo
        '
        Me.AllEssentialOfferNo.AutoSize = True
        Me.AllEssentialOfferNo.Location = New System.Drawing.Point(236, 85)
        Me.AllEssentialOfferNo.Name = "AllEssentialOfferNo"
        Me.AllEssentialOfferNo.Size = New System.Drawing.Size(15, 14)
        Me.AllEssentialOfferNo.TabIndex = 2
        Me.AllEssentialOfferNo.UseVisualStyleBackColor = True
        '
        'JanEssentialOfferYes
        '
        Me.JanEssentialOfferYes.AutoSize = True
        Me.JanEssentialOfferYes.Location = New System.Drawing.Point(170, 110)
        Me.JanEssentialOfferYes.Name = "JanEssentialOfferYes"
        Me.JanEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.JanEssentialOfferYes.TabIndex = 6
        Me.JanEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'AllEssentialOfferYes
        '
        Me.AllEssentialOfferYes.AutoSize = True
        Me.AllEssentialOfferYes.Location = New System.Drawing.Point(170, 85)
        Me.AllEssentialOfferYes.Name = "AllEssentialOfferYes"
        Me.AllEssentialOfferYes.Size = New System.Drawing.Size(15, 14)
        Me.AllEssentialOfferYes.TabIndex = 1
        Me.AllEssentialOfferYes.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox1.Location = New System.Drawing.Point(442, 76)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(1, 376)
        Me.TextBox1.TabIndex = 0
        '
        'DecSection4980hCount
        '
        Me.DecSection4980hCount.Location = New System.Drawing.Point(314, 415)
        Me.DecSection4980hCount.MaxLength = 9
        Me.DecSection4980hCount.Name = "DecSection4980hCount"
        Me.DecSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.DecSection4980hCount.TabIndex = 63
        '
        'AllSection4980hCount
        '
        Me.AllSection4980hCount.Location = New System.Drawing.Point(314, 79)
        Me.AllSection4980hCount.MaxLength = 9
        Me.AllSection4980hCount.Name = "AllSection4980hCount"
        Me.AllSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.AllSection4980hCount.TabIndex = 3
        '
        'NovSection4980hCount
        '
        Me.NovSection4980hCount.Location = New System.Drawing.Point(314, 389)
        Me.NovSection4980hCount.MaxLength = 9
        Me.NovSection4980hCount.Name = "NovSection4980hCount"
        Me.NovSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.NovSection4980hCount.TabIndex = 58
        '
        'AllALEmemberCount
        '
        Me.AllALEmemberCount.Location = New System.Drawing.Point(451, 79)
        Me.AllALEmemberCount.MaxLength = 9
        Me.AllALEmemberCount.Name = "AllALEmemberCount"
        Me.AllALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.AllALEmemberCount.TabIndex = 4
        '
        'OtcSection4980hCount
        '
        Me.OtcSection4980hCount.Location = New System.Drawing.Point(314, 358)
        Me.OtcSection4980hCount.MaxLength = 9
        Me.OtcSection4980hCount.Name = "OtcSection4980hCount"
        Me.OtcSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.OtcSection4980hCount.TabIndex = 53
        '
        'DecALEmemberCount
        '
        Me.DecALEmemberCount.Location = New System.Drawing.Point(452, 416)
        Me.DecALEmemberCount.MaxLength = 9
        Me.DecALEmemberCount.Name = "DecALEmemberCount"
        Me.DecALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.DecALEmemberCount.TabIndex = 64
        '
        'SetpSection4980hCount
        '
        Me.SetpSection4980hCount.Location = New System.Drawing.Point(314, 329)
        Me.SetpSection4980hCount.MaxLength = 9
        Me.SetpSection4980hCount.Name = "SetpSection4980hCount"
        Me.SetpSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.SetpSection4980hCount.TabIndex = 48
        '
        'NovALEmemberCount
        '
        Me.NovALEmemberCount.Location = New System.Drawing.Point(452, 389)
        Me.NovALEmemberCount.MaxLength = 9
        Me.NovALEmemberCount.Name = "NovALEmemberCount"
        Me.NovALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.NovALEmemberCount.TabIndex = 59
        '
        'AugSection4980hCount
        '
        Me.AugSection4980hCount.Location = New System.Drawing.Point(314, 298)
        Me.AugSection4980hCount.MaxLength = 9
        Me.AugSection4980hCount.Name = "AugSection4980hCount"
        Me.AugSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.AugSection4980hCount.TabIndex = 43
        '
        'OtcALEmemberCount
        '
        Me.OtcALEmemberCount.Location = New System.Drawing.Point(451, 357)
        Me.OtcALEmemberCount.MaxLength = 9
        Me.OtcALEmemberCount.Name = "OtcALEmemberCount"
        Me.OtcALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.OtcALEmemberCount.TabIndex = 54
        '
        'JulySection4980hCount
        '
        Me.JulySection4980hCount.Location = New System.Drawing.Point(314, 266)
        Me.JulySection4980hCount.MaxLength = 9
        Me.JulySection4980hCount.Name = "JulySection4980hCount"
        Me.JulySection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.JulySection4980hCount.TabIndex = 38
        '
        'SetpALEmemberCount
        '
        Me.SetpALEmemberCount.Location = New System.Drawing.Point(451, 328)
        Me.SetpALEmemberCount.MaxLength = 9
        Me.SetpALEmemberCount.Name = "SetpALEmemberCount"
        Me.SetpALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.SetpALEmemberCount.TabIndex = 49
        '
        'JuneSection4980hCount
        '
        Me.JuneSection4980hCount.Location = New System.Drawing.Point(314, 239)
        Me.JuneSection4980hCount.MaxLength = 9
        Me.JuneSection4980hCount.Name = "JuneSection4980hCount"
        Me.JuneSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.JuneSection4980hCount.TabIndex = 33
        '
        'AugALEmemberCount
        '
        Me.AugALEmemberCount.Location = New System.Drawing.Point(451, 297)
        Me.AugALEmemberCount.MaxLength = 9
        Me.AugALEmemberCount.Name = "AugALEmemberCount"
        Me.AugALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.AugALEmemberCount.TabIndex = 44
        '
        'MaySection4980hCount
        '
        Me.MaySection4980hCount.Location = New System.Drawing.Point(314, 212)
        Me.MaySection4980hCount.MaxLength = 9
        Me.MaySection4980hCount.Name = "MaySection4980hCount"
        Me.MaySection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.MaySection4980hCount.TabIndex = 28
        '
        'AprSection4980hCount
        '
        Me.AprSection4980hCount.Location = New System.Drawing.Point(314, 186)
        Me.AprSection4980hCount.MaxLength = 9
        Me.AprSection4980hCount.Name = "AprSection4980hCount"
        Me.AprSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.AprSection4980hCount.TabIndex = 23
        '
        'MarSection4980hCount
        '
        Me.MarSection4980hCount.Location = New System.Drawing.Point(314, 161)
        Me.MarSection4980hCount.MaxLength = 9
        Me.MarSection4980hCount.Name = "MarSection4980hCount"
        Me.MarSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.MarSection4980hCount.TabIndex = 18
        '
        'FebSection4980hCount
        '
        Me.FebSection4980hCount.Location = New System.Drawing.Point(314, 134)
        Me.FebSection4980hCount.MaxLength = 9
        Me.FebSection4980hCount.Name = "FebSection4980hCount"
        Me.FebSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.FebSection4980hCount.TabIndex = 13
        '
        'JulyALEmemberCount
        '
        Me.JulyALEmemberCount.Location = New System.Drawing.Point(452, 268)
        Me.JulyALEmemberCount.MaxLength = 9
        Me.JulyALEmemberCount.Name = "JulyALEmemberCount"
        Me.JulyALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.JulyALEmemberCount.TabIndex = 39
        '
        'JuneALEmemberCount
        '
        Me.JuneALEmemberCount.Location = New System.Drawing.Point(451, 239)
        Me.JuneALEmemberCount.MaxLength = 9
        Me.JuneALEmemberCount.Name = "JuneALEmemberCount"
        Me.JuneALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.JuneALEmemberCount.TabIndex = 34
        '
        'FebALEmemberCount
        '
        Me.FebALEmemberCount.Location = New System.Drawing.Point(451, 132)
        Me.FebALEmemberCount.MaxLength = 9
        Me.FebALEmemberCount.Name = "FebALEmemberCount"
        Me.FebALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.FebALEmemberCount.TabIndex = 14
        '
        'MarALEmemberCount
        '
        Me.MarALEmemberCount.Location = New System.Drawing.Point(451, 159)
        Me.MarALEmemberCount.MaxLength = 9
        Me.MarALEmemberCount.Name = "MarALEmemberCount"
        Me.MarALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.MarALEmemberCount.TabIndex = 19
        '
        'JanSection4980hCount
        '
        Me.JanSection4980hCount.Location = New System.Drawing.Point(314, 107)
        Me.JanSection4980hCount.MaxLength = 9
        Me.JanSection4980hCount.Name = "JanSection4980hCount"
        Me.JanSection4980hCount.Size = New System.Drawing.Size(114, 20)
        Me.JanSection4980hCount.TabIndex = 8
        '
        'AprALEmemberCount
        '
        Me.AprALEmemberCount.Location = New System.Drawing.Point(451, 187)
        Me.AprALEmemberCount.MaxLength = 9
        Me.AprALEmemberCount.Name = "AprALEmemberCount"
        Me.AprALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.AprALEmemberCount.TabIndex = 24
        '
        'MayALEmemberCount
        '
        Me.MayALEmemberCount.Location = New System.Drawing.Point(451, 213)
        Me.MayALEmemberCount.MaxLength = 9
        Me.MayALEmemberCount.Name = "MayALEmemberCount"
        Me.MayALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.MayALEmemberCount.TabIndex = 29
        '
        'JanALEmemberCount
        '
        Me.JanALEmemberCount.Location = New System.Drawing.Point(451, 104)
        Me.JanALEmemberCount.MaxLength = 9
        Me.JanALEmemberCount.Name = "JanALEmemberCount"
        Me.JanALEmemberCount.Size = New System.Drawing.Size(114, 20)
        Me.JanALEmemberCount.TabIndex = 9
        '
        'panl3
        '
        Me.panl3.BackColor = System.Drawing.Color.DarkGray
        Me.panl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panl3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.panl3.Location = New System.Drawing.Point(685, 76)
        Me.panl3.Name = "panl3"
        Me.panl3.Size = New System.Drawing.Size(119, 372)
        Me.panl3.TabIndex = 121211
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label84)
        Me.Panel8.Controls.Add(Me.Label88)
        Me.Panel8.Controls.Add(Me.Label89)
        Me.Panel8.Controls.Add(Me.Label90)
        Me.Panel8.Controls.Add(Me.Label91)
        Me.Panel8.Controls.Add(Me.Label92)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Controls.Add(Me.Label78)
        Me.Panel8.Controls.Add(Me.Label79)
        Me.Panel8.Controls.Add(Me.Label77)
        Me.Panel8.Controls.Add(Me.Label86)
        Me.Panel8.Controls.Add(Me.Label73)
        Me.Panel8.Controls.Add(Me.Label87)
        Me.Panel8.Controls.Add(Me.Label83)
        Me.Panel8.Controls.Add(Me.Label74)
        Me.Panel8.Controls.Add(Me.Label75)
        Me.Panel8.Controls.Add(Me.Label76)
        Me.Panel8.Controls.Add(Me.Label65)
        Me.Panel8.Controls.Add(Me.Label82)
        Me.Panel8.Controls.Add(Me.Label80)
        Me.Panel8.Controls.Add(Me.Label70)
        Me.Panel8.Controls.Add(Me.Label72)
        Me.Panel8.Controls.Add(Me.Label66)
        Me.Panel8.Controls.Add(Me.Label67)
        Me.Panel8.Controls.Add(Me.Label81)
        Me.Panel8.Controls.Add(Me.Label85)
        Me.Panel8.Location = New System.Drawing.Point(1, 76)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(135, 376)
        Me.Panel8.TabIndex = 121211
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(67, 343)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(23, 15)
        Me.Label84.TabIndex = 11
        Me.Label84.Text = "Dec"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(66, 314)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(25, 15)
        Me.Label88.TabIndex = 12
        Me.Label88.Text = "Nov"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(66, 283)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 15)
        Me.Label89.TabIndex = 13
        Me.Label89.Text = "Oct"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(66, 253)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(25, 15)
        Me.Label90.TabIndex = 14
        Me.Label90.Text = "Sept"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(66, 225)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 15)
        Me.Label91.TabIndex = 15
        Me.Label91.Text = "Aug"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(65, 192)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(25, 15)
        Me.Label92.TabIndex = 16
        Me.Label92.Text = "July"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(66, 164)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(27, 15)
        Me.Label93.TabIndex = 17
        Me.Label93.Text = "June"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(68, 133)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(26, 15)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "May"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(5, 343)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(19, 14)
        Me.Label79.TabIndex = 11
        Me.Label79.Text = "35"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(68, 108)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(21, 15)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "Apr"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(5, 108)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(19, 14)
        Me.Label86.TabIndex = 18
        Me.Label86.Text = "27"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(66, 52)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(23, 15)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "Feb"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(5, 80)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(19, 14)
        Me.Label87.TabIndex = 19
        Me.Label87.Text = "26"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(67, 79)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 15)
        Me.Label83.TabIndex = 15
        Me.Label83.Text = "Mar"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(6, 314)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(19, 14)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "34"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(6, 283)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(19, 14)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "33"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(6, 253)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(19, 14)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "32"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(19, 14)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "23"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(5, 28)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(19, 14)
        Me.Label82.TabIndex = 14
        Me.Label82.Text = "24"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(66, 30)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(22, 15)
        Me.Label80.TabIndex = 12
        Me.Label80.Text = "Jan"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(5, 224)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(19, 14)
        Me.Label70.TabIndex = 3
        Me.Label70.Text = "31"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(5, 134)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(19, 14)
        Me.Label72.TabIndex = 4
        Me.Label72.Text = "28"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 195)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(19, 14)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "30"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(5, 165)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(19, 14)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "29"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(42, 7)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(63, 15)
        Me.Label81.TabIndex = 13
        Me.Label81.Text = "All 12 months"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(5, 52)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(19, 14)
        Me.Label85.TabIndex = 17
        Me.Label85.Text = "25"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Yes)
        Me.Panel7.Controls.Add(Me.Label60)
        Me.Panel7.Location = New System.Drawing.Point(134, 57)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(165, 19)
        Me.Panel7.TabIndex = 121211
        '
        'Yes
        '
        Me.Yes.AutoSize = True
        Me.Yes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Yes.Location = New System.Drawing.Point(32, 3)
        Me.Yes.Name = "Yes"
        Me.Yes.Size = New System.Drawing.Size(27, 14)
        Me.Yes.TabIndex = 23
        Me.Yes.Text = "Yes"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(98, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(21, 14)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "No"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Location = New System.Drawing.Point(298, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(145, 57)
        Me.Panel3.TabIndex = 1313111
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 7)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(22, 14)
        Me.Label61.TabIndex = 22
        Me.Label61.Text = "(b)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(34, 7)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(108, 45)
        Me.Label68.TabIndex = 17
        Me.Label68.Text = "Section 4980H Full-Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Employee Count for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          ALE Member"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.Label71)
        Me.Panel4.Location = New System.Drawing.Point(441, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(129, 57)
        Me.Panel4.TabIndex = 231231313
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(7, 7)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 14)
        Me.Label58.TabIndex = 4
        Me.Label58.Text = "(c)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(35, 7)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(72, 45)
        Me.Label71.TabIndex = 20
        Me.Label71.Text = "Total Employee" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Count  for ALE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      Member" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label63)
        Me.Panel5.Controls.Add(Me.Label69)
        Me.Panel5.Location = New System.Drawing.Point(569, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(116, 57)
        Me.Panel5.TabIndex = 121211
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(15, 8)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(22, 14)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "(d)"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(37, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(69, 30)
        Me.Label69.TabIndex = 18
        Me.Label69.Text = "    Aggregated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Group Indicator"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label59)
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Location = New System.Drawing.Point(684, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(119, 57)
        Me.Panel6.TabIndex = 121211
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 8)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 14)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "(e)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(34, 9)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 15)
        Me.Label64.TabIndex = 25
        Me.Label64.Text = "Reserved"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Location = New System.Drawing.Point(134, 19)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(170, 39)
        Me.Panel2.TabIndex = 121211
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(3, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(21, 14)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "(a)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(28, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(129, 30)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "Minimum Essential Coverage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                Offer Indicator"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(-2, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(138, 57)
        Me.Panel1.TabIndex = 131313
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(68, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(200, 14)
        Me.Label55.TabIndex = 1456456
        Me.Label55.Text = "ALE Member Information—Monthly"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(6, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(64, 14)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Party Ⅲ："
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Silver
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.Panel14)
        Me.TabPage4.Controls.Add(Me.Panel13)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(804, 445)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Part Ⅳ"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.EIN50)
        Me.Panel14.Controls.Add(Me.EIN44)
        Me.Panel14.Controls.Add(Me.EIN49)
        Me.Panel14.Controls.Add(Me.EIN48)
        Me.Panel14.Controls.Add(Me.EIN47)
        Me.Panel14.Controls.Add(Me.EIN46)
        Me.Panel14.Controls.Add(Me.EIN45)
        Me.Panel14.Controls.Add(Me.EIN43)
        Me.Panel14.Controls.Add(Me.EIN37)
        Me.Panel14.Controls.Add(Me.EIN38)
        Me.Panel14.Controls.Add(Me.EIN39)
        Me.Panel14.Controls.Add(Me.EIN40)
        Me.Panel14.Controls.Add(Me.EIN41)
        Me.Panel14.Controls.Add(Me.EIN42)
        Me.Panel14.Controls.Add(Me.EIN36)
        Me.Panel14.Controls.Add(Me.Name49)
        Me.Panel14.Controls.Add(Me.Name50)
        Me.Panel14.Controls.Add(Me.Name44)
        Me.Panel14.Controls.Add(Me.Name45)
        Me.Panel14.Controls.Add(Me.Name46)
        Me.Panel14.Controls.Add(Me.Name43)
        Me.Panel14.Controls.Add(Me.Name48)
        Me.Panel14.Controls.Add(Me.Name37)
        Me.Panel14.Controls.Add(Me.Name38)
        Me.Panel14.Controls.Add(Me.Name39)
        Me.Panel14.Controls.Add(Me.Name40)
        Me.Panel14.Controls.Add(Me.Name41)
        Me.Panel14.Controls.Add(Me.Name47)
        Me.Panel14.Controls.Add(Me.Name42)
        Me.Panel14.Controls.Add(Me.Name36)
        Me.Panel14.Controls.Add(Me.Label114)
        Me.Panel14.Controls.Add(Me.Label113)
        Me.Panel14.Controls.Add(Me.Label112)
        Me.Panel14.Controls.Add(Me.Label111)
        Me.Panel14.Controls.Add(Me.Label110)
        Me.Panel14.Controls.Add(Me.Label109)
        Me.Panel14.Controls.Add(Me.Label108)
        Me.Panel14.Controls.Add(Me.Label107)
        Me.Panel14.Controls.Add(Me.Label106)
        Me.Panel14.Controls.Add(Me.Label105)
        Me.Panel14.Controls.Add(Me.Label104)
        Me.Panel14.Controls.Add(Me.Label103)
        Me.Panel14.Controls.Add(Me.Label102)
        Me.Panel14.Controls.Add(Me.Label101)
        Me.Panel14.Controls.Add(Me.Label98)
        Me.Panel14.Controls.Add(Me.Label97)
        Me.Panel14.Controls.Add(Me.Label96)
        Me.Panel14.Location = New System.Drawing.Point(-2, 32)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(414, 408)
        Me.Panel14.TabIndex = 11111
        '
        'EIN50
        '
        Me.EIN50.Location = New System.Drawing.Point(276, 381)
        Me.EIN50.MaxLength = 10
        Me.EIN50.Name = "EIN50"
        Me.EIN50.Size = New System.Drawing.Size(109, 23)
        Me.EIN50.TabIndex = 30
        '
        'EIN44
        '
        Me.EIN44.Location = New System.Drawing.Point(276, 215)
        Me.EIN44.MaxLength = 10
        Me.EIN44.Name = "EIN44"
        Me.EIN44.Size = New System.Drawing.Size(109, 23)
        Me.EIN44.TabIndex = 18
        '
        'EIN49
        '
        Me.EIN49.Location = New System.Drawing.Point(276, 353)
        Me.EIN49.MaxLength = 10
        Me.EIN49.Name = "EIN49"
        Me.EIN49.Size = New System.Drawing.Size(109, 23)
        Me.EIN49.TabIndex = 28
        '
        'EIN48
        '
        Me.EIN48.Location = New System.Drawing.Point(276, 326)
        Me.EIN48.MaxLength = 10
        Me.EIN48.Name = "EIN48"
        Me.EIN48.Size = New System.Drawing.Size(109, 23)
        Me.EIN48.TabIndex = 26
        '
        'EIN47
        '
        Me.EIN47.Location = New System.Drawing.Point(276, 298)
        Me.EIN47.MaxLength = 10
        Me.EIN47.Name = "EIN47"
        Me.EIN47.Size = New System.Drawing.Size(109, 23)
        Me.EIN47.TabIndex = 24
        '
        'EIN46
        '
        Me.EIN46.Location = New System.Drawing.Point(276, 269)
        Me.EIN46.MaxLength = 10
        Me.EIN46.Name = "EIN46"
        Me.EIN46.Size = New System.Drawing.Size(109, 23)
        Me.EIN46.TabIndex = 22
        '
        'EIN45
        '
        Me.EIN45.Location = New System.Drawing.Point(276, 242)
        Me.EIN45.MaxLength = 10
        Me.EIN45.Name = "EIN45"
        Me.EIN45.Size = New System.Drawing.Size(109, 23)
        Me.EIN45.TabIndex = 20
        '
        'EIN43
        '
        Me.EIN43.Location = New System.Drawing.Point(276, 190)
        Me.EIN43.MaxLength = 10
        Me.EIN43.Name = "EIN43"
        Me.EIN43.Size = New System.Drawing.Size(109, 23)
        Me.EIN43.TabIndex = 16
        '
        'EIN37
        '
        Me.EIN37.Location = New System.Drawing.Point(276, 43)
        Me.EIN37.MaxLength = 10
        Me.EIN37.Name = "EIN37"
        Me.EIN37.Size = New System.Drawing.Size(109, 23)
        Me.EIN37.TabIndex = 4
        '
        'EIN38
        '
        Me.EIN38.Location = New System.Drawing.Point(276, 67)
        Me.EIN38.MaxLength = 10
        Me.EIN38.Name = "EIN38"
        Me.EIN38.Size = New System.Drawing.Size(109, 23)
        Me.EIN38.TabIndex = 6
        '
        'EIN39
        '
        Me.EIN39.Location = New System.Drawing.Point(276, 91)
        Me.EIN39.MaxLength = 10
        Me.EIN39.Name = "EIN39"
        Me.EIN39.Size = New System.Drawing.Size(109, 23)
        Me.EIN39.TabIndex = 8
        '
        'EIN40
        '
        Me.EIN40.Location = New System.Drawing.Point(276, 116)
        Me.EIN40.MaxLength = 10
        Me.EIN40.Name = "EIN40"
        Me.EIN40.Size = New System.Drawing.Size(109, 23)
        Me.EIN40.TabIndex = 10
        '
        'EIN41
        '
        Me.EIN41.Location = New System.Drawing.Point(276, 141)
        Me.EIN41.MaxLength = 10
        Me.EIN41.Name = "EIN41"
        Me.EIN41.Size = New System.Drawing.Size(109, 23)
        Me.EIN41.TabIndex = 12
        '
        'EIN42
        '
        Me.EIN42.Location = New System.Drawing.Point(276, 165)
        Me.EIN42.MaxLength = 10
        Me.EIN42.Name = "EIN42"
        Me.EIN42.Size = New System.Drawing.Size(109, 23)
        Me.EIN42.TabIndex = 14
        '
        'EIN36
        '
        Me.EIN36.Location = New System.Drawing.Point(276, 19)
        Me.EIN36.MaxLength = 10
        Me.EIN36.Name = "EIN36"
        Me.EIN36.Size = New System.Drawing.Size(109, 23)
        Me.EIN36.TabIndex = 2
        '
        'Name49
        '
        Me.Name49.Location = New System.Drawing.Point(56, 352)
        Me.Name49.MaxLength = 40
        Me.Name49.Name = "Name49"
        Me.Name49.Size = New System.Drawing.Size(165, 23)
        Me.Name49.TabIndex = 27
        '
        'Name50
        '
        Me.Name50.Location = New System.Drawing.Point(56, 380)
        Me.Name50.MaxLength = 40
        Me.Name50.Name = "Name50"
        Me.Name50.Size = New System.Drawing.Size(165, 23)
        Me.Name50.TabIndex = 29
        '
        'Name44
        '
        Me.Name44.Location = New System.Drawing.Point(56, 216)
        Me.Name44.MaxLength = 40
        Me.Name44.Name = "Name44"
        Me.Name44.Size = New System.Drawing.Size(165, 23)
        Me.Name44.TabIndex = 17
        '
        'Name45
        '
        Me.Name45.Location = New System.Drawing.Point(56, 242)
        Me.Name45.MaxLength = 40
        Me.Name45.Name = "Name45"
        Me.Name45.Size = New System.Drawing.Size(165, 23)
        Me.Name45.TabIndex = 19
        '
        'Name46
        '
        Me.Name46.Location = New System.Drawing.Point(56, 269)
        Me.Name46.MaxLength = 40
        Me.Name46.Name = "Name46"
        Me.Name46.Size = New System.Drawing.Size(165, 23)
        Me.Name46.TabIndex = 21
        '
        'Name43
        '
        Me.Name43.Location = New System.Drawing.Point(56, 190)
        Me.Name43.MaxLength = 40
        Me.Name43.Name = "Name43"
        Me.Name43.Size = New System.Drawing.Size(165, 23)
        Me.Name43.TabIndex = 15
        '
        'Name48
        '
        Me.Name48.Location = New System.Drawing.Point(56, 325)
        Me.Name48.MaxLength = 40
        Me.Name48.Name = "Name48"
        Me.Name48.Size = New System.Drawing.Size(165, 23)
        Me.Name48.TabIndex = 25
        '
        'Name37
        '
        Me.Name37.Location = New System.Drawing.Point(56, 41)
        Me.Name37.MaxLength = 40
        Me.Name37.Name = "Name37"
        Me.Name37.Size = New System.Drawing.Size(165, 23)
        Me.Name37.TabIndex = 3
        '
        'Name38
        '
        Me.Name38.Location = New System.Drawing.Point(56, 67)
        Me.Name38.MaxLength = 40
        Me.Name38.Name = "Name38"
        Me.Name38.Size = New System.Drawing.Size(165, 23)
        Me.Name38.TabIndex = 5
        '
        'Name39
        '
        Me.Name39.Location = New System.Drawing.Point(56, 91)
        Me.Name39.MaxLength = 40
        Me.Name39.Name = "Name39"
        Me.Name39.Size = New System.Drawing.Size(165, 23)
        Me.Name39.TabIndex = 7
        '
        'Name40
        '
        Me.Name40.Location = New System.Drawing.Point(56, 116)
        Me.Name40.MaxLength = 40
        Me.Name40.Name = "Name40"
        Me.Name40.Size = New System.Drawing.Size(165, 23)
        Me.Name40.TabIndex = 9
        '
        'Name41
        '
        Me.Name41.Location = New System.Drawing.Point(56, 141)
        Me.Name41.MaxLength = 40
        Me.Name41.Name = "Name41"
        Me.Name41.Size = New System.Drawing.Size(165, 23)
        Me.Name41.TabIndex = 11
        '
        'Name47
        '
        Me.Name47.Location = New System.Drawing.Point(56, 296)
        Me.Name47.MaxLength = 40
        Me.Name47.Name = "Name47"
        Me.Name47.Size = New System.Drawing.Size(165, 23)
        Me.Name47.TabIndex = 23
        '
        'Name42
        '
        Me.Name42.Location = New System.Drawing.Point(56, 165)
        Me.Name42.MaxLength = 40
        Me.Name42.Name = "Name42"
        Me.Name42.Size = New System.Drawing.Size(165, 23)
        Me.Name42.TabIndex = 13
        '
        'Name36
        '
        Me.Name36.Location = New System.Drawing.Point(56, 15)
        Me.Name36.MaxLength = 40
        Me.Name36.Name = "Name36"
        Me.Name36.Size = New System.Drawing.Size(165, 23)
        Me.Name36.TabIndex = 1
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(20, 384)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(19, 14)
        Me.Label114.TabIndex = 11111
        Me.Label114.Text = "50"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(20, 357)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(19, 14)
        Me.Label113.TabIndex = 111111
        Me.Label113.Text = "49"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(20, 302)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(19, 14)
        Me.Label112.TabIndex = 11111
        Me.Label112.Text = "47"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(20, 246)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(19, 14)
        Me.Label111.TabIndex = 111111
        Me.Label111.Text = "45"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(20, 193)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(19, 14)
        Me.Label110.TabIndex = 11111
        Me.Label110.Text = "43"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(20, 220)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(19, 14)
        Me.Label109.TabIndex = 11111
        Me.Label109.Text = "44"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(20, 169)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(19, 14)
        Me.Label108.TabIndex = 111111111
        Me.Label108.Text = "42"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(20, 328)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(19, 14)
        Me.Label107.TabIndex = 111111
        Me.Label107.Text = "48"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(20, 275)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(19, 14)
        Me.Label106.TabIndex = 11111
        Me.Label106.Text = "46"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(20, 121)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(19, 14)
        Me.Label105.TabIndex = 111111
        Me.Label105.Text = "40"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(20, 145)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(19, 14)
        Me.Label104.TabIndex = 11111
        Me.Label104.Text = "41"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(20, 71)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(19, 14)
        Me.Label103.TabIndex = 11111
        Me.Label103.Text = "38"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(20, 94)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(19, 14)
        Me.Label102.TabIndex = 11111
        Me.Label102.Text = "39"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(20, 45)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(19, 14)
        Me.Label101.TabIndex = 11111
        Me.Label101.Text = "37"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(20, 20)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(19, 14)
        Me.Label98.TabIndex = 1111
        Me.Label98.Text = "36"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(298, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(31, 16)
        Me.Label97.TabIndex = 111111
        Me.Label97.Text = "EIN"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(98, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(47, 16)
        Me.Label96.TabIndex = 11111
        Me.Label96.Text = "Name"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.EIN65)
        Me.Panel13.Controls.Add(Me.EIN59)
        Me.Panel13.Controls.Add(Me.EIN64)
        Me.Panel13.Controls.Add(Me.EIN63)
        Me.Panel13.Controls.Add(Me.EIN62)
        Me.Panel13.Controls.Add(Me.EIN61)
        Me.Panel13.Controls.Add(Me.EIN60)
        Me.Panel13.Controls.Add(Me.EIN58)
        Me.Panel13.Controls.Add(Me.EIN52)
        Me.Panel13.Controls.Add(Me.EIN53)
        Me.Panel13.Controls.Add(Me.EIN54)
        Me.Panel13.Controls.Add(Me.EIN55)
        Me.Panel13.Controls.Add(Me.EIN56)
        Me.Panel13.Controls.Add(Me.EIN57)
        Me.Panel13.Controls.Add(Me.EIN51)
        Me.Panel13.Controls.Add(Me.Name64)
        Me.Panel13.Controls.Add(Me.Name65)
        Me.Panel13.Controls.Add(Me.Name59)
        Me.Panel13.Controls.Add(Me.Name60)
        Me.Panel13.Controls.Add(Me.Name61)
        Me.Panel13.Controls.Add(Me.Name58)
        Me.Panel13.Controls.Add(Me.Name63)
        Me.Panel13.Controls.Add(Me.Name52)
        Me.Panel13.Controls.Add(Me.Name53)
        Me.Panel13.Controls.Add(Me.Name54)
        Me.Panel13.Controls.Add(Me.Name55)
        Me.Panel13.Controls.Add(Me.Name56)
        Me.Panel13.Controls.Add(Me.Name62)
        Me.Panel13.Controls.Add(Me.Name57)
        Me.Panel13.Controls.Add(Me.Name51)
        Me.Panel13.Controls.Add(Me.Label99)
        Me.Panel13.Controls.Add(Me.Label100)
        Me.Panel13.Controls.Add(Me.Label115)
        Me.Panel13.Controls.Add(Me.Label116)
        Me.Panel13.Controls.Add(Me.Label117)
        Me.Panel13.Controls.Add(Me.Label118)
        Me.Panel13.Controls.Add(Me.Label119)
        Me.Panel13.Controls.Add(Me.Label120)
        Me.Panel13.Controls.Add(Me.Label121)
        Me.Panel13.Controls.Add(Me.Label122)
        Me.Panel13.Controls.Add(Me.Label123)
        Me.Panel13.Controls.Add(Me.Label124)
        Me.Panel13.Controls.Add(Me.Label125)
        Me.Panel13.Controls.Add(Me.Label126)
        Me.Panel13.Controls.Add(Me.Label127)
        Me.Panel13.Controls.Add(Me.Label128)
        Me.Panel13.Controls.Add(Me.Label129)
        Me.Panel13.Location = New System.Drawing.Point(410, 32)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(396, 408)
        Me.Panel13.TabIndex = 111111
        '
        'EIN65
        '
        Me.EIN65.Location = New System.Drawing.Point(267, 378)
        Me.EIN65.MaxLength = 10
        Me.EIN65.Name = "EIN65"
        Me.EIN65.Size = New System.Drawing.Size(109, 23)
        Me.EIN65.TabIndex = 30
        '
        'EIN59
        '
        Me.EIN59.Location = New System.Drawing.Point(267, 220)
        Me.EIN59.MaxLength = 10
        Me.EIN59.Name = "EIN59"
        Me.EIN59.Size = New System.Drawing.Size(109, 23)
        Me.EIN59.TabIndex = 48
        '
        'EIN64
        '
        Me.EIN64.Location = New System.Drawing.Point(267, 350)
        Me.EIN64.MaxLength = 10
        Me.EIN64.Name = "EIN64"
        Me.EIN64.Size = New System.Drawing.Size(109, 23)
        Me.EIN64.TabIndex = 58
        '
        'EIN63
        '
        Me.EIN63.Location = New System.Drawing.Point(267, 321)
        Me.EIN63.MaxLength = 10
        Me.EIN63.Name = "EIN63"
        Me.EIN63.Size = New System.Drawing.Size(109, 23)
        Me.EIN63.TabIndex = 56
        '
        'EIN62
        '
        Me.EIN62.Location = New System.Drawing.Point(267, 294)
        Me.EIN62.MaxLength = 10
        Me.EIN62.Name = "EIN62"
        Me.EIN62.Size = New System.Drawing.Size(109, 23)
        Me.EIN62.TabIndex = 51
        '
        'EIN61
        '
        Me.EIN61.Location = New System.Drawing.Point(267, 270)
        Me.EIN61.MaxLength = 10
        Me.EIN61.Name = "EIN61"
        Me.EIN61.Size = New System.Drawing.Size(109, 23)
        Me.EIN61.TabIndex = 52
        '
        'EIN60
        '
        Me.EIN60.Location = New System.Drawing.Point(267, 246)
        Me.EIN60.MaxLength = 10
        Me.EIN60.Name = "EIN60"
        Me.EIN60.Size = New System.Drawing.Size(109, 23)
        Me.EIN60.TabIndex = 50
        '
        'EIN58
        '
        Me.EIN58.Location = New System.Drawing.Point(267, 195)
        Me.EIN58.MaxLength = 10
        Me.EIN58.Name = "EIN58"
        Me.EIN58.Size = New System.Drawing.Size(109, 23)
        Me.EIN58.TabIndex = 46
        '
        'EIN52
        '
        Me.EIN52.Location = New System.Drawing.Point(267, 43)
        Me.EIN52.MaxLength = 10
        Me.EIN52.Name = "EIN52"
        Me.EIN52.Size = New System.Drawing.Size(109, 23)
        Me.EIN52.TabIndex = 34
        '
        'EIN53
        '
        Me.EIN53.Location = New System.Drawing.Point(267, 68)
        Me.EIN53.MaxLength = 10
        Me.EIN53.Name = "EIN53"
        Me.EIN53.Size = New System.Drawing.Size(109, 23)
        Me.EIN53.TabIndex = 36
        '
        'EIN54
        '
        Me.EIN54.Location = New System.Drawing.Point(267, 93)
        Me.EIN54.MaxLength = 10
        Me.EIN54.Name = "EIN54"
        Me.EIN54.Size = New System.Drawing.Size(109, 23)
        Me.EIN54.TabIndex = 38
        '
        'EIN55
        '
        Me.EIN55.Location = New System.Drawing.Point(267, 118)
        Me.EIN55.MaxLength = 10
        Me.EIN55.Name = "EIN55"
        Me.EIN55.Size = New System.Drawing.Size(109, 23)
        Me.EIN55.TabIndex = 40
        '
        'EIN56
        '
        Me.EIN56.Location = New System.Drawing.Point(267, 144)
        Me.EIN56.MaxLength = 10
        Me.EIN56.Name = "EIN56"
        Me.EIN56.Size = New System.Drawing.Size(109, 23)
        Me.EIN56.TabIndex = 42
        '
        'EIN57
        '
        Me.EIN57.Location = New System.Drawing.Point(267, 170)
        Me.EIN57.MaxLength = 10
        Me.EIN57.Name = "EIN57"
        Me.EIN57.Size = New System.Drawing.Size(109, 23)
        Me.EIN57.TabIndex = 44
        '
        'EIN51
        '
        Me.EIN51.Location = New System.Drawing.Point(267, 19)
        Me.EIN51.MaxLength = 10
        Me.EIN51.Name = "EIN51"
        Me.EIN51.Size = New System.Drawing.Size(109, 23)
        Me.EIN51.TabIndex = 32
        '
        'Name64
        '
        Me.Name64.Location = New System.Drawing.Point(52, 351)
        Me.Name64.MaxLength = 40
        Me.Name64.Name = "Name64"
        Me.Name64.Size = New System.Drawing.Size(165, 23)
        Me.Name64.TabIndex = 57
        '
        'Name65
        '
        Me.Name65.Location = New System.Drawing.Point(52, 379)
        Me.Name65.MaxLength = 40
        Me.Name65.Name = "Name65"
        Me.Name65.Size = New System.Drawing.Size(165, 23)
        Me.Name65.TabIndex = 59
        '
        'Name59
        '
        Me.Name59.Location = New System.Drawing.Point(52, 219)
        Me.Name59.MaxLength = 40
        Me.Name59.Name = "Name59"
        Me.Name59.Size = New System.Drawing.Size(165, 23)
        Me.Name59.TabIndex = 47
        '
        'Name60
        '
        Me.Name60.Location = New System.Drawing.Point(52, 244)
        Me.Name60.MaxLength = 40
        Me.Name60.Name = "Name60"
        Me.Name60.Size = New System.Drawing.Size(165, 23)
        Me.Name60.TabIndex = 49
        '
        'Name61
        '
        Me.Name61.Location = New System.Drawing.Point(52, 270)
        Me.Name61.MaxLength = 40
        Me.Name61.Name = "Name61"
        Me.Name61.Size = New System.Drawing.Size(165, 23)
        Me.Name61.TabIndex = 51
        '
        'Name58
        '
        Me.Name58.Location = New System.Drawing.Point(52, 194)
        Me.Name58.MaxLength = 40
        Me.Name58.Name = "Name58"
        Me.Name58.Size = New System.Drawing.Size(165, 23)
        Me.Name58.TabIndex = 45
        '
        'Name63
        '
        Me.Name63.Location = New System.Drawing.Point(52, 323)
        Me.Name63.MaxLength = 40
        Me.Name63.Name = "Name63"
        Me.Name63.Size = New System.Drawing.Size(165, 23)
        Me.Name63.TabIndex = 55
        '
        'Name52
        '
        Me.Name52.Location = New System.Drawing.Point(52, 44)
        Me.Name52.MaxLength = 40
        Me.Name52.Name = "Name52"
        Me.Name52.Size = New System.Drawing.Size(165, 23)
        Me.Name52.TabIndex = 33
        '
        'Name53
        '
        Me.Name53.Location = New System.Drawing.Point(52, 68)
        Me.Name53.MaxLength = 40
        Me.Name53.Name = "Name53"
        Me.Name53.Size = New System.Drawing.Size(165, 23)
        Me.Name53.TabIndex = 35
        '
        'Name54
        '
        Me.Name54.Location = New System.Drawing.Point(52, 93)
        Me.Name54.MaxLength = 40
        Me.Name54.Name = "Name54"
        Me.Name54.Size = New System.Drawing.Size(165, 23)
        Me.Name54.TabIndex = 37
        '
        'Name55
        '
        Me.Name55.Location = New System.Drawing.Point(52, 118)
        Me.Name55.MaxLength = 40
        Me.Name55.Name = "Name55"
        Me.Name55.Size = New System.Drawing.Size(165, 23)
        Me.Name55.TabIndex = 39
        '
        'Name56
        '
        Me.Name56.Location = New System.Drawing.Point(52, 144)
        Me.Name56.MaxLength = 40
        Me.Name56.Name = "Name56"
        Me.Name56.Size = New System.Drawing.Size(165, 23)
        Me.Name56.TabIndex = 41
        '
        'Name62
        '
        Me.Name62.Location = New System.Drawing.Point(52, 295)
        Me.Name62.MaxLength = 40
        Me.Name62.Name = "Name62"
        Me.Name62.Size = New System.Drawing.Size(165, 23)
        Me.Name62.TabIndex = 53
        '
        'Name57
        '
        Me.Name57.Location = New System.Drawing.Point(52, 169)
        Me.Name57.MaxLength = 40
        Me.Name57.Name = "Name57"
        Me.Name57.Size = New System.Drawing.Size(165, 23)
        Me.Name57.TabIndex = 43
        '
        'Name51
        '
        Me.Name51.Location = New System.Drawing.Point(52, 19)
        Me.Name51.MaxLength = 40
        Me.Name51.Name = "Name51"
        Me.Name51.Size = New System.Drawing.Size(165, 23)
        Me.Name51.TabIndex = 31
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(16, 385)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(19, 14)
        Me.Label99.TabIndex = 111111
        Me.Label99.Text = "65"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(16, 353)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(19, 14)
        Me.Label100.TabIndex = 111111
        Me.Label100.Text = "64"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(16, 299)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(19, 14)
        Me.Label115.TabIndex = 111111
        Me.Label115.Text = "62"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(16, 248)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(19, 14)
        Me.Label116.TabIndex = 111111
        Me.Label116.Text = "60"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(16, 198)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(19, 14)
        Me.Label117.TabIndex = 111111
        Me.Label117.Text = "58"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(16, 223)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(19, 14)
        Me.Label118.TabIndex = 111111
        Me.Label118.Text = "59"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(16, 172)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(19, 14)
        Me.Label119.TabIndex = 111111
        Me.Label119.Text = "57"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(16, 326)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(19, 14)
        Me.Label120.TabIndex = 111111
        Me.Label120.Text = "63"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(16, 274)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(19, 14)
        Me.Label121.TabIndex = 111111
        Me.Label121.Text = "61"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(16, 123)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(19, 14)
        Me.Label122.TabIndex = 1111111
        Me.Label122.Text = "55"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(16, 147)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(19, 14)
        Me.Label123.TabIndex = 111111
        Me.Label123.Text = "56"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(16, 75)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(19, 14)
        Me.Label124.TabIndex = 1111111
        Me.Label124.Text = "53"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(16, 100)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(19, 14)
        Me.Label125.TabIndex = 111111
        Me.Label125.Text = "54"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(16, 47)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(19, 14)
        Me.Label126.TabIndex = 11111
        Me.Label126.Text = "52"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(16, 24)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(19, 14)
        Me.Label127.TabIndex = 111111
        Me.Label127.Text = "51"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(309, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(31, 16)
        Me.Label128.TabIndex = 11111
        Me.Label128.Text = "EIN"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(109, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(47, 16)
        Me.Label129.TabIndex = 111111
        Me.Label129.Text = "Name"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(6, 17)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(588, 12)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "Enter the names and EINs of Other ALE Members of the Aggregated ALE Group (who were members at any time during the calendar year)."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(64, 3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(262, 14)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = "Other ALE Members of Aggregated ALE Group"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 14)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Part Ⅳ："
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(25, 520)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(175, 15)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Offcial 1094-C IRS Instructions"
        '
        'IrsForm1094CUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.IsCorrected)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "IrsForm1094CUC"
        Me.Size = New System.Drawing.Size(832, 550)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        Me.TabPage.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
