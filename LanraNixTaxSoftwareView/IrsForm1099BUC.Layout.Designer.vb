Partial Class IrsForm1099BUC
    Private Sub InitializeComponent()
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.txtFederalNum = New System.Windows.Forms.TextBox With {.Name = "txtFederalNum"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtCompanyName = New System.Windows.Forms.TextBox With {.Name = "txtCompanyName"}
        Me.txtTaxpayerNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxpayerNo"}
        Me.txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.chkIsCorrected = New System.Windows.Forms.CheckBox With {.Name = "chkIsCorrected"}
        Me.cbb8949 = New System.Windows.Forms.ComboBox With {.Name = "cbb8949"}
        Me.chkIsVoid = New System.Windows.Forms.CheckBox With {.Name = "chkIsVoid"}
        Me.txtAccountNumber = New System.Windows.Forms.TextBox With {.Name = "txtAccountNumber"}
        Me.txtPropertyDescription = New System.Windows.Forms.TextBox With {.Name = "txtPropertyDescription"}
        Me.txtFORM8949CodeDescription = New System.Windows.Forms.TextBox With {.Name = "txtFORM8949CodeDescription"}
        Me.txtCUSIP = New System.Windows.Forms.TextBox With {.Name = "txtCUSIP"}
        Me.txtDateAcquired = New System.Windows.Forms.TextBox With {.Name = "txtDateAcquired"}
        Me.txtDateSold = New System.Windows.Forms.TextBox With {.Name = "txtDateSold"}
        Me.txtAmtProceeds = New System.Windows.Forms.TextBox With {.Name = "txtAmtProceeds"}
        Me.txtAmtCost = New System.Windows.Forms.TextBox With {.Name = "txtAmtCost"}
        Me.txtAmtMarketDiscount = New System.Windows.Forms.TextBox With {.Name = "txtAmtMarketDiscount"}
        Me.txtAmtWashSales = New System.Windows.Forms.TextBox With {.Name = "txtAmtWashSales"}
        Me.txtAmtFederalTax = New System.Windows.Forms.TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtAmtCurrentClosedContract = New System.Windows.Forms.TextBox With {.Name = "txtAmtCurrentClosedContract"}
        Me.txtAmtPriorOpenContract = New System.Windows.Forms.TextBox With {.Name = "txtAmtPriorOpenContract"}
        Me.txtAmtCurrentOpenContract = New System.Windows.Forms.TextBox With {.Name = "txtAmtCurrentOpenContract"}
        Me.txtAmtAggregateProfit = New System.Windows.Forms.TextBox With {.Name = "txtAmtAggregateProfit"}
        Me.txtAmtBartering = New System.Windows.Forms.TextBox With {.Name = "txtAmtBartering"}
        Me.txtState1 = New System.Windows.Forms.TextBox With {.Name = "txtState1"}
        Me.txtState2 = New System.Windows.Forms.TextBox With {.Name = "txtState2"}
        Me.txtStateIdNo1 = New System.Windows.Forms.TextBox With {.Name = "txtStateIdNo1"}
        Me.txtStateIdNo2 = New System.Windows.Forms.TextBox With {.Name = "txtStateIdNo2"}
        Me.txtStateTaxWithheld1 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld1"}
        Me.txtStateTaxWithheld2 = New System.Windows.Forms.TextBox With {.Name = "txtStateTaxWithheld2"}
        Me.chkIsSecondTaxIdNoted = New System.Windows.Forms.CheckBox With {.Name = "chkIsSecondTaxIdNoted"}
        Me.chkIsIrsReported = New System.Windows.Forms.CheckBox With {.Name = "chkIsIrsReported"}
        Me.chkIsLongTerm = New System.Windows.Forms.CheckBox With {.Name = "chkIsLongTerm"}
        Me.chkIsOrdinary = New System.Windows.Forms.CheckBox With {.Name = "chkIsOrdinary"}
        Me.chkIsShortTerm = New System.Windows.Forms.CheckBox With {.Name = "chkIsShortTerm"}
        Me.chkIsNoncovered = New System.Windows.Forms.CheckBox With {.Name = "chkIsNoncovered"}
        Me.chkIsLossNotAllowed = New System.Windows.Forms.CheckBox With {.Name = "chkIsLossNotAllowed"}
        Me.chkIsGrossProceeds = New System.Windows.Forms.CheckBox With {.Name = "chkIsGrossProceeds"}
        Me.chkIsNetProceeds = New System.Windows.Forms.CheckBox With {.Name = "chkIsNetProceeds"}
        Me.chkIsCollectibles = New System.Windows.Forms.CheckBox With {.Name = "chkIsCollectibles"}
        Me.chkIsFATCA = New System.Windows.Forms.CheckBox With {.Name = "chkIsFATCA"}
        PlainLayout.Arrange(Me, Me.lblFormYear, "Form Year", _
            Me.lblInstruction, "Instruction", _
            Me.txtFederalNum, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtCompanyName, "Company Name", _
            Me.txtTaxpayerNo, "Recipient's TIN", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.chkIsCorrected, "Is Corrected", _
            Me.cbb8949, "8949", _
            Me.chkIsVoid, "Is Void", _
            Me.txtAccountNumber, "Account Number", _
            Me.txtPropertyDescription, "Property Description", _
            Me.txtFORM8949CodeDescription, "FORM8949 Code Description", _
            Me.txtCUSIP, "CUSIP", _
            Me.txtDateAcquired, "Date Acquired", _
            Me.txtDateSold, "Date Sold", _
            Me.txtAmtProceeds, "Amt Proceeds", _
            Me.txtAmtCost, "Amt Cost", _
            Me.txtAmtMarketDiscount, "Amt Market Discount", _
            Me.txtAmtWashSales, "Amt Wash Sales", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtAmtCurrentClosedContract, "Amt Current Closed Contract", _
            Me.txtAmtPriorOpenContract, "Amt Prior Open Contract", _
            Me.txtAmtCurrentOpenContract, "Amt Current Open Contract", _
            Me.txtAmtAggregateProfit, "Amt Aggregate Profit", _
            Me.txtAmtBartering, "Amt Bartering", _
            Me.txtState1, "State1", _
            Me.txtState2, "State2", _
            Me.txtStateIdNo1, "State Id No1", _
            Me.txtStateIdNo2, "State Id No2", _
            Me.txtStateTaxWithheld1, "State Tax Withheld1", _
            Me.txtStateTaxWithheld2, "State Tax Withheld2", _
            Me.chkIsSecondTaxIdNoted, "Is Second Tax Id Noted", _
            Me.chkIsIrsReported, "Is Irs Reported", _
            Me.chkIsLongTerm, "Is Long Term", _
            Me.chkIsOrdinary, "Is Ordinary", _
            Me.chkIsShortTerm, "Is Short Term", _
            Me.chkIsNoncovered, "Is Noncovered", _
            Me.chkIsLossNotAllowed, "Is Loss Not Allowed", _
            Me.chkIsGrossProceeds, "Is Gross Proceeds", _
            Me.chkIsNetProceeds, "Is Net Proceeds", _
            Me.chkIsCollectibles, "Is Collectibles", _
            Me.chkIsFATCA, "Is FATCA")
    End Sub
End Class
