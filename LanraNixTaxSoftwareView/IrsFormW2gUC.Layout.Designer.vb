Partial Class IrsFormW2gUC
    Private Sub InitializeComponent()
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.lblFormYear = New Label With {.Name = "lblFormYear"}
        Me.txtFederalNum = New System.Windows.Forms.TextBox With {.Name = "txtFederalNum"}
        Me.txtFilerName = New System.Windows.Forms.TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressState = New System.Windows.Forms.TextBox With {.Name = "txtFilerAddressState"}
        Me.txtFilerCityCodeCountry = New System.Windows.Forms.TextBox With {.Name = "txtFilerCityCodeCountry"}
        Me.txtFilerPhone = New System.Windows.Forms.TextBox With {.Name = "txtFilerPhone"}
        Me.txtWindowTaxId = New System.Windows.Forms.TextBox With {.Name = "txtWindowTaxId"}
        Me.txtRecipientNameFirst = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtRecipientNameMiddleInitial = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New System.Windows.Forms.TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.txtRecipientAddressCityStateZip = New System.Windows.Forms.TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.chkIsVoid = New CheckBox With {.Name = "chkIsVoid"}
        Me.chkIsCorrected = New CheckBox With {.Name = "chkIsCorrected"}
        Me.txtAmtReportWinnings = New TextBox With {.Name = "txtAmtReportWinnings"}
        Me.dptDateWon = New TextBox With {.Name = "dptDateWon"}
        Me.cboWagerType = New ComboBox With {.Name = "cboWagerType"}
        Me.txtAmtFederalTax = New TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtTransactionName = New TextBox With {.Name = "txtTransactionName"}
        Me.txtRaceName = New TextBox With {.Name = "txtRaceName"}
        Me.txtAmtWagerWinnings = New TextBox With {.Name = "txtAmtWagerWinnings"}
        Me.txtCashierNumber = New TextBox With {.Name = "txtCashierNumber"}
        Me.txtWindowNumber = New System.Windows.Forms.TextBox With {.Name = "txtWindowNumber"}
        Me.txtFirstId = New TextBox With {.Name = "txtFirstId"}
        Me.txtSecondId = New TextBox With {.Name = "txtSecondId"}
        Me.txtStateName = New TextBox With {.Name = "txtStateName"}
        Me.txtStateId = New TextBox With {.Name = "txtStateId"}
        Me.txtStateWinnings = New TextBox With {.Name = "txtStateWinnings"}
        Me.txtStateTaxWithheld = New TextBox With {.Name = "txtStateTaxWithheld"}
        Me.txtLocalWinnings = New TextBox With {.Name = "txtLocalWinnings"}
        Me.txtLocalTaxWithheld = New TextBox With {.Name = "txtLocalTaxWithheld"}
        Me.txtLocalName = New TextBox With {.Name = "txtLocalName"}
        PlainLayout.Arrange(Me, Me.lblInstruction, "Instruction", _
            Me.lblFormYear, "Form Year", _
            Me.txtFederalNum, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressState, "Filer Address State", _
            Me.txtFilerCityCodeCountry, "Filer City Code Country", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtWindowTaxId, "Recipient's TIN", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.chkIsVoid, "Is Void", _
            Me.chkIsCorrected, "Is Corrected", _
            Me.txtAmtReportWinnings, "Amt Report Winnings", _
            Me.dptDateWon, "Date Won", _
            Me.cboWagerType, "Wager Type", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtTransactionName, "Transaction Name", _
            Me.txtRaceName, "Race Name", _
            Me.txtAmtWagerWinnings, "Amt Wager Winnings", _
            Me.txtCashierNumber, "Cashier Number", _
            Me.txtWindowNumber, "Window Number", _
            Me.txtFirstId, "First Id", _
            Me.txtSecondId, "Second Id", _
            Me.txtStateName, "State Name", _
            Me.txtStateId, "State Id", _
            Me.txtStateWinnings, "State Winnings", _
            Me.txtStateTaxWithheld, "State Tax Withheld", _
            Me.txtLocalWinnings, "Local Winnings", _
            Me.txtLocalTaxWithheld, "Local Tax Withheld", _
            Me.txtLocalName, "Local Name")
    End Sub
End Class
