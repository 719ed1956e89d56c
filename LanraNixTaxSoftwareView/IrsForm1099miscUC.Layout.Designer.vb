Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Plain layout: payer and recipient on the left (clicked to edit, not typed in), the boxes of
    ''' the form on the right, each under its caption.
    ''' </summary>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Timer1 = New Timer(components)
        SuspendLayout()
        chkIsVoid = Check("VOID", 10, 8)
        chkIsCorrected = Check("CORRECTED", 90, 8)
        lblFormYear = Caption("", 580, 10)
        lblInstruction = Caption("Instructions", 630, 10)
        lblInstruction.ForeColor = Color.Blue
        lblInstruction.Cursor = Cursors.Hand

        txtFilerEntityName1 = Box("PAYER'S name", 10, 40, 300, True)
        txtFilerAddressLine1 = Box("Street address", 10, 80, 300, True)
        txtFilerAddressLine2 = Box("", 10, 120, 300, True)
        txtFilerAddressCityStateZip = Box("City, state, country, ZIP", 10, 160, 300, True)
        txtFilerPhone = Box("Telephone no.", 10, 200, 145, True)
        txtFilerFederalTaxId = Box("PAYER'S TIN", 10, 240, 145, True)
        txtRecipientTaxId = Box("RECIPIENT'S TIN", 160, 240, 150, True)
        chkIsSsnRecipient = Check("SSN", 180, 280)
        chkIsSsnRecipient.Visible = False
        txtRecipientNameFirst = Box("RECIPIENT'S first name", 10, 280, 100, True)
        txtRecipientNameMiddleInitial = Box("M.I.", 115, 280, 30, True)
        txtRecipientNameLast = Box("Last name", 150, 280, 110, True)
        txtRecipientNameSuffix = Box("Suffix", 265, 280, 45, True)
        txtCompanyName = Box("Company name", 10, 320, 300, True)
        txtRecipientAddressLine1 = Box("Street address", 10, 360, 300, True)
        txtRecipientAddressLine2 = Box("", 10, 400, 300, True)
        txtRecipientAddressCityStateCountryPostalCode = Box("City, state, country, ZIP", 10, 440, 300, True)
        txtAccountNumber = Box("Account number", 10, 480, 300)

        txtRents = Box("1 Rents", 320, 40, 200)
        txtRoyalties = Box("2 Royalties", 320, 80, 200)
        txtOtherIncome = Box("3 Other income", 320, 120, 200)
        txtFederalTaxWithheld = Box("4 Federal income tax withheld", 320, 160, 200)
        txtFishingBoatProceeds = Box("5 Fishing boat proceeds", 320, 200, 200)
        txtPmtMedicalAndHealthCare = Box("6 Medical and health care pmts", 320, 240, 200)
        txtNonEmployeeCompensation = Box("7 Nonemployee compensation", 320, 280, 200)
        txtPmtSubstituteInLieuOfDivOrInt = Box("8 Substitute payments (div./interest)", 320, 320, 200)
        chkHasPayerMadeDirectSalesGt5000 = Check("9 Direct sales of $5,000+ for resale", 320, 360)
        txtCropInsuranceProceeds = Box("10 Crop insurance proceeds", 320, 400, 200)
        chkIsFatcaFilingRequirement = Check("FATCA filing requirement", 320, 440)
        chkIsSecondTaxIdNotice = Check("2nd TIN not.", 320, 470)
        txtPmtExcessGoldenParachute = Box("13 Excess golden parachute pmts", 530, 40, 190)
        txtPmtGrossProceedsToAttorney = Box("14 Gross proceeds to an attorney", 530, 80, 190)
        txtSection409ADeferrals = Box("15a Section 409A deferrals", 530, 120, 190)
        txtSection409AIncome = Box("15b Section 409A income", 530, 160, 190)
        txtStateTaxWithheld1 = Box("16 State tax withheld", 530, 200, 90)
        txtStateTaxWithheld2 = Box("", 630, 200, 90)
        txtStateCode1 = Box("17 State / Payer's state no.", 530, 240, 30)
        txtStateId1 = Box("", 565, 240, 55)
        txtStateCode2 = Box("", 630, 240, 30)
        txtStateId2 = Box("", 665, 240, 55)
        txtStateIncome1 = Box("18 State income", 530, 280, 90)
        txtStateIncome2 = Box("", 630, 280, 90)
        lblClientId = Caption("", 530, 320)
        lblClientId.Visible = False
        lbId = Caption("", 530, 340)
        lbId.Visible = False

        Name = "IrsForm1099miscUC"
        Size = New Size(730, 545)
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Private Function Caption(text As String, x As Integer, y As Integer) As Label
        Dim lbl As New Label With {.Text = text, .Location = New Point(x, y), .AutoSize = True}
        Controls.Add(lbl)
        Return lbl
    End Function

    Private Function Box(text As String, x As Integer, y As Integer, Optional width As Integer = 240, Optional isReadOnly As Boolean = False) As TextBox
        If text <> "" Then Caption(text, x, y)
        Dim txt As New TextBox With {.Location = New Point(x, y + 15), .Width = width, .ReadOnly = isReadOnly}
        Controls.Add(txt)
        Return txt
    End Function

    Private Function Check(text As String, x As Integer, y As Integer) As CheckBox
        Dim chk As New CheckBox With {.Text = text, .Location = New Point(x, y), .AutoSize = True}
        Controls.Add(chk)
        Return chk
    End Function
End Class
