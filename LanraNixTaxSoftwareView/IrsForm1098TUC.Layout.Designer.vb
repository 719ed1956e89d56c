Partial Class IrsForm1098TUC
    Private Sub InitializeComponent()
        Me.lblInstruction = New Label With {.Name = "lblInstruction"}
        Me.lblFormYear = New Label With {.Name = "lblFormYear"}
        Me.txtFederalNum = New TextBox With {.Name = "txtFederalNum"}
        Me.txtFilerName = New TextBox With {.Name = "txtFilerName"}
        Me.txtFilerAddressLine1 = New TextBox With {.Name = "txtFilerAddressLine1"}
        Me.txtFilerAddressLine2 = New TextBox With {.Name = "txtFilerAddressLine2"}
        Me.txtFilerAddressCityStateZip = New TextBox With {.Name = "txtFilerAddressCityStateZip"}
        Me.txtFilerPhone = New TextBox With {.Name = "txtFilerPhone"}
        Me.txtRecipientNameFirst = New TextBox With {.Name = "txtRecipientNameFirst"}
        Me.txtRecipientAddressCityStateZip = New TextBox With {.Name = "txtRecipientAddressCityStateZip"}
        Me.txtTaxpayerNo = New TextBox With {.Name = "txtTaxpayerNo"}
        Me.txtRecipientNameMiddleInitial = New TextBox With {.Name = "txtRecipientNameMiddleInitial"}
        Me.txtRecipientNameLast = New TextBox With {.Name = "txtRecipientNameLast"}
        Me.txtRecipientNameSuffix = New TextBox With {.Name = "txtRecipientNameSuffix"}
        Me.txtRecipientAddressLine1 = New TextBox With {.Name = "txtRecipientAddressLine1"}
        Me.txtRecipientAddressLine2 = New TextBox With {.Name = "txtRecipientAddressLine2"}
        Me.chkIsCorrected = New CheckBox With {.Name = "chkIsCorrected"}
        Me.txtAccountNumber = New TextBox With {.Name = "txtAccountNumber"}
        Me.txtQualifiledReceived = New TextBox With {.Name = "txtQualifiledReceived"}
        Me.txtAmountsBilled = New TextBox With {.Name = "txtAmountsBilled"}
        Me.txtAdjustmentsYear = New TextBox With {.Name = "txtAdjustmentsYear"}
        Me.txtScholarships = New TextBox With {.Name = "txtScholarships"}
        Me.txtInsrefund = New TextBox With {.Name = "txtInsrefund"}
        Me.txtAdjustCsholarships = New TextBox With {.Name = "txtAdjustCsholarships"}
        Me.chkIsVoid = New CheckBox With {.Name = "chkIsVoid"}
        Me.chkMethod = New CheckBox With {.Name = "chkMethod"}
        Me.chkGraduate = New CheckBox With {.Name = "chkGraduate"}
        Me.chkBegininJanuary = New CheckBox With {.Name = "chkBegininJanuary"}
        Me.chkHalfTime = New CheckBox With {.Name = "chkHalfTime"}
        Me.chkIsSsnRecipient = New CheckBox With {.Name = "chkIsSsnRecipient"}
        PlainLayout.Arrange(Me, Me.lblInstruction, "Instruction", _
            Me.lblFormYear, "Form Year", _
            Me.txtFederalNum, "Payer's TIN", _
            Me.txtFilerName, "Filer Name", _
            Me.txtFilerAddressLine1, "Filer Address Line1", _
            Me.txtFilerAddressLine2, "Filer Address Line2", _
            Me.txtFilerAddressCityStateZip, "Filer Address City State Zip", _
            Me.txtFilerPhone, "Filer Phone", _
            Me.txtRecipientNameFirst, "Recipient Name First", _
            Me.txtRecipientAddressCityStateZip, "Recipient Address City State Zip", _
            Me.txtTaxpayerNo, "Recipient's TIN", _
            Me.txtRecipientNameMiddleInitial, "Recipient Name Middle Initial", _
            Me.txtRecipientNameLast, "Recipient Name Last", _
            Me.txtRecipientNameSuffix, "Recipient Name Suffix", _
            Me.txtRecipientAddressLine1, "Recipient Address Line1", _
            Me.txtRecipientAddressLine2, "Recipient Address Line2", _
            Me.chkIsCorrected, "Is Corrected", _
            Me.txtAccountNumber, "Account Number", _
            Me.txtQualifiledReceived, "Qualifiled Received", _
            Me.txtAmountsBilled, "Amounts Billed", _
            Me.txtAdjustmentsYear, "Adjustments Year", _
            Me.txtScholarships, "Scholarships", _
            Me.txtInsrefund, "Insrefund", _
            Me.txtAdjustCsholarships, "Adjust Csholarships", _
            Me.chkIsVoid, "Is Void", _
            Me.chkMethod, "Method", _
            Me.chkGraduate, "Graduate", _
            Me.chkBegininJanuary, "Beginin January", _
            Me.chkHalfTime, "Half Time", _
            Me.chkIsSsnRecipient, "Is Ssn Recipient")
    End Sub
End Class
