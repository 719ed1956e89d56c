' Loads payer and tax values from the first row of the base view model's filer and tax tables into
' the 1099-MISC user control, and clears those fields again. FillPayerData copies filer data into
' both the recipient view model's parent filer and the payer text boxes. FillTaxData formats
' amounts from the tax table into the form. The load handler wires shared
' TextChanged/CheckedChanged handlers that set bChange, and Leave handlers that reformat amounts.
' The reset routines clear the fields, and ResetWithoutRecipient then sets bChange back to False.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms

Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only row 0 of DtFiler is read; when the table is empty the method does nothing beyond
    ''' ensuring a current recipient view model exists.
    ''' </summary>
    Private Sub FillPayerData()
        ' Missing objects along the chain CurrRecipientVm, ParentFilerVm, EntityAddress and Phone
        ' are created on demand, so existing instances are reused and their values overwritten
        ' rather than replaced.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If
            ' TaxId is held encrypted in the table and is decrypted before it is stored on the
            ' view model and shown in the text box.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
            Me.txtFilerFederalTaxId.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            Me.txtFilerEntityName1.Text = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            Me.txtFilerAddressLine1.Text = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            Me.txtFilerAddressLine2.Text = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            ' Country, city, state and postal code go only to the view model; the form shows them
            ' combined in the single city/state/zip box below.
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            ' The two branches differ only in the separator after the state slot. When
            ' StateOrProvince is empty, City "Austin", country name "X" and postal "78701" give
            ' "Austin,  X, 78701"; otherwise a comma follows the state, as in "Austin, TX, X,
            ' 78701".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                Me.txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince +
                                                " " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " +
                                                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                Me.txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince +
                                                ", " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " +
                                                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            Me.txtFilerPhone.Text = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            ' CInt on the filerId text requires the column to hold an integer string; an empty or
            ' DBNull value makes CInt throw an InvalidCastException.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
    End Sub

    ''' <summary>
    ''' Runs on each Load of the control: applies colours, stops Timer1, zeroes mintCount, clears
    ''' the change flag and attaches the field handlers.
    ''' </summary>
    Private Sub frm1099MISC_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        Style.ChangeFormColors(Me)
        Style.ChangeControlColors(Me)
        Timer1.Enabled = False
        mintCount = 0
        bChange = False
        ' SetEventHandlers is called only here; calling it again would attach every handler a
        ' second time, so each event would run its handler twice.
        SetEventHandlers()
        lblFormYear.Text = CStr(_BaseVM.SoftwareTaxYear)
    End Sub

    ''' <summary>
    ''' Clears every tax field and the client id. It also empties _VM.TransId, which FillTaxData
    ''' sets from the same ClientId column, so label and view model stay in step.
    ''' </summary>
    Private Sub ResetTaxData()
        Me.chkIsCorrected.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' The Void checkbox is disabled while no tax row is loaded; FillTaxData enables it again.
        Me.chkIsVoid.Enabled = False
        Me.chkIsVoid.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.txtAccountNumber.Text = String.Empty
        Me.chkIsFatcaFilingRequirement.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkIsSecondTaxIdNotice.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.txtRents.Text = String.Empty
        Me.txtRoyalties.Text = String.Empty
        Me.txtOtherIncome.Text = String.Empty
        Me.txtFederalTaxWithheld.Text = String.Empty
        Me.txtFishingBoatProceeds.Text = String.Empty
        Me.txtPmtMedicalAndHealthCare.Text = String.Empty
        Me.txtNonEmployeeCompensation.Text = String.Empty
        Me.txtPmtSubstituteInLieuOfDivOrInt.Text = String.Empty
        Me.chkHasPayerMadeDirectSalesGt5000.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.txtCropInsuranceProceeds.Text = String.Empty
        Me.txtPmtExcessGoldenParachute.Text = String.Empty
        Me.txtPmtGrossProceedsToAttorney.Text = String.Empty
        Me.txtSection409ADeferrals.Text = String.Empty
        Me.txtSection409AIncome.Text = String.Empty
        Me.txtStateTaxWithheld1.Text = String.Empty
        Me.txtStateTaxWithheld2.Text = String.Empty
        Me.txtStateCode1.Text = String.Empty
        Me.txtStateCode2.Text = String.Empty
        Me.txtStateId1.Text = String.Empty
        Me.txtStateId2.Text = String.Empty
        Me.txtStateIncome1.Text = String.Empty
        Me.txtStateIncome2.Text = String.Empty
        Me.lblClientId.Text = String.Empty
        _VM.TransId = String.Empty
    End Sub

    ''' <summary>
    ''' Opens the instruction file under the application directory, in the _VM.StrFolder subfolder,
    ''' using the shell's default program for that file type.
    ''' </summary>
    Private Sub lblInstruction_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles lblInstruction.Click
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1099MiscInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ' Handles any TextBox_TextChanged events and sets the change switch
    Private Sub TextBox_TextChanged(sender As Object, e As System.EventArgs)
        bChange = True
    End Sub

    ' Handles any CheckBox.CheckedChanged events and sets the change switch
    Private Sub CheckBox_CheckedChanged(sender As Object, e As System.EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Runs when focus leaves an amount box. Commas are removed before the text is reformatted, so
    ''' "1,234.5" is handed on as "1234.5".
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As System.EventArgs)
        Dim strText As String
        Dim txt As TextBox
        txt = DirectCast(sender, TextBox)
        strText = txt.Text
        ' MaxLength is reset to 16 on every leave, which limits later typing in that box.
        txt.MaxLength = 16

        ' Strip off masking characters
        strText = Replace(strText, ",", String.Empty)
        ' The formatting flag follows the Corrected checkbox, so formatting depends on whether the
        ' form is marked as corrected.
        If chkIsCorrected.Checked Then
            txt.Text = ValidationList.FormatNumber(strText, True)
        Else
            txt.Text = ValidationList.FormatNumber(strText, False)
        End If

    End Sub

    ''' <summary>
    ''' Only the four checkboxes and the amount boxes raise the change flag. Account number, state
    ''' code, state id and the Void checkbox are not wired to it, so editing them alone leaves
    ''' bChange unchanged.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkHasPayerMadeDirectSalesGt5000.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFatcaFilingRequirement.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSecondTaxIdNotice.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtRents.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtRoyalties.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOtherIncome.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFederalTaxWithheld.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFishingBoatProceeds.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPmtMedicalAndHealthCare.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtNonEmployeeCompensation.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPmtSubstituteInLieuOfDivOrInt.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCropInsuranceProceeds.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPmtExcessGoldenParachute.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPmtGrossProceedsToAttorney.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSection409ADeferrals.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSection409AIncome.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIncome1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIncome2.TextChanged, AddressOf TextBox_TextChanged

        ' State code boxes get their own Leave handler instead of amount formatting.
        AddHandler txtStateCode1.Leave, AddressOf StateBox_Leave
        AddHandler txtStateCode2.Leave, AddressOf StateBox_Leave

        AddHandler txtRents.Leave, AddressOf AmtBox_Leave
        AddHandler txtRoyalties.Leave, AddressOf AmtBox_Leave
        AddHandler txtOtherIncome.Leave, AddressOf AmtBox_Leave
        AddHandler txtFederalTaxWithheld.Leave, AddressOf AmtBox_Leave
        AddHandler txtFishingBoatProceeds.Leave, AddressOf AmtBox_Leave
        AddHandler txtPmtMedicalAndHealthCare.Leave, AddressOf AmtBox_Leave
        AddHandler txtNonEmployeeCompensation.Leave, AddressOf AmtBox_Leave
        AddHandler txtPmtSubstituteInLieuOfDivOrInt.Leave, AddressOf AmtBox_Leave
        AddHandler txtCropInsuranceProceeds.Leave, AddressOf AmtBox_Leave
        AddHandler txtPmtExcessGoldenParachute.Leave, AddressOf AmtBox_Leave
        AddHandler txtPmtGrossProceedsToAttorney.Leave, AddressOf AmtBox_Leave
        AddHandler txtSection409ADeferrals.Leave, AddressOf AmtBox_Leave
        AddHandler txtSection409AIncome.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateIncome1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateIncome2.Leave, AddressOf AmtBox_Leave
    End Sub

    ''' <summary>
    ''' Turns a stored amount string into display text: empty input gives an empty string, otherwise
    ''' commas are stripped and the value is formatted with grouping and two decimals. For example
    ''' "1234.5" becomes "1,234.50" and "0" becomes "0.00" under a culture that uses comma grouping.
    ''' Text that CDec cannot parse makes it throw.
    ''' </summary>
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If
    End Function

    ''' <summary>
    ''' Reads only row 0 of DtTax and does nothing when the table is empty. These assignments raise
    ''' the TextChanged/CheckedChanged handlers wired in SetEventHandlers, so bChange is True
    ''' afterwards if those handlers are attached.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True
            ' CheckState is set from an integer, where 1 is Checked and 0 is Unchecked. CBool
            ' needs a non-null Boolean-convertible value in each flag column.
            chkIsCorrected.CheckState = (If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), 1, 0))
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString.Trim
            chkIsFatcaFilingRequirement.CheckState = (If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsFATCA")), 1, 0))
            chkIsSecondTaxIdNotice.CheckState = (If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSecondTaxIdNoted")), 1, 0))
            ' A DBNull amount becomes an empty string through ToString, and GetNumEmpty leaves it
            ' blank rather than showing 0.00.
            txtRents.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRent").ToString)
            txtRoyalties.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRoyalties").ToString)
            txtOtherIncome.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtOtherIncome").ToString)
            txtFederalTaxWithheld.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalIncomeTaxWithheld").ToString)
            txtFishingBoatProceeds.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFishingBoatProceeds").ToString)
            txtPmtMedicalAndHealthCare.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtMedicalPayments").ToString)
            txtNonEmployeeCompensation.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtNonEeCompensation").ToString)
            txtPmtSubstituteInLieuOfDivOrInt.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSubstitutePayInLieuDivOrInt").ToString)
            chkHasPayerMadeDirectSalesGt5000.CheckState = (If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSoldResaleProducts5000Plus")), 1, 0))
            txtCropInsuranceProceeds.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtCropInsuranceProceeds").ToString)
            txtPmtExcessGoldenParachute.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtExcessGoldParachutePmt").ToString)
            txtPmtGrossProceedsToAttorney.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtGrossProceedsPaidAttorney").ToString)
            txtSection409ADeferrals.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSection409ADeferrals").ToString)
            txtSection409AIncome.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtSection409AIncome").ToString)
            txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtTaxWithheldState01").ToString)
            txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtTaxWithheldState02").ToString)
            ' State codes are upper-cased for display, and payer state ids are trimmed.
            txtStateCode1.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateCode01").ToString.ToUpper()
            txtStateCode2.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateCode02").ToString.ToUpper()
            txtStateId1.Text = _BaseIrsFormVM.DtTax.Rows(0)("PayerStateCode01").ToString.Trim()
            txtStateId2.Text = _BaseIrsFormVM.DtTax.Rows(0)("PayerStateCode02").ToString.Trim()
            txtStateIncome1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtIncomeState01").ToString)
            txtStateIncome2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtIncomeState02").ToString)
            ' ClientId feeds both the visible label and _VM.TransId, the same pair that
            ' ResetTaxData clears.
            lblClientId.Text = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString
            ' RecipientId must hold an integer string, or CInt throws.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString
        End If
    End Sub

    ''' <summary>
    ''' Clears the payer boxes filled by FillPayerData together with the recipient name, tax id,
    ''' address and id fields. View model objects are left as they are.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        Me.txtFilerFederalTaxId.Text = String.Empty
        Me.txtFilerEntityName1.Text = String.Empty
        Me.txtFilerAddressLine1.Text = String.Empty
        Me.txtFilerAddressLine2.Text = String.Empty
        Me.txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
        Me.txtRecipientAddressLine1.Text = String.Empty
        Me.txtRecipientAddressLine2.Text = String.Empty
        Me.txtRecipientTaxId.Text = String.Empty
        Me.chkIsSsnRecipient.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.txtRecipientNameFirst.Text = String.Empty
        Me.txtRecipientNameMiddleInitial.Text = String.Empty
        Me.txtRecipientNameLast.Text = String.Empty
        Me.txtRecipientNameSuffix.Text = String.Empty
        Me.txtRecipientAddressLine2.Text = String.Empty
        Me.txtRecipientAddressCityStateCountryPostalCode.Text = String.Empty
        Me.lbId.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Clears only the recipient-side fields and leaves the payer boxes and tax data untouched.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()
        Me.txtRecipientTaxId.Text = String.Empty
        Me.chkIsSsnRecipient.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.txtRecipientNameFirst.Text = String.Empty
        Me.txtRecipientNameMiddleInitial.Text = String.Empty
        Me.txtRecipientNameLast.Text = String.Empty
        Me.txtRecipientNameSuffix.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
        Me.txtRecipientAddressLine1.Text = String.Empty
        Me.txtRecipientAddressLine2.Text = String.Empty
        Me.txtRecipientAddressCityStateCountryPostalCode.Text = String.Empty
        Me.lbId.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
    End Sub


    ''' <summary>
    ''' Disables the whole control, then clears payer, recipient and tax fields.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' Must come last: clearing the amount boxes and checkboxes raises the handlers that set
        ' bChange to True, so resetting it earlier would leave the form marked as changed.
        bChange = False
    End Sub
End Class
