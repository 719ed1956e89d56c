Partial Class IrsForm1099intUC
    Private Sub InitializeComponent()
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.txtTaxpayerNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxpayerNo"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtCompanyName = New System.Windows.Forms.TextBox With {.Name = "txtCompanyName"}
        Me.txtFederalNum = New System.Windows.Forms.TextBox With {.Name = "txtFederalNum"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.chkIsVoid = New System.Windows.Forms.CheckBox With {.Name = "chkIsVoid"}
        Me.chkIsCorrected = New System.Windows.Forms.CheckBox With {.Name = "chkIsCorrected"}
        Me.txtAccountNumber = New System.Windows.Forms.TextBox With {.Name = "txtAccountNumber"}
        Me.txtPayerRTN = New System.Windows.Forms.TextBox With {.Name = "txtPayerRTN"}
        Me.txtInterestIncome = New System.Windows.Forms.TextBox With {.Name = "txtInterestIncome"}
        Me.txtEarlyWithdrawal = New System.Windows.Forms.TextBox With {.Name = "txtEarlyWithdrawal"}
        Me.txtUSSavingsAndTreas = New System.Windows.Forms.TextBox With {.Name = "txtUSSavingsAndTreas"}
        Me.txtFederalIncome = New System.Windows.Forms.TextBox With {.Name = "txtFederalIncome"}
        Me.txtInvestment = New System.Windows.Forms.TextBox With {.Name = "txtInvestment"}
        Me.txtForeignTax = New System.Windows.Forms.TextBox With {.Name = "txtForeignTax"}
        Me.txtForeignOrUSpossession = New System.Windows.Forms.TextBox With {.Name = "txtForeignOrUSpossession"}
        Me.txtTaxExempt = New System.Windows.Forms.TextBox With {.Name = "txtTaxExempt"}
        Me.txtSpecifiedPrivate = New System.Windows.Forms.TextBox With {.Name = "txtSpecifiedPrivate"}
        Me.txtMarketDiscount = New System.Windows.Forms.TextBox With {.Name = "txtMarketDiscount"}
        Me.txtBondPremium = New System.Windows.Forms.TextBox With {.Name = "txtBondPremium"}
        Me.txtBondPremiumOnTreasury = New System.Windows.Forms.TextBox With {.Name = "txtBondPremiumOnTreasury"}
        Me.txtBondPremiumOnTaxExempt = New System.Windows.Forms.TextBox With {.Name = "txtBondPremiumOnTaxExempt"}
        Me.txtTaxExemptAndCUSIPNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxExemptAndCUSIPNo"}
        Me.txtState1 = New System.Windows.Forms.TextBox With {.Name = "txtState1"}
        Me.txtState2 = New System.Windows.Forms.TextBox With {.Name = "txtState2"}
        Me.txtStateIDNo1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo1"}
        Me.txtStateIDNo2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo2"}
        Me.txtStateTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld1"}
        Me.txtStateTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld2"}
        Me.chkIsFatcaFilingRequirement = New System.Windows.Forms.CheckBox With {.Name = "chkIsFatcaFilingRequirement"}
        Me.chkIsSecondTaxIdNotice = New System.Windows.Forms.CheckBox With {.Name = "chkIsSecondTaxIdNotice"}
        PlainLayout.Arrange(Me, Me.lblInstruction, "Instruction", _
            Me.lblFormYear, "Form Year", _
            Me.txtTaxpayerNo, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtCompanyName, "Company Name", _
            Me.txtFederalNum, "Recipient's TIN", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.chkIsVoid, "Is Void", _
            Me.chkIsCorrected, "Is Corrected", _
            Me.txtAccountNumber, "Account Number", _
            Me.txtPayerRTN, "Payer RTN", _
            Me.txtInterestIncome, "Interest Income", _
            Me.txtEarlyWithdrawal, "Early Withdrawal", _
            Me.txtUSSavingsAndTreas, "USSavings And Treas", _
            Me.txtFederalIncome, "Federal Income", _
            Me.txtInvestment, "Investment", _
            Me.txtForeignTax, "Foreign Tax", _
            Me.txtForeignOrUSpossession, "Foreign Or USpossession", _
            Me.txtTaxExempt, "Tax Exempt", _
            Me.txtSpecifiedPrivate, "Specified Private", _
            Me.txtMarketDiscount, "Market Discount", _
            Me.txtBondPremium, "Bond Premium", _
            Me.txtBondPremiumOnTreasury, "Bond Premium On Treasury", _
            Me.txtBondPremiumOnTaxExempt, "Bond Premium On Tax Exempt", _
            Me.txtTaxExemptAndCUSIPNo, "Tax Exempt And CUSIPNo", _
            Me.txtState1, "State1", _
            Me.txtState2, "State2", _
            Me.txtStateIDNo1, "State IDNo1", _
            Me.txtStateIDNo2, "State IDNo2", _
            Me.txtStateTaxWithheld1, "State Tax Withheld1", _
            Me.txtStateTaxWithheld2, "State Tax Withheld2", _
            Me.chkIsFatcaFilingRequirement, "Is Fatca Filing Requirement", _
            Me.chkIsSecondTaxIdNotice, "Is Second Tax Id Notice")
    End Sub
End Class
