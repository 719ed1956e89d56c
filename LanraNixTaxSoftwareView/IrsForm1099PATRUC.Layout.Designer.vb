Partial Class IrsForm1099PATRUC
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
        Me.chkIsSecondTaxIdNotice = New Windows.Forms.CheckBox With {.Name = "chkIsSecondTaxIdNotice"}
        Me.txtAmtPatronage = New System.Windows.Forms.TextBox With {.Name = "txtAmtPatronage"}
        Me.txtAmtNonPatronage = New System.Windows.Forms.TextBox With {.Name = "txtAmtNonPatronage"}
        Me.txtAmtPerUnit = New System.Windows.Forms.TextBox With {.Name = "txtAmtPerUnit"}
        Me.txtAmtFederalTax = New TextBox With {.Name = "txtAmtFederalTax"}
        Me.txtAmtRedemption = New TextBox With {.Name = "txtAmtRedemption"}
        Me.txtAmtDomestic = New TextBox With {.Name = "txtAmtDomestic"}
        Me.txtAmtInvestment = New TextBox With {.Name = "txtAmtInvestment"}
        Me.txtAmtWorkCredit = New TextBox With {.Name = "txtAmtWorkCredit"}
        Me.txtAmtAdjustment = New TextBox With {.Name = "txtAmtAdjustment"}
        Me.txtAmtOtherCredits = New TextBox With {.Name = "txtAmtOtherCredits"}
        Me.txtOtherCredits = New TextBox With {.Name = "txtOtherCredits"}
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
            Me.chkIsSecondTaxIdNotice, "Is Second Tax Id Notice", _
            Me.txtAmtPatronage, "Amt Patronage", _
            Me.txtAmtNonPatronage, "Amt Non Patronage", _
            Me.txtAmtPerUnit, "Amt Per Unit", _
            Me.txtAmtFederalTax, "Amt Federal Tax", _
            Me.txtAmtRedemption, "Amt Redemption", _
            Me.txtAmtDomestic, "Amt Domestic", _
            Me.txtAmtInvestment, "Amt Investment", _
            Me.txtAmtWorkCredit, "Amt Work Credit", _
            Me.txtAmtAdjustment, "Amt Adjustment", _
            Me.txtAmtOtherCredits, "Amt Other Credits", _
            Me.txtOtherCredits, "Other Credits")
    End Sub
End Class
