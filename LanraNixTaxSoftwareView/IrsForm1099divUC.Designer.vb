Partial Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label49 = New System.Windows.Forms.Label()
        txtCountryPossession = New System.Windows.Forms.TextBox()
        Panel20 = New System.Windows.Forms.Panel()
        Label53 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        txtAmtForeignTax = New System.Windows.Forms.TextBox()
        Panel7 = New System.Windows.Forms.Panel()
        Label21 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        txtAmtNonCashLiquidation = New System.Windows.Forms.TextBox()
        Label47 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Panel8 = New System.Windows.Forms.Panel()
        Label34 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label54 = New System.Windows.Forms.Label()
        txtAmtCashLiquidation = New System.Windows.Forms.TextBox()
        Panel18 = New System.Windows.Forms.Panel()
        Label5 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        txtAmtExpenses = New System.Windows.Forms.TextBox()
        Panel13 = New System.Windows.Forms.Panel()
        Label44 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        txtAmtFederalTax = New System.Windows.Forms.TextBox()
        Panel17 = New System.Windows.Forms.Panel()
        Label10 = New System.Windows.Forms.Label()
        Panel19 = New System.Windows.Forms.Panel()
        txtAmtQualifiedDividends = New System.Windows.Forms.TextBox()
        Panel3 = New System.Windows.Forms.Panel()
        lblTaxCount = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label73 = New System.Windows.Forms.Label()
        Label72 = New System.Windows.Forms.Label()
        Label70 = New System.Windows.Forms.Label()
        Label71 = New System.Windows.Forms.Label()
        Panel27 = New System.Windows.Forms.Panel()
        Label66 = New System.Windows.Forms.Label()
        Label69 = New System.Windows.Forms.Label()
        Panel26 = New System.Windows.Forms.Panel()
        Label67 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Panel25 = New System.Windows.Forms.Panel()
        Panel21 = New System.Windows.Forms.Panel()
        Label60 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        txtAmtBondInterest = New System.Windows.Forms.TextBox()
        Panel22 = New System.Windows.Forms.Panel()
        Label63 = New System.Windows.Forms.Label()
        Label61 = New System.Windows.Forms.Label()
        Label62 = New System.Windows.Forms.Label()
        txtAmtExemptInterest = New System.Windows.Forms.TextBox()
        Panel4 = New System.Windows.Forms.Panel()
        Label11 = New System.Windows.Forms.Label()
        txtRecipientNameSuffix = New System.Windows.Forms.TextBox()
        Label43 = New System.Windows.Forms.Label()
        txtRecipientNameFirst = New System.Windows.Forms.TextBox()
        txtRecipientNameLast = New System.Windows.Forms.TextBox()
        txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox()
        Panel14 = New System.Windows.Forms.Panel()
        Label31 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        txtAmtTotalDividends = New System.Windows.Forms.TextBox()
        Label9 = New System.Windows.Forms.Label()
        txtTaxpayerNo = New System.Windows.Forms.TextBox()
        txtCompanyName = New System.Windows.Forms.TextBox()
        Panel6 = New System.Windows.Forms.Panel()
        chkIsFatcaFilingRequirement = New System.Windows.Forms.CheckBox()
        txtAccountNumber = New System.Windows.Forms.TextBox()
        Label32 = New System.Windows.Forms.Label()
        Panel28 = New System.Windows.Forms.Panel()
        chkIsSecondTaxIdNotice = New System.Windows.Forms.CheckBox()
        Label29 = New System.Windows.Forms.Label()
        Label38 = New System.Windows.Forms.Label()
        Panel5 = New System.Windows.Forms.Panel()
        Label1 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Panel9 = New System.Windows.Forms.Panel()
        txtFederalNum = New System.Windows.Forms.TextBox()
        Label33 = New System.Windows.Forms.Label()
        Panel10 = New System.Windows.Forms.Panel()
        txtRecipientAddressLine1 = New System.Windows.Forms.TextBox()
        txtRecipientAddressLine2 = New System.Windows.Forms.TextBox()
        Label56 = New System.Windows.Forms.Label()
        Panel16 = New System.Windows.Forms.Panel()
        Panel24 = New System.Windows.Forms.Panel()
        lblFormYear = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        txtFilerName = New System.Windows.Forms.TextBox()
        txtFilerAddressLine2 = New System.Windows.Forms.TextBox()
        Panel12 = New System.Windows.Forms.Panel()
        Label46 = New System.Windows.Forms.Label()
        Label24_17 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        txtAmtNonDividend = New System.Windows.Forms.TextBox()
        txtFilerAddressLine1 = New System.Windows.Forms.TextBox()
        txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox()
        Panel1 = New System.Windows.Forms.Panel()
        Label30 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        txtAmtTotalCapital = New System.Windows.Forms.TextBox()
        chkIsCorrected = New System.Windows.Forms.CheckBox()
        chkIsVoid = New System.Windows.Forms.CheckBox()
        lblInstruction = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        txtFilerPhone = New System.Windows.Forms.TextBox()
        Panel11 = New System.Windows.Forms.Panel()
        Label17 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        txtAmtSec1202Gain = New System.Windows.Forms.TextBox()
        Label37 = New System.Windows.Forms.Label()
        Panel2 = New System.Windows.Forms.Panel()
        Label6 = New System.Windows.Forms.Label()
        Panel15 = New System.Windows.Forms.Panel()
        Label41 = New System.Windows.Forms.Label()
        txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox()
        Panel29 = New System.Windows.Forms.Panel()
        Label35 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        txtAmtSec1250Gain = New System.Windows.Forms.TextBox()
        Panel30 = New System.Windows.Forms.Panel()
        Label74 = New System.Windows.Forms.Label()
        Label75 = New System.Windows.Forms.Label()
        Label76 = New System.Windows.Forms.Label()
        txtAmtCollectibles = New System.Windows.Forms.TextBox()
        lblEfileMsg = New System.Windows.Forms.Label()
        txtState2 = New System.Windows.Forms.TextBox()
        txtState1 = New System.Windows.Forms.TextBox()
        txtStateIDNo2 = New System.Windows.Forms.TextBox()
        txtStateIDNo1 = New System.Windows.Forms.TextBox()
        txtStateTaxWithheld2 = New System.Windows.Forms.TextBox()
        txtStateTaxWithheld1 = New System.Windows.Forms.TextBox()
        Panel20.SuspendLayout()
        Panel7.SuspendLayout()
        Panel8.SuspendLayout()
        Panel13.SuspendLayout()
        Panel17.SuspendLayout()
        Panel19.SuspendLayout()
        Panel3.SuspendLayout()
        Panel27.SuspendLayout()
        Panel26.SuspendLayout()
        Panel25.SuspendLayout()
        Panel21.SuspendLayout()
        Panel22.SuspendLayout()
        Panel4.SuspendLayout()
        Panel14.SuspendLayout()
        Panel6.SuspendLayout()
        Panel28.SuspendLayout()
        Panel5.SuspendLayout()
        Panel9.SuspendLayout()
        Panel10.SuspendLayout()
        Panel16.SuspendLayout()
        Panel24.SuspendLayout()
        Panel12.SuspendLayout()
        Panel1.SuspendLayout()
        Panel11.SuspendLayout()
        Panel2.SuspendLayout()
        Panel15.SuspendLayout()
        Panel29.SuspendLayout()
        Panel30.SuspendLayout()
        SuspendLayout()
        ' 
        ' Label49
        ' 
        Label49.BackColor = System.Drawing.Color.Transparent
        Label49.Cursor = System.Windows.Forms.Cursors.Default
        Label49.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label49.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label49.Location = New System.Drawing.Point(18, 1)
        Label49.Name = "Label49"
        Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label49.Size = New System.Drawing.Size(118, 25)
        Label49.TabIndex = 428
        Label49.Text = "Foreign country or U.S. possession"
        ' 
        ' txtCountryPossession
        ' 
        txtCountryPossession.AcceptsReturn = True
        txtCountryPossession.BackColor = System.Drawing.Color.White
        txtCountryPossession.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtCountryPossession.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCountryPossession.Font = New System.Drawing.Font("Arial", 9F)
        txtCountryPossession.ForeColor = System.Drawing.SystemColors.WindowText
        txtCountryPossession.Location = New System.Drawing.Point(20, 31)
        txtCountryPossession.MaxLength = 14
        txtCountryPossession.Name = "txtCountryPossession"
        txtCountryPossession.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCountryPossession.Size = New System.Drawing.Size(120, 14)
        txtCountryPossession.TabIndex = 352
        ' 
        ' Panel20
        ' 
        Panel20.BackColor = System.Drawing.Color.Transparent
        Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel20.Controls.Add(Label53)
        Panel20.Controls.Add(Label51)
        Panel20.Controls.Add(Label52)
        Panel20.Controls.Add(txtAmtForeignTax)
        Panel20.Location = New System.Drawing.Point(284, 255)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(148, 52)
        Panel20.TabIndex = 600
        Panel20.TabStop = True
        ' 
        ' Label53
        ' 
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Cursor = System.Windows.Forms.Cursors.Default
        Label53.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label53.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label53.Location = New System.Drawing.Point(2, 30)
        Label53.Name = "Label53"
        Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label53.Size = New System.Drawing.Size(14, 14)
        Label53.TabIndex = 426
        Label53.Text = "$"
        ' 
        ' Label51
        ' 
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Cursor = System.Windows.Forms.Cursors.Default
        Label51.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label51.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label51.Location = New System.Drawing.Point(2, 0)
        Label51.Name = "Label51"
        Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label51.Size = New System.Drawing.Size(14, 14)
        Label51.TabIndex = 370
        Label51.Text = "6"
        ' 
        ' Label52
        ' 
        Label52.BackColor = System.Drawing.Color.Transparent
        Label52.Cursor = System.Windows.Forms.Cursors.Default
        Label52.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label52.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label52.Location = New System.Drawing.Point(18, 1)
        Label52.Name = "Label52"
        Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label52.Size = New System.Drawing.Size(102, 10)
        Label52.TabIndex = 428
        Label52.Text = "Foreign tax paid"
        ' 
        ' txtAmtForeignTax
        ' 
        txtAmtForeignTax.AcceptsReturn = True
        txtAmtForeignTax.BackColor = System.Drawing.Color.White
        txtAmtForeignTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtForeignTax.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtForeignTax.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtForeignTax.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtForeignTax.Location = New System.Drawing.Point(20, 31)
        txtAmtForeignTax.MaxLength = 13
        txtAmtForeignTax.Name = "txtAmtForeignTax"
        txtAmtForeignTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtForeignTax.Size = New System.Drawing.Size(110, 14)
        txtAmtForeignTax.TabIndex = 0
        ' 
        ' Panel7
        ' 
        Panel7.BackColor = System.Drawing.Color.Transparent
        Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel7.Controls.Add(Label21)
        Panel7.Controls.Add(Label28)
        Panel7.Controls.Add(Label25)
        Panel7.Controls.Add(txtAmtNonCashLiquidation)
        Panel7.Location = New System.Drawing.Point(430, 306)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(147, 42)
        Panel7.TabIndex = 900
        Panel7.TabStop = True
        ' 
        ' Label21
        ' 
        Label21.BackColor = System.Drawing.Color.Transparent
        Label21.Cursor = System.Windows.Forms.Cursors.Default
        Label21.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label21.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label21.Location = New System.Drawing.Point(3, 1)
        Label21.Name = "Label21"
        Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label21.Size = New System.Drawing.Size(14, 14)
        Label21.TabIndex = 430
        Label21.Text = "9"
        ' 
        ' Label28
        ' 
        Label28.BackColor = System.Drawing.Color.Transparent
        Label28.Cursor = System.Windows.Forms.Cursors.Default
        Label28.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label28.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label28.Location = New System.Drawing.Point(2, 21)
        Label28.Name = "Label28"
        Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label28.Size = New System.Drawing.Size(14, 14)
        Label28.TabIndex = 426
        Label28.Text = "$"
        ' 
        ' Label25
        ' 
        Label25.BackColor = System.Drawing.Color.Transparent
        Label25.Cursor = System.Windows.Forms.Cursors.Default
        Label25.Font = New System.Drawing.Font("Arial", 6F)
        Label25.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label25.Location = New System.Drawing.Point(18, 2)
        Label25.Name = "Label25"
        Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label25.Size = New System.Drawing.Size(156, 11)
        Label25.TabIndex = 428
        Label25.Text = "Noncash liquidation distributions"
        ' 
        ' txtAmtNonCashLiquidation
        ' 
        txtAmtNonCashLiquidation.AcceptsReturn = True
        txtAmtNonCashLiquidation.BackColor = System.Drawing.Color.White
        txtAmtNonCashLiquidation.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtNonCashLiquidation.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtNonCashLiquidation.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtNonCashLiquidation.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtNonCashLiquidation.Location = New System.Drawing.Point(20, 22)
        txtAmtNonCashLiquidation.MaxLength = 13
        txtAmtNonCashLiquidation.Name = "txtAmtNonCashLiquidation"
        txtAmtNonCashLiquidation.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtNonCashLiquidation.Size = New System.Drawing.Size(110, 14)
        txtAmtNonCashLiquidation.TabIndex = 352
        ' 
        ' Label47
        ' 
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Cursor = System.Windows.Forms.Cursors.Default
        Label47.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label47.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label47.Location = New System.Drawing.Point(2, 0)
        Label47.Name = "Label47"
        Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label47.Size = New System.Drawing.Size(14, 14)
        Label47.TabIndex = 370
        Label47.Text = "7"
        ' 
        ' Label12
        ' 
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Cursor = System.Windows.Forms.Cursors.Default
        Label12.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label12.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label12.Location = New System.Drawing.Point(3, 18)
        Label12.Name = "Label12"
        Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label12.Size = New System.Drawing.Size(14, 14)
        Label12.TabIndex = 464
        Label12.Text = "$"
        ' 
        ' Panel8
        ' 
        Panel8.BackColor = System.Drawing.Color.Transparent
        Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel8.Controls.Add(Label34)
        Panel8.Controls.Add(Label55)
        Panel8.Controls.Add(Label54)
        Panel8.Controls.Add(txtAmtCashLiquidation)
        Panel8.Location = New System.Drawing.Point(284, 306)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(148, 42)
        Panel8.TabIndex = 800
        Panel8.TabStop = True
        ' 
        ' Label34
        ' 
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.Cursor = System.Windows.Forms.Cursors.Default
        Label34.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label34.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label34.Location = New System.Drawing.Point(2, 1)
        Label34.Name = "Label34"
        Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label34.Size = New System.Drawing.Size(14, 14)
        Label34.TabIndex = 429
        Label34.Text = "8"
        ' 
        ' Label55
        ' 
        Label55.BackColor = System.Drawing.Color.Transparent
        Label55.Cursor = System.Windows.Forms.Cursors.Default
        Label55.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label55.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label55.Location = New System.Drawing.Point(2, 21)
        Label55.Name = "Label55"
        Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label55.Size = New System.Drawing.Size(14, 14)
        Label55.TabIndex = 426
        Label55.Text = "$"
        ' 
        ' Label54
        ' 
        Label54.BackColor = System.Drawing.Color.Transparent
        Label54.Cursor = System.Windows.Forms.Cursors.Default
        Label54.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label54.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label54.Location = New System.Drawing.Point(18, 1)
        Label54.Name = "Label54"
        Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label54.Size = New System.Drawing.Size(128, 10)
        Label54.TabIndex = 428
        Label54.Text = "Cash liquidation distributions"
        ' 
        ' txtAmtCashLiquidation
        ' 
        txtAmtCashLiquidation.AcceptsReturn = True
        txtAmtCashLiquidation.BackColor = System.Drawing.Color.White
        txtAmtCashLiquidation.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtCashLiquidation.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtCashLiquidation.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtCashLiquidation.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtCashLiquidation.Location = New System.Drawing.Point(20, 22)
        txtAmtCashLiquidation.MaxLength = 13
        txtAmtCashLiquidation.Name = "txtAmtCashLiquidation"
        txtAmtCashLiquidation.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtCashLiquidation.Size = New System.Drawing.Size(110, 14)
        txtAmtCashLiquidation.TabIndex = 352
        ' 
        ' Panel18
        ' 
        Panel18.BackColor = System.Drawing.Color.Red
        Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel18.Location = New System.Drawing.Point(284, 218)
        Panel18.Name = "Panel18"
        Panel18.Size = New System.Drawing.Size(148, 38)
        Panel18.TabIndex = 520
        ' 
        ' Label5
        ' 
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Cursor = System.Windows.Forms.Cursors.Default
        Label5.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label5.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label5.Location = New System.Drawing.Point(2, 0)
        Label5.Name = "Label5"
        Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label5.Size = New System.Drawing.Size(14, 14)
        Label5.TabIndex = 370
        Label5.Text = "5"
        ' 
        ' Label7
        ' 
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Cursor = System.Windows.Forms.Cursors.Default
        Label7.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label7.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label7.Location = New System.Drawing.Point(18, 1)
        Label7.Name = "Label7"
        Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label7.Size = New System.Drawing.Size(103, 11)
        Label7.TabIndex = 428
        Label7.Text = "Investment expenses"
        ' 
        ' txtAmtExpenses
        ' 
        txtAmtExpenses.AcceptsReturn = True
        txtAmtExpenses.BackColor = System.Drawing.Color.White
        txtAmtExpenses.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtExpenses.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtExpenses.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtExpenses.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtExpenses.Location = New System.Drawing.Point(20, 18)
        txtAmtExpenses.MaxLength = 13
        txtAmtExpenses.Name = "txtAmtExpenses"
        txtAmtExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtExpenses.Size = New System.Drawing.Size(110, 14)
        txtAmtExpenses.TabIndex = 0
        ' 
        ' Panel13
        ' 
        Panel13.BackColor = System.Drawing.Color.Transparent
        Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel13.Controls.Add(Label44)
        Panel13.Controls.Add(Label5)
        Panel13.Controls.Add(Label7)
        Panel13.Controls.Add(txtAmtExpenses)
        Panel13.Location = New System.Drawing.Point(430, 218)
        Panel13.Name = "Panel13"
        Panel13.Size = New System.Drawing.Size(147, 38)
        Panel13.TabIndex = 500
        Panel13.TabStop = True
        ' 
        ' Label44
        ' 
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Cursor = System.Windows.Forms.Cursors.Default
        Label44.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label44.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label44.Location = New System.Drawing.Point(2, 17)
        Label44.Name = "Label44"
        Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label44.Size = New System.Drawing.Size(14, 17)
        Label44.TabIndex = 429
        Label44.Text = "$"
        ' 
        ' Label42
        ' 
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Cursor = System.Windows.Forms.Cursors.Default
        Label42.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label42.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label42.Location = New System.Drawing.Point(3, 17)
        Label42.Name = "Label42"
        Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label42.Size = New System.Drawing.Size(14, 14)
        Label42.TabIndex = 426
        Label42.Text = "$"
        ' 
        ' Label18
        ' 
        Label18.BackColor = System.Drawing.Color.Transparent
        Label18.Cursor = System.Windows.Forms.Cursors.Default
        Label18.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label18.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label18.Location = New System.Drawing.Point(2, 0)
        Label18.Name = "Label18"
        Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label18.Size = New System.Drawing.Size(14, 14)
        Label18.TabIndex = 370
        Label18.Text = "4"
        ' 
        ' Label24
        ' 
        Label24.BackColor = System.Drawing.Color.Transparent
        Label24.Cursor = System.Windows.Forms.Cursors.Default
        Label24.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label24.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label24.Location = New System.Drawing.Point(18, 1)
        Label24.Name = "Label24"
        Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label24.Size = New System.Drawing.Size(128, 10)
        Label24.TabIndex = 428
        Label24.Text = "Federal income tax withheld"
        ' 
        ' txtAmtFederalTax
        ' 
        txtAmtFederalTax.AcceptsReturn = True
        txtAmtFederalTax.BackColor = System.Drawing.Color.White
        txtAmtFederalTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtFederalTax.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtFederalTax.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtFederalTax.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtFederalTax.Location = New System.Drawing.Point(20, 18)
        txtAmtFederalTax.MaxLength = 13
        txtAmtFederalTax.Name = "txtAmtFederalTax"
        txtAmtFederalTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtFederalTax.Size = New System.Drawing.Size(110, 14)
        txtAmtFederalTax.TabIndex = 0
        ' 
        ' Panel17
        ' 
        Panel17.BackColor = System.Drawing.Color.Transparent
        Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel17.Controls.Add(Label42)
        Panel17.Controls.Add(Label18)
        Panel17.Controls.Add(Label24)
        Panel17.Controls.Add(txtAmtFederalTax)
        Panel17.Location = New System.Drawing.Point(430, 181)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(147, 38)
        Panel17.TabIndex = 400
        Panel17.TabStop = True
        ' 
        ' Label10
        ' 
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Cursor = System.Windows.Forms.Cursors.Default
        Label10.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label10.Location = New System.Drawing.Point(17, 1)
        Label10.Name = "Label10"
        Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label10.Size = New System.Drawing.Size(103, 14)
        Label10.TabIndex = 466
        Label10.Text = "Qualified dividends"
        ' 
        ' Panel19
        ' 
        Panel19.BackColor = System.Drawing.Color.Transparent
        Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel19.Controls.Add(Label47)
        Panel19.Controls.Add(Label49)
        Panel19.Controls.Add(txtCountryPossession)
        Panel19.Location = New System.Drawing.Point(430, 255)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(147, 52)
        Panel19.TabIndex = 700
        Panel19.TabStop = True
        ' 
        ' txtAmtQualifiedDividends
        ' 
        txtAmtQualifiedDividends.AcceptsReturn = True
        txtAmtQualifiedDividends.BackColor = System.Drawing.Color.White
        txtAmtQualifiedDividends.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtQualifiedDividends.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtQualifiedDividends.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtQualifiedDividends.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtQualifiedDividends.Location = New System.Drawing.Point(22, 19)
        txtAmtQualifiedDividends.MaxLength = 13
        txtAmtQualifiedDividends.Name = "txtAmtQualifiedDividends"
        txtAmtQualifiedDividends.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtQualifiedDividends.Size = New System.Drawing.Size(110, 14)
        txtAmtQualifiedDividends.TabIndex = 0
        ' 
        ' Panel3
        ' 
        Panel3.BackColor = System.Drawing.Color.Red
        Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel3.Controls.Add(lblTaxCount)
        Panel3.Controls.Add(Label45)
        Panel3.Location = New System.Drawing.Point(7, 347)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(224, 50)
        Panel3.TabIndex = 501
        ' 
        ' lblTaxCount
        ' 
        lblTaxCount.AutoSize = True
        lblTaxCount.BackColor = System.Drawing.Color.Yellow
        lblTaxCount.Cursor = System.Windows.Forms.Cursors.Default
        lblTaxCount.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        lblTaxCount.ForeColor = System.Drawing.SystemColors.ControlText
        lblTaxCount.Location = New System.Drawing.Point(22, 3)
        lblTaxCount.Name = "lblTaxCount"
        lblTaxCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblTaxCount.Size = New System.Drawing.Size(155, 14)
        lblTaxCount.TabIndex = 416
        lblTaxCount.Text = "This recipient has 2 forms."
        lblTaxCount.Visible = False
        ' 
        ' Label45
        ' 
        Label45.BackColor = System.Drawing.Color.Transparent
        Label45.Cursor = System.Windows.Forms.Cursors.Default
        Label45.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label45.ForeColor = System.Drawing.Color.Blue
        Label45.Location = New System.Drawing.Point(22, 20)
        Label45.Name = "Label45"
        Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label45.Size = New System.Drawing.Size(200, 14)
        Label45.TabIndex = 419
        Label45.Text = "This SSN (FID) will not be printed."
        Label45.Visible = False
        ' 
        ' Label73
        ' 
        Label73.BackColor = System.Drawing.Color.Transparent
        Label73.Cursor = System.Windows.Forms.Cursors.Default
        Label73.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label73.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label73.Location = New System.Drawing.Point(3, 36)
        Label73.Name = "Label73"
        Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label73.Size = New System.Drawing.Size(14, 14)
        Label73.TabIndex = 431
        Label73.Text = "$"
        ' 
        ' Label72
        ' 
        Label72.BackColor = System.Drawing.Color.Transparent
        Label72.Cursor = System.Windows.Forms.Cursors.Default
        Label72.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label72.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label72.Location = New System.Drawing.Point(3, 16)
        Label72.Name = "Label72"
        Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label72.Size = New System.Drawing.Size(14, 14)
        Label72.TabIndex = 429
        Label72.Text = "$"
        ' 
        ' Label70
        ' 
        Label70.BackColor = System.Drawing.Color.Transparent
        Label70.Cursor = System.Windows.Forms.Cursors.Default
        Label70.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label70.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label70.Location = New System.Drawing.Point(-2, 0)
        Label70.Name = "Label70"
        Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label70.Size = New System.Drawing.Size(20, 14)
        Label70.TabIndex = 370
        Label70.Text = "14"
        ' 
        ' Label71
        ' 
        Label71.BackColor = System.Drawing.Color.Transparent
        Label71.Cursor = System.Windows.Forms.Cursors.Default
        Label71.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label71.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label71.Location = New System.Drawing.Point(18, 1)
        Label71.Name = "Label71"
        Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label71.Size = New System.Drawing.Size(100, 12)
        Label71.TabIndex = 428
        Label71.Text = "State tax withheld"
        ' 
        ' Panel27
        ' 
        Panel27.BackColor = System.Drawing.Color.Transparent
        Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel27.Controls.Add(Label73)
        Panel27.Controls.Add(Label72)
        Panel27.Controls.Add(Label70)
        Panel27.Controls.Add(Label71)
        Panel27.Location = New System.Drawing.Point(459, 396)
        Panel27.Name = "Panel27"
        Panel27.Size = New System.Drawing.Size(119, 54)
        Panel27.TabIndex = 1400
        Panel27.TabStop = True
        ' 
        ' Label66
        ' 
        Label66.BackColor = System.Drawing.Color.Transparent
        Label66.Cursor = System.Windows.Forms.Cursors.Default
        Label66.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label66.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label66.Location = New System.Drawing.Point(-2, 0)
        Label66.Name = "Label66"
        Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label66.Size = New System.Drawing.Size(20, 14)
        Label66.TabIndex = 370
        Label66.Text = "13"
        ' 
        ' Label69
        ' 
        Label69.BackColor = System.Drawing.Color.Transparent
        Label69.Cursor = System.Windows.Forms.Cursors.Default
        Label69.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label69.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label69.Location = New System.Drawing.Point(18, 1)
        Label69.Name = "Label69"
        Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label69.Size = New System.Drawing.Size(100, 12)
        Label69.TabIndex = 428
        Label69.Text = "State identification no."
        ' 
        ' Panel26
        ' 
        Panel26.BackColor = System.Drawing.Color.Transparent
        Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel26.Controls.Add(Label66)
        Panel26.Controls.Add(Label69)
        Panel26.Location = New System.Drawing.Point(340, 396)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(120, 54)
        Panel26.TabIndex = 1300
        Panel26.TabStop = True
        ' 
        ' Label67
        ' 
        Label67.BackColor = System.Drawing.Color.Transparent
        Label67.Cursor = System.Windows.Forms.Cursors.Default
        Label67.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label67.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label67.Location = New System.Drawing.Point(-2, 0)
        Label67.Name = "Label67"
        Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label67.Size = New System.Drawing.Size(20, 14)
        Label67.TabIndex = 370
        Label67.Text = "12"
        ' 
        ' Label68
        ' 
        Label68.BackColor = System.Drawing.Color.Transparent
        Label68.Cursor = System.Windows.Forms.Cursors.Default
        Label68.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label68.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label68.Location = New System.Drawing.Point(18, 1)
        Label68.Name = "Label68"
        Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label68.Size = New System.Drawing.Size(30, 12)
        Label68.TabIndex = 428
        Label68.Text = "State"
        ' 
        ' Panel25
        ' 
        Panel25.BackColor = System.Drawing.Color.Transparent
        Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel25.Controls.Add(Label67)
        Panel25.Controls.Add(Label68)
        Panel25.Location = New System.Drawing.Point(284, 396)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(58, 54)
        Panel25.TabIndex = 1200
        Panel25.TabStop = True
        ' 
        ' Panel21
        ' 
        Panel21.BackColor = System.Drawing.Color.Transparent
        Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel21.Controls.Add(Label60)
        Panel21.Controls.Add(Label58)
        Panel21.Controls.Add(Label59)
        Panel21.Controls.Add(txtAmtBondInterest)
        Panel21.Location = New System.Drawing.Point(430, 347)
        Panel21.Name = "Panel21"
        Panel21.Size = New System.Drawing.Size(147, 51)
        Panel21.TabIndex = 1100
        Panel21.TabStop = True
        ' 
        ' Label60
        ' 
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Cursor = System.Windows.Forms.Cursors.Default
        Label60.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label60.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label60.Location = New System.Drawing.Point(2, 29)
        Label60.Name = "Label60"
        Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label60.Size = New System.Drawing.Size(14, 14)
        Label60.TabIndex = 426
        Label60.Text = "$"
        ' 
        ' Label58
        ' 
        Label58.BackColor = System.Drawing.Color.Transparent
        Label58.Cursor = System.Windows.Forms.Cursors.Default
        Label58.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label58.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label58.Location = New System.Drawing.Point(-1, 0)
        Label58.Name = "Label58"
        Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label58.Size = New System.Drawing.Size(20, 14)
        Label58.TabIndex = 370
        Label58.Text = "11"
        ' 
        ' Label59
        ' 
        Label59.BackColor = System.Drawing.Color.Transparent
        Label59.Cursor = System.Windows.Forms.Cursors.Default
        Label59.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label59.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label59.Location = New System.Drawing.Point(18, 1)
        Label59.Name = "Label59"
        Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label59.Size = New System.Drawing.Size(118, 27)
        Label59.TabIndex = 428
        Label59.Text = "Specified private activity bond interest dividends"
        ' 
        ' txtAmtBondInterest
        ' 
        txtAmtBondInterest.AcceptsReturn = True
        txtAmtBondInterest.BackColor = System.Drawing.Color.White
        txtAmtBondInterest.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtBondInterest.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtBondInterest.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtBondInterest.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtBondInterest.Location = New System.Drawing.Point(20, 30)
        txtAmtBondInterest.MaxLength = 13
        txtAmtBondInterest.Name = "txtAmtBondInterest"
        txtAmtBondInterest.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtBondInterest.Size = New System.Drawing.Size(110, 14)
        txtAmtBondInterest.TabIndex = 352
        ' 
        ' Panel22
        ' 
        Panel22.BackColor = System.Drawing.Color.Transparent
        Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel22.Controls.Add(Label63)
        Panel22.Controls.Add(Label61)
        Panel22.Controls.Add(Label62)
        Panel22.Controls.Add(txtAmtExemptInterest)
        Panel22.Location = New System.Drawing.Point(284, 347)
        Panel22.Name = "Panel22"
        Panel22.Size = New System.Drawing.Size(148, 52)
        Panel22.TabIndex = 1000
        Panel22.TabStop = True
        ' 
        ' Label63
        ' 
        Label63.BackColor = System.Drawing.Color.Transparent
        Label63.Cursor = System.Windows.Forms.Cursors.Default
        Label63.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label63.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label63.Location = New System.Drawing.Point(2, 29)
        Label63.Name = "Label63"
        Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label63.Size = New System.Drawing.Size(14, 14)
        Label63.TabIndex = 426
        Label63.Text = "$"
        ' 
        ' Label61
        ' 
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Cursor = System.Windows.Forms.Cursors.Default
        Label61.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label61.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label61.Location = New System.Drawing.Point(-1, 0)
        Label61.Name = "Label61"
        Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label61.Size = New System.Drawing.Size(20, 14)
        Label61.TabIndex = 370
        Label61.Text = "10"
        ' 
        ' Label62
        ' 
        Label62.BackColor = System.Drawing.Color.Transparent
        Label62.Cursor = System.Windows.Forms.Cursors.Default
        Label62.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label62.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label62.Location = New System.Drawing.Point(17, 3)
        Label62.Name = "Label62"
        Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label62.Size = New System.Drawing.Size(168, 10)
        Label62.TabIndex = 428
        Label62.Text = "Exempt-interest dividends"
        ' 
        ' txtAmtExemptInterest
        ' 
        txtAmtExemptInterest.AcceptsReturn = True
        txtAmtExemptInterest.BackColor = System.Drawing.Color.White
        txtAmtExemptInterest.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtExemptInterest.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtExemptInterest.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtExemptInterest.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtExemptInterest.Location = New System.Drawing.Point(20, 30)
        txtAmtExemptInterest.MaxLength = 13
        txtAmtExemptInterest.Name = "txtAmtExemptInterest"
        txtAmtExemptInterest.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtExemptInterest.Size = New System.Drawing.Size(110, 14)
        txtAmtExemptInterest.TabIndex = 352
        ' 
        ' Panel4
        ' 
        Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel4.Controls.Add(Label11)
        Panel4.Controls.Add(txtAmtQualifiedDividends)
        Panel4.Controls.Add(Label12)
        Panel4.Controls.Add(Label10)
        Panel4.Location = New System.Drawing.Point(284, 65)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(148, 38)
        Panel4.TabIndex = 110
        Panel4.TabStop = True
        ' 
        ' Label11
        ' 
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Cursor = System.Windows.Forms.Cursors.Default
        Label11.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label11.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label11.Location = New System.Drawing.Point(0, 1)
        Label11.Name = "Label11"
        Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label11.Size = New System.Drawing.Size(20, 14)
        Label11.TabIndex = 467
        Label11.Text = "1b"
        ' 
        ' txtRecipientNameSuffix
        ' 
        txtRecipientNameSuffix.AcceptsReturn = True
        txtRecipientNameSuffix.BackColor = System.Drawing.Color.White
        txtRecipientNameSuffix.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientNameSuffix.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientNameSuffix.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientNameSuffix.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientNameSuffix.Location = New System.Drawing.Point(232, 16)
        txtRecipientNameSuffix.MaxLength = 3
        txtRecipientNameSuffix.Name = "txtRecipientNameSuffix"
        txtRecipientNameSuffix.ReadOnly = True
        txtRecipientNameSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientNameSuffix.Size = New System.Drawing.Size(21, 14)
        txtRecipientNameSuffix.TabIndex = 397
        txtRecipientNameSuffix.TabStop = False
        txtRecipientNameSuffix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Label43
        ' 
        Label43.BackColor = System.Drawing.Color.Transparent
        Label43.Cursor = System.Windows.Forms.Cursors.Default
        Label43.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label43.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label43.Location = New System.Drawing.Point(1, -1)
        Label43.Name = "Label43"
        Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label43.Size = New System.Drawing.Size(147, 14)
        Label43.TabIndex = 393
        Label43.Text = "RECIPIENT'S name "
        ' 
        ' txtRecipientNameFirst
        ' 
        txtRecipientNameFirst.AcceptsReturn = True
        txtRecipientNameFirst.BackColor = System.Drawing.Color.White
        txtRecipientNameFirst.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientNameFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientNameFirst.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientNameFirst.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientNameFirst.Location = New System.Drawing.Point(3, 16)
        txtRecipientNameFirst.MaxLength = 40
        txtRecipientNameFirst.Name = "txtRecipientNameFirst"
        txtRecipientNameFirst.ReadOnly = True
        txtRecipientNameFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientNameFirst.Size = New System.Drawing.Size(102, 14)
        txtRecipientNameFirst.TabIndex = 394
        txtRecipientNameFirst.TabStop = False
        ' 
        ' txtRecipientNameLast
        ' 
        txtRecipientNameLast.AcceptsReturn = True
        txtRecipientNameLast.BackColor = System.Drawing.Color.White
        txtRecipientNameLast.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientNameLast.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientNameLast.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientNameLast.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientNameLast.Location = New System.Drawing.Point(128, 16)
        txtRecipientNameLast.MaxLength = 40
        txtRecipientNameLast.Name = "txtRecipientNameLast"
        txtRecipientNameLast.ReadOnly = True
        txtRecipientNameLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientNameLast.Size = New System.Drawing.Size(102, 14)
        txtRecipientNameLast.TabIndex = 396
        txtRecipientNameLast.TabStop = False
        ' 
        ' txtRecipientNameMiddleInitial
        ' 
        txtRecipientNameMiddleInitial.AcceptsReturn = True
        txtRecipientNameMiddleInitial.BackColor = System.Drawing.Color.White
        txtRecipientNameMiddleInitial.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientNameMiddleInitial.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientNameMiddleInitial.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientNameMiddleInitial.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientNameMiddleInitial.Location = New System.Drawing.Point(108, 16)
        txtRecipientNameMiddleInitial.MaxLength = 1
        txtRecipientNameMiddleInitial.Name = "txtRecipientNameMiddleInitial"
        txtRecipientNameMiddleInitial.ReadOnly = True
        txtRecipientNameMiddleInitial.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientNameMiddleInitial.Size = New System.Drawing.Size(17, 14)
        txtRecipientNameMiddleInitial.TabIndex = 395
        txtRecipientNameMiddleInitial.TabStop = False
        txtRecipientNameMiddleInitial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Panel14
        ' 
        Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel14.Controls.Add(Label31)
        Panel14.Controls.Add(Label23)
        Panel14.Controls.Add(txtAmtTotalDividends)
        Panel14.Controls.Add(Label9)
        Panel14.Location = New System.Drawing.Point(284, 29)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(148, 38)
        Panel14.TabIndex = 100
        Panel14.TabStop = True
        ' 
        ' Label31
        ' 
        Label31.BackColor = System.Drawing.Color.Transparent
        Label31.Cursor = System.Windows.Forms.Cursors.Default
        Label31.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label31.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label31.Location = New System.Drawing.Point(2, 15)
        Label31.Name = "Label31"
        Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label31.Size = New System.Drawing.Size(14, 14)
        Label31.TabIndex = 466
        Label31.Text = "$"
        ' 
        ' Label23
        ' 
        Label23.BackColor = System.Drawing.Color.Transparent
        Label23.Cursor = System.Windows.Forms.Cursors.Default
        Label23.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label23.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label23.Location = New System.Drawing.Point(0, 0)
        Label23.Name = "Label23"
        Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label23.Size = New System.Drawing.Size(19, 14)
        Label23.TabIndex = 465
        Label23.Text = "1a"
        ' 
        ' txtAmtTotalDividends
        ' 
        txtAmtTotalDividends.AcceptsReturn = True
        txtAmtTotalDividends.BackColor = System.Drawing.Color.White
        txtAmtTotalDividends.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtTotalDividends.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtTotalDividends.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtTotalDividends.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtTotalDividends.Location = New System.Drawing.Point(20, 18)
        txtAmtTotalDividends.MaxLength = 13
        txtAmtTotalDividends.Name = "txtAmtTotalDividends"
        txtAmtTotalDividends.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtTotalDividends.Size = New System.Drawing.Size(110, 14)
        txtAmtTotalDividends.TabIndex = 0
        ' 
        ' Label9
        ' 
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Cursor = System.Windows.Forms.Cursors.Default
        Label9.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label9.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label9.Location = New System.Drawing.Point(17, 0)
        Label9.Name = "Label9"
        Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label9.Size = New System.Drawing.Size(103, 14)
        Label9.TabIndex = 464
        Label9.Text = "Total ordinary dividends"
        ' 
        ' txtTaxpayerNo
        ' 
        txtTaxpayerNo.AcceptsReturn = True
        txtTaxpayerNo.BackColor = System.Drawing.Color.White
        txtTaxpayerNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtTaxpayerNo.Cursor = System.Windows.Forms.Cursors.IBeam
        txtTaxpayerNo.Font = New System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Bold)
        txtTaxpayerNo.ForeColor = System.Drawing.SystemColors.WindowText
        txtTaxpayerNo.Location = New System.Drawing.Point(6, 27)
        txtTaxpayerNo.MaxLength = 13
        txtTaxpayerNo.Name = "txtTaxpayerNo"
        txtTaxpayerNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtTaxpayerNo.Size = New System.Drawing.Size(110, 14)
        txtTaxpayerNo.TabIndex = 463
        txtTaxpayerNo.TabStop = False
        txtTaxpayerNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txtCompanyName
        ' 
        txtCompanyName.AcceptsReturn = True
        txtCompanyName.BackColor = System.Drawing.Color.White
        txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCompanyName.Font = New System.Drawing.Font("Arial", 9F)
        txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        txtCompanyName.Location = New System.Drawing.Point(3, 33)
        txtCompanyName.MaxLength = 0
        txtCompanyName.Name = "txtCompanyName"
        txtCompanyName.ReadOnly = True
        txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCompanyName.Size = New System.Drawing.Size(250, 14)
        txtCompanyName.TabIndex = 489
        txtCompanyName.TabStop = False
        ' 
        ' Panel6
        ' 
        Panel6.BackColor = System.Drawing.Color.Transparent
        Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel6.Controls.Add(chkIsFatcaFilingRequirement)
        Panel6.Controls.Add(txtAccountNumber)
        Panel6.Controls.Add(Label32)
        Panel6.Controls.Add(Panel28)
        Panel6.Controls.Add(Label38)
        Panel6.Location = New System.Drawing.Point(7, 347)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(278, 103)
        Panel6.TabIndex = 10
        Panel6.TabStop = True
        ' 
        ' chkIsFatcaFilingRequirement
        ' 
        chkIsFatcaFilingRequirement.AutoSize = True
        chkIsFatcaFilingRequirement.Location = New System.Drawing.Point(242, 31)
        chkIsFatcaFilingRequirement.Name = "chkIsFatcaFilingRequirement"
        chkIsFatcaFilingRequirement.Size = New System.Drawing.Size(15, 14)
        chkIsFatcaFilingRequirement.TabIndex = 1
        chkIsFatcaFilingRequirement.UseVisualStyleBackColor = True
        ' 
        ' txtAccountNumber
        ' 
        txtAccountNumber.AcceptsReturn = True
        txtAccountNumber.BackColor = System.Drawing.Color.White
        txtAccountNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAccountNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAccountNumber.Font = New System.Drawing.Font("Arial", 9F)
        txtAccountNumber.ForeColor = System.Drawing.SystemColors.WindowText
        txtAccountNumber.Location = New System.Drawing.Point(4, 80)
        txtAccountNumber.MaxLength = 20
        txtAccountNumber.Name = "txtAccountNumber"
        txtAccountNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAccountNumber.Size = New System.Drawing.Size(212, 14)
        txtAccountNumber.TabIndex = 0
        ' 
        ' Label32
        ' 
        Label32.BackColor = System.Drawing.Color.Transparent
        Label32.Cursor = System.Windows.Forms.Cursors.Default
        Label32.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label32.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label32.Location = New System.Drawing.Point(226, 1)
        Label32.Name = "Label32"
        Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label32.Size = New System.Drawing.Size(51, 27)
        Label32.TabIndex = 400
        Label32.Text = "FATCA filing requirement"
        ' 
        ' Panel28
        ' 
        Panel28.BackColor = System.Drawing.Color.Transparent
        Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel28.Controls.Add(chkIsSecondTaxIdNotice)
        Panel28.Controls.Add(Label29)
        Panel28.Location = New System.Drawing.Point(222, 48)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(55, 56)
        Panel28.TabIndex = 502
        ' 
        ' chkIsSecondTaxIdNotice
        ' 
        chkIsSecondTaxIdNotice.AutoSize = True
        chkIsSecondTaxIdNotice.Location = New System.Drawing.Point(18, 26)
        chkIsSecondTaxIdNotice.Name = "chkIsSecondTaxIdNotice"
        chkIsSecondTaxIdNotice.Size = New System.Drawing.Size(15, 14)
        chkIsSecondTaxIdNotice.TabIndex = 2
        chkIsSecondTaxIdNotice.UseVisualStyleBackColor = True
        ' 
        ' Label29
        ' 
        Label29.BackColor = System.Drawing.Color.Transparent
        Label29.Cursor = System.Windows.Forms.Cursors.Default
        Label29.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label29.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label29.Location = New System.Drawing.Point(3, 0)
        Label29.Name = "Label29"
        Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label29.Size = New System.Drawing.Size(47, 20)
        Label29.TabIndex = 400
        Label29.Text = "2nd TIN not."
        ' 
        ' Label38
        ' 
        Label38.BackColor = System.Drawing.Color.Transparent
        Label38.Cursor = System.Windows.Forms.Cursors.Default
        Label38.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label38.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label38.Location = New System.Drawing.Point(4, 51)
        Label38.Name = "Label38"
        Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label38.Size = New System.Drawing.Size(173, 13)
        Label38.TabIndex = 455
        Label38.Text = "Account number (see instructions)"
        ' 
        ' Panel5
        ' 
        Panel5.BackColor = System.Drawing.Color.Transparent
        Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel5.Controls.Add(txtCompanyName)
        Panel5.Controls.Add(txtRecipientNameSuffix)
        Panel5.Controls.Add(Label43)
        Panel5.Controls.Add(txtRecipientNameFirst)
        Panel5.Controls.Add(txtRecipientNameLast)
        Panel5.Controls.Add(txtRecipientNameMiddleInitial)
        Panel5.Location = New System.Drawing.Point(7, 181)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(278, 53)
        Panel5.TabIndex = 514
        ' 
        ' Label1
        ' 
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Cursor = System.Windows.Forms.Cursors.Default
        Label1.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label1.Location = New System.Drawing.Point(4, 55)
        Label1.Name = "Label1"
        Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label1.Size = New System.Drawing.Size(31, 14)
        Label1.TabIndex = 360
        Label1.Text = "Form"
        ' 
        ' Label26
        ' 
        Label26.BackColor = System.Drawing.Color.Transparent
        Label26.Cursor = System.Windows.Forms.Cursors.Default
        Label26.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label26.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label26.Location = New System.Drawing.Point(4, 1)
        Label26.Name = "Label26"
        Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label26.Size = New System.Drawing.Size(110, 42)
        Label26.TabIndex = 461
        Label26.Text = "PAYER'S federal identification number"
        ' 
        ' Panel9
        ' 
        Panel9.BackColor = System.Drawing.Color.Transparent
        Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel9.Controls.Add(txtTaxpayerNo)
        Panel9.Controls.Add(Label26)
        Panel9.Location = New System.Drawing.Point(7, 136)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(135, 46)
        Panel9.TabIndex = 518
        ' 
        ' txtFederalNum
        ' 
        txtFederalNum.AcceptsReturn = True
        txtFederalNum.BackColor = System.Drawing.Color.White
        txtFederalNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFederalNum.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFederalNum.Font = New System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Bold)
        txtFederalNum.ForeColor = System.Drawing.SystemColors.WindowText
        txtFederalNum.Location = New System.Drawing.Point(6, 26)
        txtFederalNum.MaxLength = 13
        txtFederalNum.Name = "txtFederalNum"
        txtFederalNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFederalNum.Size = New System.Drawing.Size(110, 14)
        txtFederalNum.TabIndex = 463
        txtFederalNum.TabStop = False
        txtFederalNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' Label33
        ' 
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Cursor = System.Windows.Forms.Cursors.Default
        Label33.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label33.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label33.Location = New System.Drawing.Point(3, 0)
        Label33.Name = "Label33"
        Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label33.Size = New System.Drawing.Size(124, 39)
        Label33.TabIndex = 461
        Label33.Text = "RECIPIENT'S identification number"
        ' 
        ' Panel10
        ' 
        Panel10.BackColor = System.Drawing.Color.Transparent
        Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel10.Controls.Add(txtFederalNum)
        Panel10.Controls.Add(Label33)
        Panel10.Location = New System.Drawing.Point(141, 136)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(144, 46)
        Panel10.TabIndex = 536
        ' 
        ' txtRecipientAddressLine1
        ' 
        txtRecipientAddressLine1.AcceptsReturn = True
        txtRecipientAddressLine1.BackColor = System.Drawing.Color.White
        txtRecipientAddressLine1.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientAddressLine1.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientAddressLine1.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientAddressLine1.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientAddressLine1.Location = New System.Drawing.Point(4, 20)
        txtRecipientAddressLine1.MaxLength = 0
        txtRecipientAddressLine1.Name = "txtRecipientAddressLine1"
        txtRecipientAddressLine1.ReadOnly = True
        txtRecipientAddressLine1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientAddressLine1.Size = New System.Drawing.Size(269, 14)
        txtRecipientAddressLine1.TabIndex = 485
        txtRecipientAddressLine1.TabStop = False
        ' 
        ' txtRecipientAddressLine2
        ' 
        txtRecipientAddressLine2.AcceptsReturn = True
        txtRecipientAddressLine2.BackColor = System.Drawing.Color.White
        txtRecipientAddressLine2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientAddressLine2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientAddressLine2.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientAddressLine2.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientAddressLine2.Location = New System.Drawing.Point(4, 39)
        txtRecipientAddressLine2.MaxLength = 0
        txtRecipientAddressLine2.Name = "txtRecipientAddressLine2"
        txtRecipientAddressLine2.ReadOnly = True
        txtRecipientAddressLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientAddressLine2.Size = New System.Drawing.Size(269, 14)
        txtRecipientAddressLine2.TabIndex = 486
        txtRecipientAddressLine2.TabStop = False
        ' 
        ' Label56
        ' 
        Label56.BackColor = System.Drawing.Color.Transparent
        Label56.Cursor = System.Windows.Forms.Cursors.Default
        Label56.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label56.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label56.Location = New System.Drawing.Point(4, 4)
        Label56.Name = "Label56"
        Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label56.Size = New System.Drawing.Size(252, 13)
        Label56.TabIndex = 486
        Label56.Text = "Street address (including apt. no.) "
        ' 
        ' Panel16
        ' 
        Panel16.BackColor = System.Drawing.Color.Transparent
        Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel16.Controls.Add(txtRecipientAddressLine1)
        Panel16.Controls.Add(txtRecipientAddressLine2)
        Panel16.Controls.Add(Label56)
        Panel16.Location = New System.Drawing.Point(7, 231)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(278, 117)
        Panel16.TabIndex = 537
        ' 
        ' Panel24
        ' 
        Panel24.BackColor = System.Drawing.Color.Transparent
        Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel24.Controls.Add(Label1)
        Panel24.Controls.Add(lblFormYear)
        Panel24.Controls.Add(Label22)
        Panel24.Controls.Add(Label19)
        Panel24.Location = New System.Drawing.Point(430, 29)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(121, 74)
        Panel24.TabIndex = 529
        ' 
        ' lblFormYear
        ' 
        lblFormYear.BackColor = System.Drawing.Color.Transparent
        lblFormYear.Cursor = System.Windows.Forms.Cursors.Default
        lblFormYear.Font = New System.Drawing.Font("Arial", 21.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        lblFormYear.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        lblFormYear.Location = New System.Drawing.Point(12, 19)
        lblFormYear.Name = "lblFormYear"
        lblFormYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblFormYear.Size = New System.Drawing.Size(97, 26)
        lblFormYear.TabIndex = 361
        lblFormYear.Text = "2017"
        lblFormYear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' Label22
        ' 
        Label22.BackColor = System.Drawing.Color.Transparent
        Label22.Cursor = System.Windows.Forms.Cursors.Default
        Label22.Font = New System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label22.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label22.Location = New System.Drawing.Point(38, 53)
        Label22.Name = "Label22"
        Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label22.Size = New System.Drawing.Size(76, 16)
        Label22.TabIndex = 362
        Label22.Text = "1099-DIV"
        Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' Label19
        ' 
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Cursor = System.Windows.Forms.Cursors.Default
        Label19.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label19.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label19.Location = New System.Drawing.Point(11, 4)
        Label19.Name = "Label19"
        Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label19.Size = New System.Drawing.Size(97, 14)
        Label19.TabIndex = 475
        Label19.Text = "OMB No. 1545-0110"
        Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' txtFilerName
        ' 
        txtFilerName.AcceptsReturn = True
        txtFilerName.BackColor = System.Drawing.Color.White
        txtFilerName.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFilerName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFilerName.Font = New System.Drawing.Font("Arial", 9F)
        txtFilerName.ForeColor = System.Drawing.SystemColors.WindowText
        txtFilerName.Location = New System.Drawing.Point(4, 29)
        txtFilerName.MaxLength = 0
        txtFilerName.Name = "txtFilerName"
        txtFilerName.ReadOnly = True
        txtFilerName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFilerName.Size = New System.Drawing.Size(250, 14)
        txtFilerName.TabIndex = 343
        txtFilerName.TabStop = False
        ' 
        ' txtFilerAddressLine2
        ' 
        txtFilerAddressLine2.AcceptsReturn = True
        txtFilerAddressLine2.BackColor = System.Drawing.Color.White
        txtFilerAddressLine2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFilerAddressLine2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFilerAddressLine2.Font = New System.Drawing.Font("Arial", 9F)
        txtFilerAddressLine2.ForeColor = System.Drawing.SystemColors.WindowText
        txtFilerAddressLine2.Location = New System.Drawing.Point(4, 59)
        txtFilerAddressLine2.MaxLength = 0
        txtFilerAddressLine2.Name = "txtFilerAddressLine2"
        txtFilerAddressLine2.ReadOnly = True
        txtFilerAddressLine2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFilerAddressLine2.Size = New System.Drawing.Size(250, 14)
        txtFilerAddressLine2.TabIndex = 345
        txtFilerAddressLine2.TabStop = False
        ' 
        ' Panel12
        ' 
        Panel12.BackColor = System.Drawing.Color.Transparent
        Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel12.Controls.Add(Label46)
        Panel12.Controls.Add(Label24_17)
        Panel12.Controls.Add(Label20)
        Panel12.Controls.Add(txtAmtNonDividend)
        Panel12.Location = New System.Drawing.Point(284, 181)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(148, 38)
        Panel12.TabIndex = 300
        Panel12.TabStop = True
        ' 
        ' Label46
        ' 
        Label46.BackColor = System.Drawing.Color.Transparent
        Label46.Cursor = System.Windows.Forms.Cursors.Default
        Label46.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label46.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label46.Location = New System.Drawing.Point(18, 1)
        Label46.Name = "Label46"
        Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label46.Size = New System.Drawing.Size(128, 10)
        Label46.TabIndex = 429
        Label46.Text = "Nondividend distributions"
        ' 
        ' Label24_17
        ' 
        Label24_17.BackColor = System.Drawing.Color.Transparent
        Label24_17.Cursor = System.Windows.Forms.Cursors.Default
        Label24_17.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label24_17.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label24_17.Location = New System.Drawing.Point(3, 17)
        Label24_17.Name = "Label24_17"
        Label24_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label24_17.Size = New System.Drawing.Size(14, 14)
        Label24_17.TabIndex = 426
        Label24_17.Text = "$"
        ' 
        ' Label20
        ' 
        Label20.BackColor = System.Drawing.Color.Transparent
        Label20.Cursor = System.Windows.Forms.Cursors.Default
        Label20.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label20.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label20.Location = New System.Drawing.Point(2, 0)
        Label20.Name = "Label20"
        Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label20.Size = New System.Drawing.Size(14, 14)
        Label20.TabIndex = 370
        Label20.Text = "3"
        ' 
        ' txtAmtNonDividend
        ' 
        txtAmtNonDividend.AcceptsReturn = True
        txtAmtNonDividend.BackColor = System.Drawing.Color.White
        txtAmtNonDividend.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtNonDividend.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtNonDividend.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtNonDividend.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtNonDividend.Location = New System.Drawing.Point(20, 18)
        txtAmtNonDividend.MaxLength = 13
        txtAmtNonDividend.Name = "txtAmtNonDividend"
        txtAmtNonDividend.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtNonDividend.Size = New System.Drawing.Size(110, 14)
        txtAmtNonDividend.TabIndex = 0
        ' 
        ' txtFilerAddressLine1
        ' 
        txtFilerAddressLine1.AcceptsReturn = True
        txtFilerAddressLine1.BackColor = System.Drawing.Color.White
        txtFilerAddressLine1.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFilerAddressLine1.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFilerAddressLine1.Font = New System.Drawing.Font("Arial", 9F)
        txtFilerAddressLine1.ForeColor = System.Drawing.SystemColors.WindowText
        txtFilerAddressLine1.Location = New System.Drawing.Point(4, 44)
        txtFilerAddressLine1.MaxLength = 0
        txtFilerAddressLine1.Name = "txtFilerAddressLine1"
        txtFilerAddressLine1.ReadOnly = True
        txtFilerAddressLine1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFilerAddressLine1.Size = New System.Drawing.Size(250, 14)
        txtFilerAddressLine1.TabIndex = 344
        txtFilerAddressLine1.TabStop = False
        ' 
        ' txtFilerAddressCityStateZip
        ' 
        txtFilerAddressCityStateZip.AcceptsReturn = True
        txtFilerAddressCityStateZip.BackColor = System.Drawing.Color.White
        txtFilerAddressCityStateZip.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFilerAddressCityStateZip.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFilerAddressCityStateZip.Font = New System.Drawing.Font("Arial", 9F)
        txtFilerAddressCityStateZip.ForeColor = System.Drawing.SystemColors.WindowText
        txtFilerAddressCityStateZip.Location = New System.Drawing.Point(4, 74)
        txtFilerAddressCityStateZip.MaxLength = 0
        txtFilerAddressCityStateZip.Name = "txtFilerAddressCityStateZip"
        txtFilerAddressCityStateZip.ReadOnly = True
        txtFilerAddressCityStateZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFilerAddressCityStateZip.Size = New System.Drawing.Size(250, 14)
        txtFilerAddressCityStateZip.TabIndex = 346
        txtFilerAddressCityStateZip.TabStop = False
        ' 
        ' Panel1
        ' 
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Controls.Add(Label30)
        Panel1.Controls.Add(Label14)
        Panel1.Controls.Add(Label27)
        Panel1.Controls.Add(txtAmtTotalCapital)
        Panel1.Location = New System.Drawing.Point(284, 101)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(148, 37)
        Panel1.TabIndex = 210
        Panel1.TabStop = True
        ' 
        ' Label30
        ' 
        Label30.BackColor = System.Drawing.Color.Transparent
        Label30.Cursor = System.Windows.Forms.Cursors.Default
        Label30.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label30.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label30.Location = New System.Drawing.Point(3, 18)
        Label30.Name = "Label30"
        Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label30.Size = New System.Drawing.Size(14, 14)
        Label30.TabIndex = 431
        Label30.Text = "$"
        ' 
        ' Label14
        ' 
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Cursor = System.Windows.Forms.Cursors.Default
        Label14.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label14.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label14.Location = New System.Drawing.Point(-1, 0)
        Label14.Name = "Label14"
        Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label14.Size = New System.Drawing.Size(20, 14)
        Label14.TabIndex = 430
        Label14.Text = "2a"
        ' 
        ' Label27
        ' 
        Label27.BackColor = System.Drawing.Color.Transparent
        Label27.Cursor = System.Windows.Forms.Cursors.Default
        Label27.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label27.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label27.Location = New System.Drawing.Point(18, 2)
        Label27.Name = "Label27"
        Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label27.Size = New System.Drawing.Size(102, 10)
        Label27.TabIndex = 432
        Label27.Text = "Total capital gain distr."
        ' 
        ' txtAmtTotalCapital
        ' 
        txtAmtTotalCapital.AcceptsReturn = True
        txtAmtTotalCapital.BackColor = System.Drawing.Color.White
        txtAmtTotalCapital.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtTotalCapital.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtTotalCapital.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtTotalCapital.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtTotalCapital.Location = New System.Drawing.Point(22, 18)
        txtAmtTotalCapital.MaxLength = 13
        txtAmtTotalCapital.Name = "txtAmtTotalCapital"
        txtAmtTotalCapital.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtTotalCapital.Size = New System.Drawing.Size(110, 14)
        txtAmtTotalCapital.TabIndex = 0
        ' 
        ' chkIsCorrected
        ' 
        chkIsCorrected.AutoSize = True
        chkIsCorrected.Location = New System.Drawing.Point(311, 11)
        chkIsCorrected.Name = "chkIsCorrected"
        chkIsCorrected.Size = New System.Drawing.Size(15, 14)
        chkIsCorrected.TabIndex = 512
        chkIsCorrected.TabStop = False
        chkIsCorrected.UseVisualStyleBackColor = True
        ' 
        ' chkIsVoid
        ' 
        chkIsVoid.AutoSize = True
        chkIsVoid.Enabled = False
        chkIsVoid.Location = New System.Drawing.Point(192, 11)
        chkIsVoid.Name = "chkIsVoid"
        chkIsVoid.Size = New System.Drawing.Size(15, 14)
        chkIsVoid.TabIndex = 511
        chkIsVoid.TabStop = False
        chkIsVoid.UseVisualStyleBackColor = True
        ' 
        ' lblInstruction
        ' 
        lblInstruction.AutoSize = True
        lblInstruction.BackColor = System.Drawing.Color.Transparent
        lblInstruction.Cursor = System.Windows.Forms.Cursors.Default
        lblInstruction.Font = New System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CByte(0))
        lblInstruction.ForeColor = System.Drawing.Color.Blue
        lblInstruction.Location = New System.Drawing.Point(12, 448)
        lblInstruction.Name = "lblInstruction"
        lblInstruction.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblInstruction.Size = New System.Drawing.Size(197, 15)
        lblInstruction.TabIndex = 510
        lblInstruction.Text = "Official 1099-DIV  IRS Instructions"
        ' 
        ' Label15
        ' 
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Cursor = System.Windows.Forms.Cursors.Default
        Label15.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label15.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label15.Location = New System.Drawing.Point(599, 204)
        Label15.Name = "Label15"
        Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label15.Size = New System.Drawing.Size(77, 116)
        Label15.TabIndex = 509
        Label15.Text = "For Privacy Act and Paperwork Reduction Act Notice, see the 2017 General Instructions for Certain Information Returns." & vbCrLf
        Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        ' 
        ' Label36
        ' 
        Label36.AutoSize = True
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Cursor = System.Windows.Forms.Cursors.Default
        Label36.Font = New System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label36.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label36.Location = New System.Drawing.Point(211, 9)
        Label36.Name = "Label36"
        Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label36.Size = New System.Drawing.Size(39, 16)
        Label36.TabIndex = 508
        Label36.Text = "VOID"
        ' 
        ' Label2
        ' 
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Arial", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label2.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label2.Location = New System.Drawing.Point(56, 7)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(109, 22)
        Label2.TabIndex = 503
        Label2.Text = "1099-DIV"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Cursor = System.Windows.Forms.Cursors.Default
        Label3.Font = New System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label3.Location = New System.Drawing.Point(12, 9)
        Label3.Name = "Label3"
        Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label3.Size = New System.Drawing.Size(45, 18)
        Label3.TabIndex = 502
        Label3.Text = "Form"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.Cursor = System.Windows.Forms.Cursors.Default
        Label4.Font = New System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label4.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label4.Location = New System.Drawing.Point(332, 9)
        Label4.Name = "Label4"
        Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label4.Size = New System.Drawing.Size(88, 16)
        Label4.TabIndex = 505
        Label4.Text = "CORRECTED"
        ' 
        ' Label8
        ' 
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Cursor = System.Windows.Forms.Cursors.Default
        Label8.Font = New System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label8.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label8.Location = New System.Drawing.Point(557, 48)
        Label8.Name = "Label8"
        Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label8.Size = New System.Drawing.Size(121, 42)
        Label8.TabIndex = 504
        Label8.Text = "Dividends and Distributions"
        Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        ' 
        ' txtFilerPhone
        ' 
        txtFilerPhone.AcceptsReturn = True
        txtFilerPhone.BackColor = System.Drawing.Color.White
        txtFilerPhone.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtFilerPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        txtFilerPhone.Font = New System.Drawing.Font("Arial", 9F)
        txtFilerPhone.ForeColor = System.Drawing.SystemColors.WindowText
        txtFilerPhone.Location = New System.Drawing.Point(4, 89)
        txtFilerPhone.MaxLength = 0
        txtFilerPhone.Name = "txtFilerPhone"
        txtFilerPhone.ReadOnly = True
        txtFilerPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtFilerPhone.Size = New System.Drawing.Size(250, 14)
        txtFilerPhone.TabIndex = 347
        txtFilerPhone.TabStop = False
        ' 
        ' Panel11
        ' 
        Panel11.BackColor = System.Drawing.Color.Transparent
        Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel11.Controls.Add(Label17)
        Panel11.Controls.Add(Label16)
        Panel11.Controls.Add(Label13)
        Panel11.Controls.Add(txtAmtSec1202Gain)
        Panel11.Location = New System.Drawing.Point(284, 137)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(148, 45)
        Panel11.TabIndex = 230
        Panel11.TabStop = True
        ' 
        ' Label17
        ' 
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Cursor = System.Windows.Forms.Cursors.Default
        Label17.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label17.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label17.Location = New System.Drawing.Point(-1, 0)
        Label17.Name = "Label17"
        Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label17.Size = New System.Drawing.Size(20, 14)
        Label17.TabIndex = 464
        Label17.Text = "2c"
        ' 
        ' Label16
        ' 
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Cursor = System.Windows.Forms.Cursors.Default
        Label16.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label16.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label16.Location = New System.Drawing.Point(3, 25)
        Label16.Name = "Label16"
        Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label16.Size = New System.Drawing.Size(14, 14)
        Label16.TabIndex = 462
        Label16.Text = "$"
        ' 
        ' Label13
        ' 
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Cursor = System.Windows.Forms.Cursors.Default
        Label13.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label13.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label13.Location = New System.Drawing.Point(18, 2)
        Label13.Name = "Label13"
        Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label13.Size = New System.Drawing.Size(102, 10)
        Label13.TabIndex = 429
        Label13.Text = "Section 1202 gain"
        ' 
        ' txtAmtSec1202Gain
        ' 
        txtAmtSec1202Gain.AcceptsReturn = True
        txtAmtSec1202Gain.BackColor = System.Drawing.Color.White
        txtAmtSec1202Gain.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtSec1202Gain.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtSec1202Gain.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtSec1202Gain.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtSec1202Gain.Location = New System.Drawing.Point(22, 26)
        txtAmtSec1202Gain.MaxLength = 13
        txtAmtSec1202Gain.Name = "txtAmtSec1202Gain"
        txtAmtSec1202Gain.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtSec1202Gain.Size = New System.Drawing.Size(110, 14)
        txtAmtSec1202Gain.TabIndex = 0
        ' 
        ' Label37
        ' 
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Cursor = System.Windows.Forms.Cursors.Default
        Label37.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label37.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label37.Location = New System.Drawing.Point(12, 31)
        Label37.Name = "Label37"
        Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label37.Size = New System.Drawing.Size(260, 26)
        Label37.TabIndex = 506
        Label37.Text = "PAYER'S name, street address, city or town, state or province, country, ZIP or foreign postal code, and telephone no."
        ' 
        ' Panel2
        ' 
        Panel2.BackColor = System.Drawing.Color.Transparent
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel2.Controls.Add(txtFilerName)
        Panel2.Controls.Add(txtFilerAddressLine1)
        Panel2.Controls.Add(txtFilerAddressLine2)
        Panel2.Controls.Add(txtFilerAddressCityStateZip)
        Panel2.Controls.Add(txtFilerPhone)
        Panel2.Location = New System.Drawing.Point(7, 29)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(278, 109)
        Panel2.TabIndex = 513
        ' 
        ' Label6
        ' 
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Cursor = System.Windows.Forms.Cursors.Default
        Label6.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label6.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label6.Location = New System.Drawing.Point(309, 451)
        Label6.Name = "Label6"
        Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label6.Size = New System.Drawing.Size(267, 14)
        Label6.TabIndex = 507
        Label6.Text = "Department of the Treasury - Internal Revenue Service"
        Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        ' 
        ' Panel15
        ' 
        Panel15.BackColor = System.Drawing.Color.Transparent
        Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel15.Controls.Add(Label41)
        Panel15.Controls.Add(txtRecipientAddressCityStateZip)
        Panel15.Location = New System.Drawing.Point(7, 294)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(278, 54)
        Panel15.TabIndex = 502
        ' 
        ' Label41
        ' 
        Label41.BackColor = System.Drawing.Color.Transparent
        Label41.Cursor = System.Windows.Forms.Cursors.Default
        Label41.Font = New System.Drawing.Font("Arial Narrow", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label41.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label41.Location = New System.Drawing.Point(4, 11)
        Label41.Name = "Label41"
        Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label41.Size = New System.Drawing.Size(252, 13)
        Label41.TabIndex = 490
        Label41.Text = "City or town, state or province, country, and ZIP or foreign postal code "
        ' 
        ' txtRecipientAddressCityStateZip
        ' 
        txtRecipientAddressCityStateZip.AcceptsReturn = True
        txtRecipientAddressCityStateZip.BackColor = System.Drawing.Color.White
        txtRecipientAddressCityStateZip.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtRecipientAddressCityStateZip.Cursor = System.Windows.Forms.Cursors.IBeam
        txtRecipientAddressCityStateZip.Font = New System.Drawing.Font("Arial", 9F)
        txtRecipientAddressCityStateZip.ForeColor = System.Drawing.SystemColors.WindowText
        txtRecipientAddressCityStateZip.Location = New System.Drawing.Point(4, 27)
        txtRecipientAddressCityStateZip.MaxLength = 0
        txtRecipientAddressCityStateZip.Name = "txtRecipientAddressCityStateZip"
        txtRecipientAddressCityStateZip.ReadOnly = True
        txtRecipientAddressCityStateZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtRecipientAddressCityStateZip.Size = New System.Drawing.Size(269, 14)
        txtRecipientAddressCityStateZip.TabIndex = 489
        txtRecipientAddressCityStateZip.TabStop = False
        ' 
        ' Panel29
        ' 
        Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel29.Controls.Add(Label35)
        Panel29.Controls.Add(Label39)
        Panel29.Controls.Add(Label40)
        Panel29.Controls.Add(txtAmtSec1250Gain)
        Panel29.Location = New System.Drawing.Point(430, 101)
        Panel29.Name = "Panel29"
        Panel29.Size = New System.Drawing.Size(147, 37)
        Panel29.TabIndex = 220
        Panel29.TabStop = True
        ' 
        ' Label35
        ' 
        Label35.BackColor = System.Drawing.Color.Transparent
        Label35.Cursor = System.Windows.Forms.Cursors.Default
        Label35.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label35.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label35.Location = New System.Drawing.Point(3, 19)
        Label35.Name = "Label35"
        Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label35.Size = New System.Drawing.Size(14, 14)
        Label35.TabIndex = 431
        Label35.Text = "$"
        ' 
        ' Label39
        ' 
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Cursor = System.Windows.Forms.Cursors.Default
        Label39.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label39.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label39.Location = New System.Drawing.Point(-1, 1)
        Label39.Name = "Label39"
        Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label39.Size = New System.Drawing.Size(20, 14)
        Label39.TabIndex = 430
        Label39.Text = "2b"
        ' 
        ' Label40
        ' 
        Label40.BackColor = System.Drawing.Color.Transparent
        Label40.Cursor = System.Windows.Forms.Cursors.Default
        Label40.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label40.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label40.Location = New System.Drawing.Point(18, 1)
        Label40.Name = "Label40"
        Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label40.Size = New System.Drawing.Size(102, 10)
        Label40.TabIndex = 432
        Label40.Text = "Unrecap. Sec. 1250 gain"
        ' 
        ' txtAmtSec1250Gain
        ' 
        txtAmtSec1250Gain.AcceptsReturn = True
        txtAmtSec1250Gain.BackColor = System.Drawing.Color.White
        txtAmtSec1250Gain.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtSec1250Gain.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtSec1250Gain.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtSec1250Gain.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtSec1250Gain.Location = New System.Drawing.Point(22, 18)
        txtAmtSec1250Gain.MaxLength = 13
        txtAmtSec1250Gain.Name = "txtAmtSec1250Gain"
        txtAmtSec1250Gain.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtSec1250Gain.Size = New System.Drawing.Size(110, 14)
        txtAmtSec1250Gain.TabIndex = 0
        ' 
        ' Panel30
        ' 
        Panel30.BackColor = System.Drawing.Color.Transparent
        Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel30.Controls.Add(Label74)
        Panel30.Controls.Add(Label75)
        Panel30.Controls.Add(Label76)
        Panel30.Controls.Add(txtAmtCollectibles)
        Panel30.Location = New System.Drawing.Point(430, 137)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(147, 45)
        Panel30.TabIndex = 240
        Panel30.TabStop = True
        ' 
        ' Label74
        ' 
        Label74.BackColor = System.Drawing.Color.Transparent
        Label74.Cursor = System.Windows.Forms.Cursors.Default
        Label74.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label74.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label74.Location = New System.Drawing.Point(-1, 0)
        Label74.Name = "Label74"
        Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label74.Size = New System.Drawing.Size(20, 14)
        Label74.TabIndex = 464
        Label74.Text = "2d"
        ' 
        ' Label75
        ' 
        Label75.BackColor = System.Drawing.Color.Transparent
        Label75.Cursor = System.Windows.Forms.Cursors.Default
        Label75.Font = New System.Drawing.Font("Arial", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label75.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label75.Location = New System.Drawing.Point(3, 25)
        Label75.Name = "Label75"
        Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label75.Size = New System.Drawing.Size(14, 14)
        Label75.TabIndex = 462
        Label75.Text = "$"
        ' 
        ' Label76
        ' 
        Label76.BackColor = System.Drawing.Color.Transparent
        Label76.Cursor = System.Windows.Forms.Cursors.Default
        Label76.Font = New System.Drawing.Font("Arial", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label76.ForeColor = System.Drawing.Color.FromArgb(CByte(192), CByte(0), CByte(0))
        Label76.Location = New System.Drawing.Point(18, 2)
        Label76.Name = "Label76"
        Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label76.Size = New System.Drawing.Size(102, 10)
        Label76.TabIndex = 429
        Label76.Text = "Collectibles (28%) gain"
        ' 
        ' txtAmtCollectibles
        ' 
        txtAmtCollectibles.AcceptsReturn = True
        txtAmtCollectibles.BackColor = System.Drawing.Color.White
        txtAmtCollectibles.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtAmtCollectibles.Cursor = System.Windows.Forms.Cursors.IBeam
        txtAmtCollectibles.Font = New System.Drawing.Font("Arial", 9F)
        txtAmtCollectibles.ForeColor = System.Drawing.SystemColors.WindowText
        txtAmtCollectibles.Location = New System.Drawing.Point(22, 26)
        txtAmtCollectibles.MaxLength = 13
        txtAmtCollectibles.Name = "txtAmtCollectibles"
        txtAmtCollectibles.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtAmtCollectibles.Size = New System.Drawing.Size(110, 14)
        txtAmtCollectibles.TabIndex = 463
        ' 
        ' lblEfileMsg
        ' 
        lblEfileMsg.BackColor = System.Drawing.SystemColors.Control
        lblEfileMsg.Cursor = System.Windows.Forms.Cursors.Default
        lblEfileMsg.Font = New System.Drawing.Font("Arial", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        lblEfileMsg.ForeColor = System.Drawing.SystemColors.ControlText
        lblEfileMsg.Location = New System.Drawing.Point(5, 480)
        lblEfileMsg.Name = "lblEfileMsg"
        lblEfileMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblEfileMsg.Size = New System.Drawing.Size(670, 19)
        lblEfileMsg.TabIndex = 538
        lblEfileMsg.Text = "This form can be e-filed through the software by clicking E-file in the menu bar "
        lblEfileMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' txtState2
        ' 
        txtState2.AcceptsReturn = True
        txtState2.BackColor = System.Drawing.Color.White
        txtState2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtState2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtState2.Font = New System.Drawing.Font("Arial", 8F)
        txtState2.ForeColor = System.Drawing.SystemColors.WindowText
        txtState2.Location = New System.Drawing.Point(299, 432)
        txtState2.MaxLength = 2
        txtState2.Name = "txtState2"
        txtState2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtState2.Size = New System.Drawing.Size(31, 13)
        txtState2.TabIndex = 1404
        txtState2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txtState1
        ' 
        txtState1.AcceptsReturn = True
        txtState1.BackColor = System.Drawing.Color.White
        txtState1.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtState1.Cursor = System.Windows.Forms.Cursors.IBeam
        txtState1.Font = New System.Drawing.Font("Arial", 8F)
        txtState1.ForeColor = System.Drawing.SystemColors.WindowText
        txtState1.Location = New System.Drawing.Point(299, 414)
        txtState1.MaxLength = 2
        txtState1.Name = "txtState1"
        txtState1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtState1.Size = New System.Drawing.Size(31, 13)
        txtState1.TabIndex = 1401
        txtState1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' 
        ' txtStateIDNo2
        ' 
        txtStateIDNo2.AcceptsReturn = True
        txtStateIDNo2.BackColor = System.Drawing.Color.White
        txtStateIDNo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtStateIDNo2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStateIDNo2.Font = New System.Drawing.Font("Arial", 8F)
        txtStateIDNo2.ForeColor = System.Drawing.SystemColors.WindowText
        txtStateIDNo2.Location = New System.Drawing.Point(350, 432)
        txtStateIDNo2.MaxLength = 15
        txtStateIDNo2.Name = "txtStateIDNo2"
        txtStateIDNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStateIDNo2.Size = New System.Drawing.Size(100, 13)
        txtStateIDNo2.TabIndex = 1405
        ' 
        ' txtStateIDNo1
        ' 
        txtStateIDNo1.AcceptsReturn = True
        txtStateIDNo1.BackColor = System.Drawing.Color.White
        txtStateIDNo1.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtStateIDNo1.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStateIDNo1.Font = New System.Drawing.Font("Arial", 8F)
        txtStateIDNo1.ForeColor = System.Drawing.SystemColors.WindowText
        txtStateIDNo1.Location = New System.Drawing.Point(350, 414)
        txtStateIDNo1.MaxLength = 15
        txtStateIDNo1.Name = "txtStateIDNo1"
        txtStateIDNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStateIDNo1.Size = New System.Drawing.Size(100, 13)
        txtStateIDNo1.TabIndex = 1402
        ' 
        ' txtStateTaxWithheld2
        ' 
        txtStateTaxWithheld2.AcceptsReturn = True
        txtStateTaxWithheld2.BackColor = System.Drawing.Color.White
        txtStateTaxWithheld2.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtStateTaxWithheld2.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStateTaxWithheld2.Font = New System.Drawing.Font("Arial", 8F)
        txtStateTaxWithheld2.ForeColor = System.Drawing.SystemColors.WindowText
        txtStateTaxWithheld2.Location = New System.Drawing.Point(481, 432)
        txtStateTaxWithheld2.MaxLength = 13
        txtStateTaxWithheld2.Name = "txtStateTaxWithheld2"
        txtStateTaxWithheld2.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStateTaxWithheld2.Size = New System.Drawing.Size(87, 13)
        txtStateTaxWithheld2.TabIndex = 1406
        ' 
        ' txtStateTaxWithheld1
        ' 
        txtStateTaxWithheld1.AcceptsReturn = True
        txtStateTaxWithheld1.BackColor = System.Drawing.Color.White
        txtStateTaxWithheld1.BorderStyle = System.Windows.Forms.BorderStyle.None
        txtStateTaxWithheld1.Cursor = System.Windows.Forms.Cursors.IBeam
        txtStateTaxWithheld1.Font = New System.Drawing.Font("Arial", 8F)
        txtStateTaxWithheld1.ForeColor = System.Drawing.SystemColors.WindowText
        txtStateTaxWithheld1.Location = New System.Drawing.Point(481, 414)
        txtStateTaxWithheld1.MaxLength = 13
        txtStateTaxWithheld1.Name = "txtStateTaxWithheld1"
        txtStateTaxWithheld1.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtStateTaxWithheld1.Size = New System.Drawing.Size(87, 13)
        txtStateTaxWithheld1.TabIndex = 1403
        ' 
        ' IrsForm1099divUC
        ' 
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        BackColor = System.Drawing.Color.Silver
        Controls.Add(txtStateTaxWithheld2)
        Controls.Add(txtStateIDNo2)
        Controls.Add(txtStateTaxWithheld1)
        Controls.Add(txtStateIDNo1)
        Controls.Add(txtState2)
        Controls.Add(txtState1)
        Controls.Add(lblEfileMsg)
        Controls.Add(Panel3)
        Controls.Add(Panel18)
        Controls.Add(Panel30)
        Controls.Add(Panel29)
        Controls.Add(Panel15)
        Controls.Add(Panel20)
        Controls.Add(Panel7)
        Controls.Add(Panel8)
        Controls.Add(Panel13)
        Controls.Add(Panel17)
        Controls.Add(Panel19)
        Controls.Add(Panel27)
        Controls.Add(Panel26)
        Controls.Add(Panel25)
        Controls.Add(Panel21)
        Controls.Add(Panel22)
        Controls.Add(Panel4)
        Controls.Add(Panel14)
        Controls.Add(Panel6)
        Controls.Add(Panel5)
        Controls.Add(Panel9)
        Controls.Add(Panel10)
        Controls.Add(Panel16)
        Controls.Add(Panel24)
        Controls.Add(Panel12)
        Controls.Add(Panel1)
        Controls.Add(chkIsCorrected)
        Controls.Add(chkIsVoid)
        Controls.Add(lblInstruction)
        Controls.Add(Label15)
        Controls.Add(Label36)
        Controls.Add(Label2)
        Controls.Add(Label3)
        Controls.Add(Label4)
        Controls.Add(Label8)
        Controls.Add(Panel11)
        Controls.Add(Label37)
        Controls.Add(Panel2)
        Controls.Add(Label6)
        Name = "IrsForm1099divUC"
        Size = New System.Drawing.Size(695, 500)
        Panel20.ResumeLayout(False)
        Panel20.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        Panel13.ResumeLayout(False)
        Panel13.PerformLayout()
        Panel17.ResumeLayout(False)
        Panel17.PerformLayout()
        Panel19.ResumeLayout(False)
        Panel19.PerformLayout()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        Panel27.ResumeLayout(False)
        Panel26.ResumeLayout(False)
        Panel25.ResumeLayout(False)
        Panel21.ResumeLayout(False)
        Panel21.PerformLayout()
        Panel22.ResumeLayout(False)
        Panel22.PerformLayout()
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        Panel14.ResumeLayout(False)
        Panel14.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Panel28.ResumeLayout(False)
        Panel28.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        Panel9.ResumeLayout(False)
        Panel9.PerformLayout()
        Panel10.ResumeLayout(False)
        Panel10.PerformLayout()
        Panel16.ResumeLayout(False)
        Panel16.PerformLayout()
        Panel24.ResumeLayout(False)
        Panel12.ResumeLayout(False)
        Panel12.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        Panel11.ResumeLayout(False)
        Panel11.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        Panel15.ResumeLayout(False)
        Panel15.PerformLayout()
        Panel29.ResumeLayout(False)
        Panel29.PerformLayout()
        Panel30.ResumeLayout(False)
        Panel30.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
