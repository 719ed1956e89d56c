Partial Class IrsForm1099LtcUC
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
        Me.chkIsQualifiedContract = New System.Windows.Forms.CheckBox With {.Name = "chkIsQualifiedContract"}
        Me.txtAmtGrossBenefits = New System.Windows.Forms.TextBox With {.Name = "txtAmtGrossBenefits"}
        Me.txtAmtDeathBenefits = New System.Windows.Forms.TextBox With {.Name = "txtAmtDeathBenefits"}
        Me.chkIsPerDiem = New System.Windows.Forms.CheckBox With {.Name = "chkIsPerDiem"}
        Me.chkIsReimbursed = New System.Windows.Forms.CheckBox With {.Name = "chkIsReimbursed"}
        Me.txtInsuredTaxId = New System.Windows.Forms.TextBox With {.Name = "txtInsuredTaxId"}
        Me.txtInsuredName1 = New System.Windows.Forms.TextBox With {.Name = "txtInsuredName1"}
        Me.txtInsuredName2 = New System.Windows.Forms.TextBox With {.Name = "txtInsuredName2"}
        Me.txtInsuredAddress1 = New System.Windows.Forms.TextBox With {.Name = "txtInsuredAddress1"}
        Me.txtInsuredAddress2 = New System.Windows.Forms.TextBox With {.Name = "txtInsuredAddress2"}
        Me.chkIsChronically = New System.Windows.Forms.CheckBox With {.Name = "chkIsChronically"}
        Me.chkIsTerminally = New System.Windows.Forms.CheckBox With {.Name = "chkIsTerminally"}
        Me.DtpCertified = New System.Windows.Forms.TextBox With {.Name = "DtpCertified"}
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
            Me.chkIsQualifiedContract, "Is Qualified Contract", _
            Me.txtAmtGrossBenefits, "Amt Gross Benefits", _
            Me.txtAmtDeathBenefits, "Amt Death Benefits", _
            Me.chkIsPerDiem, "Is Per Diem", _
            Me.chkIsReimbursed, "Is Reimbursed", _
            Me.txtInsuredTaxId, "Insured Tax Id", _
            Me.txtInsuredName1, "Insured Name1", _
            Me.txtInsuredName2, "Insured Name2", _
            Me.txtInsuredAddress1, "Insured Address1", _
            Me.txtInsuredAddress2, "Insured Address2", _
            Me.chkIsChronically, "Is Chronically", _
            Me.chkIsTerminally, "Is Terminally", _
            Me.DtpCertified, "Dtp Certified")
    End Sub
End Class
