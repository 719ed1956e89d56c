' Fills a 1099-DIV user control from the first row of two tables on _BaseIrsFormVM, DtFiler for
' the payer and DtTax for the recipient. Each value is copied into the view-model objects under
' _VM.CurrRecipientVm and into the matching text box, and tax IDs pass through
' Utilities.DataEncryption.Decrypt on the way. The reset methods clear those same boxes, and
' ResetWithoutRecipient clears bChange last. The change handlers set that shared flag. Amount
' boxes are reformatted on leave according to chkIsCorrected.
Imports LanraNix.TaxSoftware.ViewModel
Partial Public Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Only row 0 of each table is read, and any other rows are ignored. A missing recipient,
    ''' filer, address or filer phone object is created first and an existing one is reused. If a
    ''' table is empty, its whole block is skipped and the related boxes keep whatever they held
    ''' before.
    ''' </summary>
    Private Sub FillData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The stored TaxId is decrypted before it is kept on the filer and shown, so
            ' txtTaxpayerNo displays the plain value.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(Utilities.DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are always joined by one space, so an empty EntityName2 leaves a
            ' trailing space in the box.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString

            ' With no state, the string after the city is an empty state plus one space, giving
            ' "City,  Country, Postal" with two spaces. With a state, it reads "City, State,
            ' Country, Postal". The country text comes from _VM.GetCountry applied to the code.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _
                    _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _
                    _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _
                    _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _
                    _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + _
                _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString

            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString
            ' CInt parses the text of filerId, so an empty or non-numeric value throws
            ' InvalidCastException here, after the earlier fields are already set.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString)
        End If

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' ParentCompany and the recipient's EntityName2 both come from the same EntityName2
            ' column, and txtCompanyName shows that value.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany
            ' The recipient TaxId is decrypted just like the filer's before it goes into
            ' txtFederalNum.
            _VM.CurrRecipientVm.TaxId = CStr(Utilities.DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0).Item("TaxId").ToString))
            txtFederalNum.Text = _VM.CurrRecipientVm.TaxId
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameFirst").ToString
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameMiddle").ToString
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameLast").ToString
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameSuffix").ToString
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine1").ToString
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCity").ToString
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressPostalCode").ToString
            ' This uses the same state-present and state-absent formatting as the filer block
            ' above, applied to the recipient address.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _
                    _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + _
                    _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + " " + _
                    _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + _
                    _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _
                    _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + _
                    _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + ", " + _
                    _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + _
                    _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If
            ' RecipientId is stored on _VM itself, while Id from the same row goes onto the
            ' recipient object. Both are parsed with CInt and fail the same way on non-numeric
            ' text.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString)
            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("Id").ToString)
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0).Item("Phone").ToString
            Dim _vmState As New StateCodeVM
            ' The state code is trimmed before the lookup, so " NY " and "NY" find the same row.
            Dim strParent As String = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString().Trim()
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            ' The lookup also needs a filerId, which is why this step runs only when DtFiler has a
            ' row.
            Dim dt As DataTable = _vmState.GetStateByStateCode(strParent, CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString))
            ' Box 1 is filled only when it is blank and the lookup found a row, so a state already
            ' present is not overwritten. Only US addresses qualify, and the check ignores case
            ' and spaces, so " us " matches. The first matching row supplies StateID.
            If txtState1.Text.Trim = "" AndAlso dt.Rows.Count > 0 Then
                If _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString().ToUpper().Trim() = "US" Then
                    txtState1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString().ToUpper().Trim()
                    txtStateIDNo1.Text = dt.Rows(0).Item("StateID").ToString().Trim()
                End If
            End If
            End If
            ' The account number box shows the ControlId column.
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("ControlId").ToString
        End If
    End Sub

    ''' <summary>
    ''' Blank or whitespace-only input returns an empty string. Otherwise commas are stripped and
    ''' the value is parsed with CDec and formatted with grouping and two decimals. For example,
    ''' "1,234567.5" becomes "1234567.5" and then "1,234,567.50", and "7" becomes "7.00". Text that
    ''' CDec cannot parse throws InvalidCastException.
    ''' </summary>
    Public Function GetNumEmpty(DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum.Trim) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If
    End Function


    ''' <summary>
    ''' The control is disabled before clearing. bChange is set to False only after both resets, so
    ''' any change flags raised while the boxes are emptied are discarded.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        bChange = False
    End Sub

    ''' <summary>
    ''' Only the text boxes are cleared. The objects under _VM.CurrRecipientVm keep their values
    ''' until the next FillData overwrites them.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty

        txtCompanyName.Text = String.Empty
        txtTaxpayerNo.Text = String.Empty
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtFederalNum.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Clears the form's amount, state and flag inputs and resets _VM.TransId. The void check box
    ''' is both unchecked and disabled, so it stays unavailable until other code enables it again.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked

        txtAccountNumber.Text = String.Empty
        txtAmtTotalDividends.Text = String.Empty
        txtAmtQualifiedDividends.Text = String.Empty
        txtAmtTotalCapital.Text = String.Empty
        txtAmtSec1250Gain.Text = String.Empty
        txtAmtSec1202Gain.Text = String.Empty
        txtAmtCollectibles.Text = String.Empty
        txtAmtForeignTax.Text = String.Empty
        txtAmtNonDividend.Text = String.Empty
        txtAmtFederalTax.Text = String.Empty
        txtAmtExpenses.Text = String.Empty
        txtAmtForeignTax.Text = String.Empty
        txtCountryPossession.Text = String.Empty
        txtAmtCashLiquidation.Text = String.Empty
        txtAmtNonCashLiquidation.Text = String.Empty
        txtAmtExemptInterest.Text = String.Empty
        txtAmtBondInterest.Text = String.Empty
        txtState1.Text = String.Empty
        txtState2.Text = String.Empty
        txtStateIDNo1.Text = String.Empty
        txtStateIDNo2.Text = String.Empty
        txtStateTaxWithheld1.Text = String.Empty
        txtStateTaxWithheld2.Text = String.Empty
        chkIsFatcaFilingRequirement.CheckState = CheckState.Unchecked
        chkIsSecondTaxIdNotice.CheckState = CheckState.Unchecked
        _VM.TransId = String.Empty
    End Sub


    Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' The instruction file path is built from the application folder, _VM.StrFolder and
        ' _VM.F1099DivInstruction. Process.Start opens it with whatever program the shell
        ' associates with that file type. It throws if the file cannot be found.
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1099DivInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any text edit sets bChange, and only ResetWithoutRecipient sets it back to False.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Any new combo box selection sets bChange in the same way as a text edit.
    ''' </summary>
    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Toggling any check box sets bChange in the same way.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub


    ''' <summary>
    ''' The sender is cast with DirectCast, so this handler works only for TextBox controls. Each
    ''' time focus leaves, MaxLength is set to 16 and commas are stripped, so "1,250.5" reaches
    ''' ValidationList.FormatNumber as "1250.5". The second argument passed to FormatNumber follows
    ''' chkIsCorrected at the moment the box is left.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim s As String
        With DirectCast(sender, TextBox)
            s = .Text
            .MaxLength = 16
            s = Replace(s, ",", String.Empty)
            If chkIsCorrected.Checked Then
                .Text = ValidationList.FormatNumber(s, True)
            Else
                .Text = ValidationList.FormatNumber(s, False)
            End If
        End With
    End Sub


End Class
