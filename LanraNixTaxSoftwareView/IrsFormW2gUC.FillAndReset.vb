' Moves W-2G form data between the Windows Forms controls and the view model, fills filer and
' recipient details from the first row of the filer and tax data tables, and blanks the form when
' no recipient is selected. CopyViewToVm pushes the tax-data controls into _VM, passing each
' amount through ValidationList.CheckAmtField. FillData reads row 0 of DtFiler and DtTax, decrypts
' stored tax IDs, creates any missing nested view-model objects and writes the display text. The
' reset methods blank the controls and then clear bChange, which the change handlers set to record
' unsaved edits.
#Region "Imports"

Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Interfaces
Imports LanraNix.Utilities

#End Region 'Imports

Partial Public Class IrsFormW2gUC
    Inherits System.Windows.Forms.UserControl

#Region "Public Methods"

    ''' <summary>
    ''' Copies only the wager and tax-data controls into _VM; the filer and recipient boxes filled
    ''' by FillData are not read back here, except txtWindowTaxId.
    ''' </summary>
    Private Sub CopyViewToVm()

        _VM.IsVoid = chkIsVoid.Checked
        _VM.IsCorrected = chkIsCorrected.Checked
        _VM.AmtReportWinnings = ValidationList.CheckAmtField(txtAmtReportWinnings.Text)
        ' Takes the date picker's display text, so the stored value follows whatever format the
        ' control shows.
        _VM.DateWon = dptDateWon.Text

        ' Stores the selected position rather than the item text, e.g. the third item becomes "2";
        ' with no selection CStr(-1) gives "-1".
        _VM.WagerType = CStr(cboWagerType.SelectedIndex)
        _VM.AmtFederalTax = ValidationList.CheckAmtField(txtAmtFederalTax.Text)
        _VM.TransactionName = txtTransactionName.Text
        _VM.RaceName = txtRaceName.Text
        _VM.AmtWagerWinnings = ValidationList.CheckAmtField(txtAmtWagerWinnings.Text)
        _VM.CashierNumber = txtCashierNumber.Text
        _VM.WindowTaxId = txtWindowTaxId.Text

        _VM.WindowNumber = txtWindowNumber.Text
        _VM.FirstId = txtFirstId.Text
        _VM.SecondId = txtSecondId.Text
        _VM.StateName = txtStateName.Text
        _VM.StateId = txtStateId.Text
        _VM.StateWinnings = ValidationList.CheckAmtField(txtStateWinnings.Text)
        _VM.StateTaxWithheld = ValidationList.CheckAmtField(txtStateTaxWithheld.Text)
        _VM.LocalWinnings = ValidationList.CheckAmtField(txtLocalWinnings.Text)
        _VM.LocalTaxWithheld = ValidationList.CheckAmtField(txtLocalTaxWithheld.Text)
        _VM.LocalName = txtLocalName.Text

    End Sub

    Private Sub FillData()

        ' Created first because every following branch dereferences CurrRecipientVm.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        ' Only row 0 of the filer table is used; with an empty table the filer boxes keep their
        ' current text.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' Values are converted from their string form, so a DBNull cell becomes "" and CBool
            ' or CInt on it throws an InvalidCastException.
            _VM.CurrRecipientVm.ParentFilerVm.IsTaxIdSsn = CBool(_BaseIrsFormVM.DtFiler.Rows(0)("IsTaxIdSSN").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.BusinessEntityId = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString())
            ' The stored tax ID is encrypted; the decrypted text goes into the view model and is
            ' shown in txtFederalNum below.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()

            ' Names are joined with a space, so an empty EntityName2 leaves a trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1.ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2.ToString()
            ' The state box is set only for a non-empty value, so otherwise it keeps its old text
            ' until ResetPayerAndRecipientData clears it.
            If Not String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressState.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince
            End If
            ' Builds city, country code and postal code, e.g. "Springfield, US, 12345"; the state
            ' is shown in its own box.
            txtFilerCityCodeCountry.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number.ToString()
            ' Overwrites the Id set from the "Id" column above with the "filerId" column;
            ' BusinessEntityId keeps the "Id" value.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then

            ' ParentCompany and EntityName2 both come from the same EntityName2 column.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString()
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString()
            _VM.CurrRecipientVm.IsTaxIdSsn = CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsTaxIdSsn").ToString())
            _VM.CurrRecipientVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString()))

            ' The recipient's decrypted tax ID is shown in the window tax ID box, and CopyViewToVm
            ' later copies that box into _VM.WindowTaxId.
            txtWindowTaxId.Text = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString()))

            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString())
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0)("PersNameFirst").ToString()
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0)("PersNameMiddle").ToString()
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0)("PersNameLast").ToString()
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0)("PersNameSuffix").ToString()
            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine1").ToString()
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine2").ToString()
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressPostalCode").ToString()
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0)("Phone").ToString()
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString()
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString()
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()

            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString()
            ' RecipientId comes from its own column and is kept apart from CurrRecipientVm.Id,
            ' which is taken from "Id".
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString())

            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString())
            ' With an empty state the text reads "City,  <country>, Zip" (state part blank); with
            ' state "TX" it reads "City, TX, <country>, Zip", the country text coming from
            ' _VM.GetCountry.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() & " " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() + ", " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            End If
            Dim states = New StateCodeVM()
            ' The state lookup needs the filer id, so it runs only when a filer row exists.
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            Dim dt As DataTable = states.GetStateByStateCode(_BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString().Trim(), CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString()))
            ' Auto-fills state name and ID only when the box is still empty, the lookup found a
            ' row and the country code is "US" after trimming and upper-casing, so a value typed
            ' by the user is never overwritten.
            If txtStateName.Text = "" AndAlso dt.Rows.Count > 0 AndAlso _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString().ToUpper().Trim() = "US" Then
                txtStateName.Text = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString().ToUpper().Trim()
                txtStateId.Text = dt.Rows(0)("StateID").ToString().Trim()
            End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns "" for null or empty input; otherwise strips commas and reformats with two decimals,
    ''' e.g. "1234567.5" becomes "1,234,567.50". Non-numeric text makes CDec throw, and separators
    ''' follow the current culture.
    ''' </summary>
    Public Function GetNumEmpty(DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If

    End Function


    ''' <summary>
    ''' Reset data when recipient is no longer the "selected" recipient
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        'Reset the controls and de-activate
        Me.Enabled = False
        ' Disabling comes first so the control is inactive while it is being blanked.
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' Cleared last because blanking the controls can raise the change handlers below, which
        ' set the flag back to True.
        bChange = False
    End Sub

    ''' <summary>
    ''' Only the display boxes are blanked; the view model's filer and recipient objects are left as
    ''' they are.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressState.Text = String.Empty
        txtFilerCityCodeCountry.Text = String.Empty
        txtFilerPhone.Text = String.Empty

        txtWindowTaxId.Text = String.Empty

        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty

        txtFederalNum.Text = String.Empty

        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        ' The void checkbox is both disabled and unchecked here, so after a reset it cannot be
        ' toggled from this control.
        chkIsVoid.Enabled = False

        txtAmtReportWinnings.Text = String.Empty
        dptDateWon.Text = String.Empty

        chkIsVoid.CheckState = CheckState.Unchecked

        ' Setting index 0 requires the combo to hold at least one item; an empty list throws
        ' ArgumentOutOfRangeException.
        cboWagerType.SelectedIndex = 0
        txtAmtFederalTax.Text = String.Empty
        txtTransactionName.Text = String.Empty
        txtRaceName.Text = String.Empty
        txtAmtWagerWinnings.Text = String.Empty
        txtCashierNumber.Text = String.Empty
        txtWindowNumber.Text = String.Empty
        txtFirstId.Text = String.Empty
        txtSecondId.Text = String.Empty
        txtStateName.Text = String.Empty
        txtStateId.Text = String.Empty
        txtStateWinnings.Text = String.Empty
        txtStateTaxWithheld.Text = String.Empty
        txtLocalWinnings.Text = String.Empty
        txtLocalTaxWithheld.Text = String.Empty
        txtLocalName.Text = String.Empty
        ' Also clears the transaction id in the view model, so the next save is not tied to the
        ' previous transaction.
        _VM.TransId = String.Empty
    End Sub

    Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' Opens the instruction document through the shell's default handler, using the path
        ' application directory \ StrFolder \ FW2GInstruction; a missing file makes Process.Start
        ' throw.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.FW2GInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' These routines handle when a control is changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)

        ' Only ever sets the flag; clearing it is left to ResetWithoutRecipient.
        bChange = True
    End Sub

    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)

        bChange = True
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)

        bChange = True

    End Sub

    ''' <summary>
    ''' Reformats an amount box when focus leaves it; the sender must be a TextBox or DirectCast
    ''' throws.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim tmpAmt As String
        Dim tmpBox As TextBox = DirectCast(sender, TextBox)

        tmpAmt = tmpBox.Text
        ' Set on every leave, so the box accepts at most 16 characters from then on.
        tmpBox.MaxLength = 16
        ' Commas from earlier formatting are removed before the text is reformatted.
        tmpAmt = Replace(tmpAmt, ",", String.Empty)
        ' The second argument to FormatNumber follows the corrected checkbox at the moment focus
        ' leaves the box.
        If chkIsCorrected.Checked Then
            tmpBox.Text = ValidationList.FormatNumber(tmpAmt, True)
        Else
            tmpBox.Text = ValidationList.FormatNumber(tmpAmt, False)
        End If
    End Sub

#End Region 'Public Methods

End Class
