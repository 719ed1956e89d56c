Partial Class IrsForm1099RUC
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
        Me.chkIsCorrected = New System.Windows.Forms.CheckBox With {.Name = "chkIsCorrected"}
        Me.txtAmtGrossDistribution = New System.Windows.Forms.TextBox With {.Name = "txtAmtGrossDistribution"}
        Me.txtAmtTaxable = New System.Windows.Forms.TextBox With {.Name = "txtAmtTaxable"}
        Me.txtAmtCapitalGain = New System.Windows.Forms.TextBox With {.Name = "txtAmtCapitalGain"}
        Me.txtAmtFederalTax = New System.Windows.Forms.TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtAmtInsurance = New System.Windows.Forms.TextBox With {.Name = "txtAmtInsurance"}
        Me.txtAmtSecurities = New System.Windows.Forms.TextBox With {.Name = "txtAmtSecurities"}
        Me.txtDistributionCode = New System.Windows.Forms.TextBox With {.Name = "txtDistributionCode"}
        Me.txtAmtOther = New System.Windows.Forms.TextBox With {.Name = "txtAmtOther"}
        Me.txtPercentOther = New System.Windows.Forms.TextBox With {.Name = "txtPercentOther"}
        Me.txtYourPercentage = New System.Windows.Forms.TextBox With {.Name = "txtYourPercentage"}
        Me.txtAmtToIRR = New System.Windows.Forms.TextBox With {.Name = "txtAmtToIRR"}
        Me.txtAmtTotalContribution = New System.Windows.Forms.TextBox With {.Name = "txtAmtTotalContribution"}
        Me.txtFirstYearOfRoth = New System.Windows.Forms.TextBox With {.Name = "txtFirstYearOfRoth"}
        Me.txtStateTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld1"}
        Me.txtStateTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld2"}
        Me.txtStateIdNo1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIdNo1"}
        Me.txtStateIdNo2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIdNo2"}
        Me.txtStateDistribution1 = New System.Windows.Forms.TextBox With {.Name = "txtStateDistribution1"}
        Me.txtStateDistribution2 = New System.Windows.Forms.TextBox With {.Name = "txtStateDistribution2"}
        Me.txtLocalTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtLocalTaxWithheld1"}
        Me.txtLocalTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtLocalTaxWithheld2"}
        Me.txtLocalDistribution1 = New System.Windows.Forms.TextBox With {.Name = "txtLocalDistribution1"}
        Me.txtLocalDistribution2 = New System.Windows.Forms.TextBox With {.Name = "txtLocalDistribution2"}
        Me.txtLocal1 = New System.Windows.Forms.TextBox With {.Name = "txtLocal1"}
        Me.txtLocal2 = New System.Windows.Forms.TextBox With {.Name = "txtLocal2"}
        Me.txtState1 = New System.Windows.Forms.TextBox With {.Name = "txtState1"}
        Me.txtState2 = New System.Windows.Forms.TextBox With {.Name = "txtState2"}
        Me.txtAccountNumber = New System.Windows.Forms.TextBox With {.Name = "txtAccountNumber"}
        Me.chkIsNotDetermined = New System.Windows.Forms.CheckBox With {.Name = "chkIsNotDetermined"}
        Me.chkIsTotalDistribution = New System.Windows.Forms.CheckBox With {.Name = "chkIsTotalDistribution"}
        Me.chkIsIRASEPSIMPLE = New System.Windows.Forms.CheckBox With {.Name = "chkIsIRASEPSIMPLE"}
        Me.chkIsFATCA = New System.Windows.Forms.CheckBox With {.Name = "chkIsFATCA"}
        Me.chkIsVoid = New System.Windows.Forms.CheckBox With {.Name = "chkIsVoid"}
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
            Me.chkIsCorrected, "Is Corrected", _
            Me.txtAmtGrossDistribution, "Amt Gross Distribution", _
            Me.txtAmtTaxable, "Amt Taxable", _
            Me.txtAmtCapitalGain, "Amt Capital Gain", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtAmtInsurance, "Amt Insurance", _
            Me.txtAmtSecurities, "Amt Securities", _
            Me.txtDistributionCode, "Distribution Code", _
            Me.txtAmtOther, "Amt Other", _
            Me.txtPercentOther, "Percent Other", _
            Me.txtYourPercentage, "Your Percentage", _
            Me.txtAmtToIRR, "Amt To IRR", _
            Me.txtAmtTotalContribution, "Amt Total Contribution", _
            Me.txtFirstYearOfRoth, "First Year Of Roth", _
            Me.txtStateTaxWithheld1, "State Tax Withheld1", _
            Me.txtStateTaxWithheld2, "State Tax Withheld2", _
            Me.txtStateIdNo1, "State Id No1", _
            Me.txtStateIdNo2, "State Id No2", _
            Me.txtStateDistribution1, "State Distribution1", _
            Me.txtStateDistribution2, "State Distribution2", _
            Me.txtLocalTaxWithheld1, "Local Tax Withheld1", _
            Me.txtLocalTaxWithheld2, "Local Tax Withheld2", _
            Me.txtLocalDistribution1, "Local Distribution1", _
            Me.txtLocalDistribution2, "Local Distribution2", _
            Me.txtLocal1, "Local1", _
            Me.txtLocal2, "Local2", _
            Me.txtState1, "State1", _
            Me.txtState2, "State2", _
            Me.txtAccountNumber, "Account Number", _
            Me.chkIsNotDetermined, "Is Not Determined", _
            Me.chkIsTotalDistribution, "Is Total Distribution", _
            Me.chkIsIRASEPSIMPLE, "Is IRASEPSIMPLE", _
            Me.chkIsFATCA, "Is FATCA", _
            Me.chkIsVoid, "Is Void")
    End Sub
End Class
