' Moves W-2 entries between the control's input boxes and its view model, and loads stored filer
' and recipient details into both. CopyViewToVm reads every entry box, code combo box and check
' box into _VM, removing commas from amounts. FillData reads only the first row of
' _BaseIrsFormVM's filer and tax tables, decrypts the tax IDs, keeps the values on
' _VM.CurrRecipientVm and shows them. ResetTaxData clears the per-form entry fields. Load clears
' BChange, and the two change handlers, once attached, set it back to True to mark edits.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms

Partial Public Class IrsFormw2UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Copies the screen into _VM as strings with no parsing, so a malformed amount reaches the
    ''' view model as typed. The only change made is that commas are removed from money fields and
    ''' locality names, and the verification code is trimmed.
    ''' </summary>
    Private Sub CopyViewToVm()
        _VM.ControlNo = txtControlNumber.Text
        ' Removing commas turns a display value such as "12,345.67" into "12345.67"; a blank box
        ' stays an empty string.
        _VM.Wages = txtWages.Text.Replace(",", String.Empty)
        _VM.FedIncomeTWH = txtFedIncomeTWH.Text.Replace(",", String.Empty)
        _VM.SSWages = txtSSWages.Text.Replace(",", String.Empty)
        _VM.SSTWH = txtSSTWH.Text.Replace(",", String.Empty)
        _VM.MedicareWagesTips = txtMedicareWagesTips.Text.Replace(",", String.Empty)
        _VM.MedicareTWH = txtMedicareTWH.Text.Replace(",", String.Empty)
        _VM.SSTips = txtSSTips.Text.Replace(",", String.Empty)
        _VM.AllocatedTips = txtAllocatedTips.Text.Replace(",", String.Empty)
        ' Only this field is trimmed; the other text fields, the state codes and IDs included,
        ' keep any surrounding spaces.
        _VM.VerificationCode = txtVerificationCode.Text.Trim
        _VM.DependentCareBenefits = txtDependentCareBenefits.Text.Replace(",", String.Empty)
        _VM.NonqualifiedPlans = txtNonqualifiedPlans.Text.Replace(",", String.Empty)
        ' An index of -1 (nothing selected) or 0 (the first list entry) both store an empty code,
        ' so the first entry acts as "no code". This matches ResetTaxData, which resets each code
        ' box to index 0. Any later entry stores its SelectedValue as text.
        If cbbCodeA.SelectedIndex < 1 Then _VM.CodeA = String.Empty Else _VM.CodeA = cbbCodeA.SelectedValue.ToString()
        If cbbCodeB.SelectedIndex < 1 Then _VM.CodeB = String.Empty Else _VM.CodeB = cbbCodeB.SelectedValue.ToString()
        If cbbCodeC.SelectedIndex < 1 Then _VM.CodeC = String.Empty Else _VM.CodeC = cbbCodeC.SelectedValue.ToString()
        If cbbCodeD.SelectedIndex < 1 Then _VM.CodeD = String.Empty Else _VM.CodeD = cbbCodeD.SelectedValue.ToString()
        _VM.AmtA = txtAmtA.Text.Replace(",", String.Empty)
        _VM.AmtB = txtAmtB.Text.Replace(",", String.Empty)
        _VM.AmtC = txtAmtC.Text.Replace(",", String.Empty)
        _VM.AmtD = txtAmtD.Text.Replace(",", String.Empty)
        ' The CheckState value itself is assigned, not a Boolean, so an indeterminate box is
        ' passed on as such.
        _VM.IsStatutoryEmployee = cbIsStatutoryEmployee.CheckState
        _VM.IsRetirementPlan = cbIsRetirementPlan.CheckState
        _VM.IsThirdPartySickPay = cbIsThirdPartySickPay.CheckState
        _VM.OtherLine1 = txtOtherLine1.Text
        _VM.OtherLine2 = txtOtherLine2.Text
        _VM.OtherLine3 = txtOtherLine3.Text
        _VM.OtherLine4 = txtOtherLine4.Text
        _VM.StateCode1 = txtStateCode1.Text
        _VM.StateCode2 = txtStateCode2.Text
        _VM.StateId1 = txtStateId1.Text
        _VM.StateId2 = txtStateId2.Text
        _VM.StateWages1 = txtStateWages1.Text.Replace(",", String.Empty)
        _VM.StateWages2 = txtStateWages2.Text.Replace(",", String.Empty)
        _VM.StateIncome1 = txtStateIncomeTax1.Text.Replace(",", String.Empty)
        _VM.StateIncome2 = txtStateIncomeTax2.Text.Replace(",", String.Empty)
        _VM.LocalWages1 = txtLocalWages1.Text.Replace(",", String.Empty)
        _VM.LocalWages2 = txtLocalWages2.Text.Replace(",", String.Empty)
        _VM.LocalIncome1 = txtLocalIncomeTax1.Text.Replace(",", String.Empty)
        _VM.LocalIncome2 = txtLocalIncomeTax2.Text.Replace(",", String.Empty)
        ' Locality names also lose their commas, so "Town, County" is stored as "Town County".
        _VM.LocalityName1 = txtLocalityName1.Text.Replace(",", String.Empty)
        _VM.LocalityName2 = txtLocalityName2.Text.Replace(",", String.Empty)
        ' The void flag is read last, from a box that ResetTaxData disables and unchecks.
        _VM.IsVoid = cbIsVoid.CheckState

    End Sub

    ''' <summary>
    ''' Creates the current recipient if needed, then fills the filer section only when DtFiler has
    ''' rows and the recipient section only when DtTax has rows. Both sections read row 0 and ignore
    ''' any other rows. Each value is first stored on the view model and then shown from there, so
    ''' the boxes match the model.
    ''' </summary>
    Private Sub FillData()
        If _VM.CurrRecipientVm Is Nothing Then _VM.CurrRecipientVm = New RecipientVM

        If ( _BaseIrsFormVM.DtFiler.Rows.Count > 0 ) Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            ' The TaxId column is passed through DataEncryption.Decrypt before it is kept or
            ' displayed; the recipient TaxId below is handled the same way.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt( _BaseIrsFormVM.DtFiler.Rows(0).Item( "TaxId" ).ToString() )
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item( "EntityName1" ).ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item( "EntityName2" ).ToString()
            txtFilerEIN.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with one space, so an empty EntityName2 leaves a
            ' trailing space in the box.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressStreetLine1" ).ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressStreetLine2" ).ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressCity" ).ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressCountryCode" ).ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressStateOrProvince" ).ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item( "AddressPostalCode" ).ToString()
            ' When the state is empty, the state is followed by a single space rather than ", ".
            ' With city "Springfield", no state and postal code "12345", the box reads
            ' "Springfield,  <country>, 12345", where <country> is whatever GetCountry returns for
            ' the country code.
            If String.IsNullOrEmpty( _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince ) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry( _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode ) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry( _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode ) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item( "Phone" ).ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item( "CompKindOfPayer" ).ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item( "CompKindOfEmployer" ).ToString()
            ' CInt on the text throws InvalidCastException if filerId is empty or not numeric.
            ' That would stop the fill after the display fields above have already been set.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt( _BaseIrsFormVM.DtFiler.Rows(0).Item( "filerId" ).ToString() )
        End If

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' ParentCompany and EntityName2 are both taken from the same EntityName2 column.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0).Item( "EntityName2" ).ToString()
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0).Item( "EntityName2" ).ToString()
            ' CBool accepts "True"/"False" text or a numeric string, where 0 is False; any other
            ' text, an empty value included, throws InvalidCastException.
            _VM.CurrRecipientVm.IsTaxIdSsn = CBool( _BaseIrsFormVM.DtTax.Rows(0).Item( "IsTaxIdSsn" ).ToString())
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt( _BaseIrsFormVM.DtTax.Rows(0).Item( "TaxId" ).ToString() )
            txtRecipientSSN.Text = _VM.CurrRecipientVm.TaxId
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0).Item( "PersNameFirst" ).ToString()
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString()
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0).Item( "PersNameMiddle" ).ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString()
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0).Item( "PersNameLast" ).ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString()
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0).Item( "PersNameSuffix" ).ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString()
            ' Unlike the filer section, no PhoneNumberVM is created here, so this line expects
            ' CurrRecipientVm.Phone to already exist.
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0).Item( "Phone" ).ToString()
            If Me._VM.CurrRecipientVm.EntityAddress Is Nothing Then Me._VM.CurrRecipientVm.EntityAddress = New AddressInfo
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressStreetLine1" ).ToString()
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString()
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressStreetLine2" ).ToString()
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressCity" ).ToString()
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressStateOrProvince" ).ToString()
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressPostalCode" ).ToString()
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressCountryCode" ).ToString()
            ' The same comma rule as the filer address applies: an empty state is followed by a
            ' space instead of ", ".
            If String.IsNullOrEmpty( _VM.CurrRecipientVm.EntityAddress.StateOrProvince ) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() & " " & _VM.GetCountry( _VM.CurrRecipientVm.EntityAddress.CountryCode.ToString() ) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() & ", " & _VM.GetCountry( _VM.CurrRecipientVm.EntityAddress.CountryCode.ToString() ) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            End If
            ' RecipientId on _VM and Id on the recipient come from two separate columns of the
            ' same row; either one throws if it is not an integer string.
            _VM.RecipientId = CInt( _BaseIrsFormVM.DtTax.Rows(0).Item( "RecipientId" ).ToString() )
            _VM.CurrRecipientVm.Id = CInt( _BaseIrsFormVM.DtTax.Rows(0).Item( "Id" ).ToString() )

            ' The state lookup needs the filer's id, so state prefilling only happens when a filer
            ' row is also present.
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            Dim dt As DataTable = New StateCodeVM().GetStateByStateCode( _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressStateOrProvince" ).ToString().Trim(), CInt( _BaseIrsFormVM.DtFiler.Rows(0).Item( "filerId" ).ToString() ) )
            ' The state boxes are prefilled only when the first state code box is still empty, the
            ' lookup returned a row, and the country is "US" after trimming and ignoring case. A
            ' user-entered state is never overwritten. A recipient state of " ca " becomes "CA",
            ' and its StateID comes from the first row of the lookup.
            If txtStateCode1.Text = "" AndAlso dt.Rows.Count > 0 AndAlso _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressCountryCode" ).ToString().ToUpper().Trim() = "US" Then
                txtStateCode1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item( "AddressStateOrProvince" ).ToString().ToUpper().Trim()
                txtStateId1.Text = dt.Rows(0).Item( "StateID" ).ToString().Trim()
            End If
            End If
            ' The control number comes from ControlId and overwrites whatever the box held.
            txtControlNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item( "ControlId" ).ToString()
        End If

    End Sub
    ''' <summary>
    ''' BChange is cleared before the handlers are set up, so the control starts out marked as
    ''' unchanged. The year label shows _BaseVM.SoftwareTaxYear.
    ''' </summary>
    Private Sub IrsFormw2cUC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BChange = False
        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' This one handler serves all money boxes and the control itself. It drops any key that is not
    ''' a number, backspace (ChrW(8)) or a period, so commas and minus signs cannot be typed.
    ''' Char.IsNumber also allows Unicode numerals beyond 0–9, and pasted text never raises
    ''' KeyPress.
    ''' </summary>
    Private Sub IrsFormW2UC_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNonqualifiedPlans.KeyPress, txtSSWages.KeyPress, txtMedicareWagesTips.KeyPress, txtDependentCareBenefits.KeyPress, txtWages.KeyPress, txtAmtA.KeyPress, txtAmtB.KeyPress, txtAmtC.KeyPress, txtAmtD.KeyPress, txtFedIncomeTWH.KeyPress, txtSSTWH.KeyPress, txtMedicareTWH.KeyPress, txtAllocatedTips.KeyPress, txtSSTips.KeyPress, txtStateWages2.KeyPress, txtStateWages1.KeyPress, txtStateIncomeTax2.KeyPress, txtStateIncomeTax1.KeyPress, txtLocalWages2.KeyPress, txtLocalWages1.KeyPress, txtLocalIncomeTax2.KeyPress, txtLocalIncomeTax1.KeyPress, Me.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(8) AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears only the per-form entry fields; the filer and recipient boxes filled by FillData are
    ''' left as they are. Setting SelectedIndex to 0 requires each code combo box to hold at least
    ''' one item, or it throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub ResetTaxData()
        ' The void box is both unchecked and disabled, so a reset form cannot be marked void until
        ' something enables the box again.
        cbIsVoid.Enabled = False
        cbIsVoid.CheckState = CheckState.Unchecked
        txtControlNumber.Text = String.Empty
        txtWages.Text = String.Empty
        txtFedIncomeTWH.Text = String.Empty
        txtSSWages.Text = String.Empty
        txtSSTWH.Text = String.Empty
        txtMedicareWagesTips.Text = String.Empty
        txtMedicareTWH.Text = String.Empty
        txtSSTips.Text = String.Empty
        txtAllocatedTips.Text = String.Empty
        txtVerificationCode.Text = String.Empty
        txtDependentCareBenefits.Text = String.Empty
        txtNonqualifiedPlans.Text = String.Empty
        cbbCodeA.SelectedIndex = 0
        txtAmtA.Text = String.Empty
        cbbCodeB.SelectedIndex = 0
        txtAmtB.Text = String.Empty
        cbbCodeC.SelectedIndex = 0
        txtAmtC.Text = String.Empty
        cbbCodeD.SelectedIndex = 0
        txtAmtD.Text = String.Empty
        cbIsStatutoryEmployee.CheckState = CheckState.Unchecked
        cbIsRetirementPlan.CheckState = CheckState.Unchecked
        cbIsThirdPartySickPay.CheckState = CheckState.Unchecked
        txtOtherLine1.Text = String.Empty
        txtOtherLine2.Text = String.Empty
        txtOtherLine3.Text = String.Empty
        txtOtherLine4.Text = String.Empty
        txtStateCode1.Text = String.Empty
        txtStateCode2.Text = String.Empty
        txtStateId1.Text = String.Empty
        txtStateId2.Text = String.Empty
        txtStateWages1.Text = String.Empty
        txtStateWages2.Text = String.Empty
        txtStateIncomeTax1.Text = String.Empty
        txtStateIncomeTax2.Text = String.Empty
        txtLocalWages1.Text = String.Empty
        txtLocalWages2.Text = String.Empty
        txtLocalIncomeTax1.Text = String.Empty
        txtLocalIncomeTax2.Text = String.Empty
        txtLocalityName1.Text = String.Empty
        txtLocalityName2.Text = String.Empty
        ' TransId is cleared on _VM directly, since no input box holds it.
        _VM.TransId = String.Empty

    End Sub

    ''' <summary>
    ''' Builds the instruction file's path from the application folder, _VM.StrFolder and
    ''' _VM.Fw2Instruction. It then hands the path to Process.Start, which opens it with the program
    ''' associated with its file type. A missing file makes Process.Start throw, and the cursor is
    ''' not reset in that case.
    ''' </summary>
    Private Sub lbInstruction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInstruction.Click
        Dim strApp As String = My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.Fw2Instruction
        Process.Start(strApp)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any text change sets BChange, whether it comes from typing or from code such as FillData and
    ''' ResetTaxData, as long as the handler is attached at that point.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        BChange = True
    End Sub

    ''' <summary>
    ''' Same dirty flag as for text boxes; it is raised by selection changes in whichever combo
    ''' boxes this handler is attached to.
    ''' </summary>
    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)
        BChange = True
    End Sub

End Class
