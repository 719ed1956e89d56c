Partial Class IrsForm5498UC
    Private Sub InitializeComponent()
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.txtTaxpayerNo = New System.Windows.Forms.TextBox With {.Name = "txtTaxpayerNo"}
        Me.txtFilerName = New TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New TextBox With {.Name = "txtFilerPhone"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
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
        Me.txtAmtIraContributions = New System.Windows.Forms.TextBox With {.Name = "txtAmtIraContributions"}
        Me.txtAmtRollover = New System.Windows.Forms.TextBox With {.Name = "txtAmtRollover"}
        Me.txtAmtRothIraConversion = New System.Windows.Forms.TextBox With {.Name = "txtAmtRothIraConversion"}
        Me.txtAmtRecharacterized = New System.Windows.Forms.TextBox With {.Name = "txtAmtRecharacterized"}
        Me.txtAmtFairMarket = New System.Windows.Forms.TextBox With {.Name = "txtAmtFairMarket"}
        Me.txtAmtLifeInsurance = New System.Windows.Forms.TextBox With {.Name = "txtAmtLifeInsurance"}
        Me.chkIsIRA = New CheckBox With {.Name = "chkIsIRA"}
        Me.chkIsSEP = New CheckBox With {.Name = "chkIsSEP"}
        Me.chkIsSIMPLE = New CheckBox With {.Name = "chkIsSIMPLE"}
        Me.chkIsRothIRA = New CheckBox With {.Name = "chkIsRothIRA"}
        Me.txtAmtSEP = New TextBox With {.Name = "txtAmtSEP"}
        Me.txtAmtSIMPLE = New TextBox With {.Name = "txtAmtSIMPLE"}
        Me.txtAmtRothIRA = New System.Windows.Forms.TextBox With {.Name = "txtAmtRothIRA"}
        Me.chkIsRMD = New System.Windows.Forms.CheckBox With {.Name = "chkIsRMD"}
        Me.dptDateRMD = New System.Windows.Forms.TextBox With {.Name = "dptDateRMD"}
        Me.txtAmtRMD = New System.Windows.Forms.TextBox With {.Name = "txtAmtRMD"}
        Me.txtAmtPostponed = New System.Windows.Forms.TextBox With {.Name = "txtAmtPostponed"}
        Me.txtYearPostponed = New TextBox With {.Name = "txtYearPostponed"}
        Me.txtCodePostponed = New System.Windows.Forms.TextBox With {.Name = "txtCodePostponed"}
        Me.txtAmtRepayments = New System.Windows.Forms.TextBox With {.Name = "txtAmtRepayments"}
        Me.txtCodeRepayments = New System.Windows.Forms.TextBox With {.Name = "txtCodeRepayments"}
        Me.txtAmtAssetFairMarket = New System.Windows.Forms.TextBox With {.Name = "txtAmtAssetFairMarket"}
        Me.txtCodeAsset = New System.Windows.Forms.TextBox With {.Name = "txtCodeAsset"}
        Me.insRepayments = New Label With {.Name = "insRepayments", .Visible = False}
        Me.insAsset = New Label With {.Name = "insAsset", .Visible = False}
        PlainLayout.Arrange(Me, Me.lblFormYear, "Form Year", _
            Me.lblInstruction, "Instruction", _
            Me.txtTaxpayerNo, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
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
            Me.txtAmtIraContributions, "Amt Ira Contributions", _
            Me.txtAmtRollover, "Amt Rollover", _
            Me.txtAmtRothIraConversion, "Amt Roth Ira Conversion", _
            Me.txtAmtRecharacterized, "Amt Recharacterized", _
            Me.txtAmtFairMarket, "Amt Fair Market", _
            Me.txtAmtLifeInsurance, "Amt Life Insurance", _
            Me.chkIsIRA, "Is IRA", _
            Me.chkIsSEP, "Is SEP", _
            Me.chkIsSIMPLE, "Is SIMPLE", _
            Me.chkIsRothIRA, "Is Roth IRA", _
            Me.txtAmtSEP, "Amt SEP", _
            Me.txtAmtSIMPLE, "Amt SIMPLE", _
            Me.txtAmtRothIRA, "Amt Roth IRA", _
            Me.chkIsRMD, "Is RMD", _
            Me.dptDateRMD, "Date RMD", _
            Me.txtAmtRMD, "Amt RMD", _
            Me.txtAmtPostponed, "Amt Postponed", _
            Me.txtYearPostponed, "Year Postponed", _
            Me.txtCodePostponed, "Code Postponed", _
            Me.txtAmtRepayments, "Amt Repayments", _
            Me.txtCodeRepayments, "Code Repayments", _
            Me.txtAmtAssetFairMarket, "Amt Asset Fair Market", _
            Me.txtCodeAsset, "Code Asset", _
            Me.insRepayments, "'QR' or 'DD'", _
            Me.insAsset, "Codes A-H; H alone")
    End Sub
End Class
