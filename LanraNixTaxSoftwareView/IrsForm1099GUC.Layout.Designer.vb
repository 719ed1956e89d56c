Partial Class IrsForm1099GUC
    Private Sub InitializeComponent()
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.txtFederalNum = New System.Windows.Forms.TextBox With {.Name = "txtFederalNum"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtCompanyName = New System.Windows.Forms.TextBox With {.Name = "txtCompanyName"}
        Me.txtTaxpayerNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxpayerNo"}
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
        Me.txtAmtUnemployment = New System.Windows.Forms.TextBox With {.Name = "txtAmtUnemployment"}
        Me.txtAmtStateRefunds = New System.Windows.Forms.TextBox With {.Name = "txtAmtStateRefunds"}
        Me.txtBox2TaxYear = New System.Windows.Forms.TextBox With {.Name = "txtBox2TaxYear"}
        Me.txtAmtFederalTax = New System.Windows.Forms.TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtAmtRTAA = New System.Windows.Forms.TextBox With {.Name = "txtAmtRTAA"}
        Me.txtAmtGrants = New System.Windows.Forms.TextBox With {.Name = "txtAmtGrants"}
        Me.txtAmtAgriculture = New System.Windows.Forms.TextBox With {.Name = "txtAmtAgriculture"}
        Me.txtAmtMarketGain = New System.Windows.Forms.TextBox With {.Name = "txtAmtMarketGain"}
        Me.txtState1 = New System.Windows.Forms.TextBox With {.Name = "txtState1"}
        Me.txtState2 = New System.Windows.Forms.TextBox With {.Name = "txtState2"}
        Me.txtStateIDNo1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo1"}
        Me.txtStateIDNo2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo2"}
        Me.txtStateTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld1"}
        Me.txtStateTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld2"}
        Me.chkIsTradeIncome = New System.Windows.Forms.CheckBox With {.Name = "chkIsTradeIncome"}
        PlainLayout.Arrange(Me, Me.lblInstruction, "Instruction", _
            Me.lblFormYear, "Form Year", _
            Me.txtFederalNum, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtCompanyName, "Company Name", _
            Me.txtTaxpayerNo, "Recipient's TIN", _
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
            Me.txtAmtUnemployment, "Amt Unemployment", _
            Me.txtAmtStateRefunds, "Amt State Refunds", _
            Me.txtBox2TaxYear, "Box2 Tax Year", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtAmtRTAA, "Amt RTAA", _
            Me.txtAmtGrants, "Amt Grants", _
            Me.txtAmtAgriculture, "Amt Agriculture", _
            Me.txtAmtMarketGain, "Amt Market Gain", _
            Me.txtState1, "State1", _
            Me.txtState2, "State2", _
            Me.txtStateIDNo1, "State IDNo1", _
            Me.txtStateIDNo2, "State IDNo2", _
            Me.txtStateTaxWithheld1, "State Tax Withheld1", _
            Me.txtStateTaxWithheld2, "State Tax Withheld2", _
            Me.chkIsTradeIncome, "Is Trade Income")
    End Sub
End Class
