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
        lblFormYear = Caption("", 620, 10)
        lblInstruction = Caption("Instructions", 700, 10)
        lblInstruction.ForeColor = Color.Blue
        lblInstruction.Cursor = Cursors.Hand

        txtFilerEntityName1 = Box("PAYER'S name", 10, 40, 330, True)
        txtFilerAddressLine1 = Box("Street address", 10, 80, 330, True)
        txtFilerAddressLine2 = Box("", 10, 120, 330, True)
        txtFilerAddressCityStateZip = Box("City, state, country, ZIP", 10, 160, 330, True)
        txtFilerPhone = Box("Telephone no.", 10, 200, 160, True)
        txtFilerFederalTaxId = Box("PAYER'S TIN", 10, 240, 160, True)
        txtRecipientTaxId = Box("RECIPIENT'S TIN", 180, 240, 160, True)
        chkIsSsnRecipient = Check("SSN", 180, 280)
        chkIsSsnRecipient.Visible = False
        txtRecipientNameFirst = Box("RECIPIENT'S first name", 10, 280, 120, True)
        txtRecipientNameMiddleInitial = Box("M.I.", 135, 280, 35, True)
        txtRecipientNameLast = Box("Last name", 175, 280, 120, True)
        txtRecipientNameSuffix = Box("Suffix", 300, 280, 40, True)
        txtCompanyName = Box("Company name", 10, 320, 330, True)
        txtRecipientAddressLine1 = Box("Street address", 10, 360, 330, True)
        txtRecipientAddressLine2 = Box("", 10, 400, 330, True)
        txtRecipientAddressCityStateCountryPostalCode = Box("City, state, country, ZIP", 10, 440, 330, True)
        txtAccountNumber = Box("Account number", 10, 480, 330)

        txtRents = Box("1 Rents", 360, 40)
        txtRoyalties = Box("2 Royalties", 360, 80)
        txtOtherIncome = Box("3 Other income", 360, 120)
        txtFederalTaxWithheld = Box("4 Federal income tax withheld", 360, 160)
        txtFishingBoatProceeds = Box("5 Fishing boat proceeds", 360, 200)
        txtPmtMedicalAndHealthCare = Box("6 Medical and health care payments", 360, 240)
        txtNonEmployeeCompensation = Box("7 Nonemployee compensation", 360, 280)
        txtPmtSubstituteInLieuOfDivOrInt = Box("8 Substitute payments in lieu of dividends or interest", 360, 320)
        chkHasPayerMadeDirectSalesGt5000 = Check("9 Direct sales of $5,000 or more for resale", 360, 360)
        txtCropInsuranceProceeds = Box("10 Crop insurance proceeds", 360, 400)
        chkIsFatcaFilingRequirement = Check("FATCA filing requirement", 360, 440)
        chkIsSecondTaxIdNotice = Check("2nd TIN not.", 360, 470)
        txtPmtExcessGoldenParachute = Box("13 Excess golden parachute payments", 620, 40)
        txtPmtGrossProceedsToAttorney = Box("14 Gross proceeds paid to an attorney", 620, 80)
        txtSection409ADeferrals = Box("15a Section 409A deferrals", 620, 120)
        txtSection409AIncome = Box("15b Section 409A income", 620, 160)
        txtStateTaxWithheld1 = Box("16 State tax withheld", 620, 200, 115)
        txtStateTaxWithheld2 = Box("", 745, 200, 115)
        txtStateCode1 = Box("17 State", 620, 240, 35)
        txtStateId1 = Box("Payer's state no.", 660, 240, 75)
        txtStateCode2 = Box("", 745, 240, 35)
        txtStateId2 = Box("", 785, 240, 75)
        txtStateIncome1 = Box("18 State income", 620, 280, 115)
        txtStateIncome2 = Box("", 745, 280, 115)
        lblClientId = Caption("", 620, 320)
        lblClientId.Visible = False
        lbId = Caption("", 620, 340)
        lbId.Visible = False

        Name = "IrsForm1099miscUC"
        Size = New Size(880, 545)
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
