Partial Class IrsForm1098UC
    Private Sub InitializeComponent()
        Me.lblInstruction = New System.Windows.Forms.Label With {.Name = "lblInstruction"}
        Me.lblFormYear = New System.Windows.Forms.Label With {.Name = "lblFormYear"}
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
        Me.txtMortage = New System.Windows.Forms.TextBox With {.Name = "txtMortage"}
        Me.txtOutStandingMor = New System.Windows.Forms.TextBox With {.Name = "txtOutStandingMor"}
        Me.chkIsVoid = New System.Windows.Forms.CheckBox With {.Name = "chkIsVoid"}
        Me.dtpOrigination = New System.Windows.Forms.TextBox With {.Name = "dtpOrigination"}
        Me.txtRefundOverpaid = New System.Windows.Forms.TextBox With {.Name = "txtRefundOverpaid"}
        Me.txtAccontNum = New System.Windows.Forms.TextBox With {.Name = "txtAccontNum"}
        Me.txtMortgageIns = New System.Windows.Forms.TextBox With {.Name = "txtMortgageIns"}
        Me.txtPointPaid = New System.Windows.Forms.TextBox With {.Name = "txtPointPaid"}
        Me.chkHasSameAddress = New System.Windows.Forms.CheckBox With {.Name = "chkHasSameAddress"}
        Me.txtPropertyAddress1 = New System.Windows.Forms.TextBox With {.Name = "txtPropertyAddress1"}
        Me.txtPropertyAddress2 = New System.Windows.Forms.TextBox With {.Name = "txtPropertyAddress2"}
        Me.txtPropertyAddress3 = New System.Windows.Forms.TextBox With {.Name = "txtPropertyAddress3"}
        Me.txtPropetyDescription1 = New System.Windows.Forms.TextBox With {.Name = "txtPropetyDescription1"}
        Me.txtPropetyDescription2 = New System.Windows.Forms.TextBox With {.Name = "txtPropetyDescription2"}
        Me.txtPropetyDescription3 = New System.Windows.Forms.TextBox With {.Name = "txtPropetyDescription3"}
        Me.txtPropetyDescription4 = New System.Windows.Forms.TextBox With {.Name = "txtPropetyDescription4"}
        Me.txtMortgagedNum = New System.Windows.Forms.TextBox With {.Name = "txtMortgagedNum"}
        Me.txtOther1 = New System.Windows.Forms.TextBox With {.Name = "txtOther1"}
        Me.txtOther2 = New System.Windows.Forms.TextBox With {.Name = "txtOther2"}
        PlainLayout.Arrange(Me, Me.lblInstruction, "Instruction", _
            Me.lblFormYear, "Form Year", _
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
            Me.txtMortage, "Mortage", _
            Me.txtOutStandingMor, "Out Standing Mor", _
            Me.chkIsVoid, "Is Void", _
            Me.dtpOrigination, "Origination", _
            Me.txtRefundOverpaid, "Refund Overpaid", _
            Me.txtAccontNum, "Accont Num", _
            Me.txtMortgageIns, "Mortgage Ins", _
            Me.txtPointPaid, "Point Paid", _
            Me.chkHasSameAddress, "Has Same Address", _
            Me.txtPropertyAddress1, "Property Address1", _
            Me.txtPropertyAddress2, "Property Address2", _
            Me.txtPropertyAddress3, "Property Address3", _
            Me.txtPropetyDescription1, "Propety Description1", _
            Me.txtPropetyDescription2, "Propety Description2", _
            Me.txtPropetyDescription3, "Propety Description3", _
            Me.txtPropetyDescription4, "Propety Description4", _
            Me.txtMortgagedNum, "Mortgaged Num", _
            Me.txtOther1, "Other1", _
            Me.txtOther2, "Other2")
    End Sub
End Class
