Partial Class IrsForm1099oidUC
    Private Sub InitializeComponent()
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.txtTaxpayerNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxpayerNo"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtCompanyName = New System.Windows.Forms.TextBox With {.Name = "txtCompanyName"}
        Me.txtFederalNum = New System.Windows.Forms.TextBox With {.Name = "txtFederalNum"}
        Me.txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.chkIsVoid = New System.Windows.Forms.CheckBox With {.Name = "chkIsVoid"}
        Me.chkIsCorrected = New System.Windows.Forms.CheckBox With {.Name = "chkIsCorrected"}
        Me.txtAccountNumber = New System.Windows.Forms.TextBox With {.Name = "txtAccountNumber"}
        Me.txtAmtOriginalIssue = New System.Windows.Forms.TextBox With {.Name = "txtAmtOriginalIssue"}
        Me.txtAmtPeriodicInterest = New System.Windows.Forms.TextBox With {.Name = "txtAmtPeriodicInterest"}
        Me.txtAmtPenalty = New System.Windows.Forms.TextBox With {.Name = "txtAmtPenalty"}
        Me.txtAmtFederalTax = New System.Windows.Forms.TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtAmtMaketDiscount = New System.Windows.Forms.TextBox With {.Name = "txtAmtMaketDiscount"}
        Me.txtAmtAcquisition = New System.Windows.Forms.TextBox With {.Name = "txtAmtAcquisition"}
        Me.txtDescription1 = New System.Windows.Forms.TextBox With {.Name = "txtDescription1"}
        Me.txtDescription2 = New System.Windows.Forms.TextBox With {.Name = "txtDescription2"}
        Me.txtAmtUsTreasury = New System.Windows.Forms.TextBox With {.Name = "txtAmtUsTreasury"}
        Me.txtAmtExpenses = New System.Windows.Forms.TextBox With {.Name = "txtAmtExpenses"}
        Me.txtAmtBondPremium = New System.Windows.Forms.TextBox With {.Name = "txtAmtBondPremium"}
        Me.txtAmtExemptOID = New System.Windows.Forms.TextBox With {.Name = "txtAmtExemptOID"}
        Me.txtState1 = New System.Windows.Forms.TextBox With {.Name = "txtState1"}
        Me.txtState2 = New System.Windows.Forms.TextBox With {.Name = "txtState2"}
        Me.txtStateIDNo1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo1"}
        Me.txtStateIDNo2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIDNo2"}
        Me.txtStateTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld1"}
        Me.txtStateTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld2"}
        Me.chkIsFATCA = New System.Windows.Forms.CheckBox With {.Name = "chkIsFATCA"}
        Me.chkIsSecondTaxIdNoticed = New System.Windows.Forms.CheckBox With {.Name = "chkIsSecondTaxIdNoticed"}
        PlainLayout.Arrange(Me, Me.lblFormYear, "Form Year", _
            Me.lblInstruction, "Instruction", _
            Me.txtTaxpayerNo, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtCompanyName, "Company Name", _
            Me.txtFederalNum, "Recipient's TIN", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.chkIsVoid, "Is Void", _
            Me.chkIsCorrected, "Is Corrected", _
            Me.txtAccountNumber, "Account Number", _
            Me.txtAmtOriginalIssue, "Amt Original Issue", _
            Me.txtAmtPeriodicInterest, "Amt Periodic Interest", _
            Me.txtAmtPenalty, "Amt Penalty", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtAmtMaketDiscount, "Amt Maket Discount", _
            Me.txtAmtAcquisition, "Amt Acquisition", _
            Me.txtDescription1, "Description1", _
            Me.txtDescription2, "Description2", _
            Me.txtAmtUsTreasury, "Amt Us Treasury", _
            Me.txtAmtExpenses, "Amt Expenses", _
            Me.txtAmtBondPremium, "Amt Bond Premium", _
            Me.txtAmtExemptOID, "Amt Exempt OID", _
            Me.txtState1, "State1", _
            Me.txtState2, "State2", _
            Me.txtStateIDNo1, "State IDNo1", _
            Me.txtStateIDNo2, "State IDNo2", _
            Me.txtStateTaxWithheld1, "State Tax Withheld1", _
            Me.txtStateTaxWithheld2, "State Tax Withheld2", _
            Me.chkIsFATCA, "Is FATCA", _
            Me.chkIsSecondTaxIdNoticed, "Is Second Tax Id Noticed")
    End Sub
End Class
