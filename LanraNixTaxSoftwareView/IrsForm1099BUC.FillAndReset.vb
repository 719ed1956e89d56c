' Fills a 1099-B entry control from the first rows of the shared filer and tax tables. Each value
' is copied into the current recipient view model and then into the matching text box. The boxes
' are cleared again when no recipient is selected. FillData creates any missing nested view model
' objects before writing to them, decrypts both tax IDs, and may prefill the first state line from
' a state-code lookup. Resetting disables the control, empties payer, recipient and tax inputs,
' and clears bChange, the flag the text, combo and checkbox handlers set on every user edit.
#Region "Imports"

Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.ViewModel
#End Region

Partial Public Class IrsForm1099BUC
    Inherits System.Windows.Forms.UserControl

#Region "Methods"
    ''' <summary>
    ''' Copies filer row 0 and tax row 0 into the view model and the form. Each block is skipped
    ''' when its table is empty, so the matching boxes keep whatever they held before. Nested
    ''' objects are created on demand so the property writes below have an instance to write to.
    ''' </summary>
    Private Sub FillData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The filer tax ID is stored encrypted in the table and is decrypted here before
            ' txtFederalNum shows it.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined by a single space, so an empty EntityName2 leaves a
            ' trailing space in the shown name.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString
            ' The branch is chosen by whether StateOrProvince is empty. The two lines differ only
            ' in the separator after the state: a space here and ", " in the other branch. The
            ' country text comes from GetCountry on the stored country code.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            ' The payer kind, employer kind and filer Id are kept on the view model only; no box
            ' on this control shows them.
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString
        End If

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' ParentCompany and the recipient's EntityName2 both take the tax row's EntityName2
            ' column, and txtCompanyName shows that value.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany
            ' The recipient tax ID is also stored encrypted and is decrypted before display.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString)
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.TaxId
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0)("PersNameFirst").ToString
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0)("PersNameMiddle").ToString
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0)("PersNameLast").ToString
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0)("PersNameSuffix").ToString
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine1").ToString
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressPostalCode").ToString
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & " " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & ", " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If
            ' RecipientId goes on the form view model while the row's Id goes on the recipient
            ' object, so the two identifiers are held in different places.
            _VM.RecipientId = _BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString
            _VM.CurrRecipientVm.Id = _BaseIrsFormVM.DtTax.Rows(0)("Id").ToString
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0)("Phone").ToString

            ' The state prefill needs the filer Id, so it runs only when a filer row exists. The
            ' lookup key is the recipient's trimmed state code plus that filer Id.
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
                Dim dtPayeeState = (New StateCodeVM).GetStateByStateCode(_BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString.Trim, _BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString)
                ' The prefill happens only when txtState1 is blank, the lookup found a row, and
                ' the recipient's country is "US" after trimming and upper-casing. A state the
                ' user already entered is therefore not overwritten. Example: state " ca " and
                ' country "us" with a matching row set txtState1 to "CA" and txtStateIdNo1 to that
                ' row's trimmed StateID.
                If txtState1.Text.Trim = "" AndAlso dtPayeeState.Rows.Count > 0 AndAlso _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString.ToUpper.Trim = "US" Then
                    txtState1.Text = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString.ToUpper.Trim
                    txtStateIdNo1.Text = dtPayeeState.Rows(0).Item("StateID").ToString.Trim
                End If
            End If
            ' The account number box is filled from the tax row's ControlId column.
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlId").ToString
        End If
    End Sub
    ''' <summary>
    ''' Each key release in txtState1 looks up the typed code with payerId. On a match, the trimmed
    ''' StateID is copied into txtStateIdNo1. With no match, the ID box keeps its previous text. The
    ''' lookup runs twice on a match, once for the count and once for the value.
    ''' </summary>
    Private Sub txtState1_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtState1.KeyUp

        Dim sVM As StateCodeVM = New StateCodeVM
        If sVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            Me.txtStateIdNo1.Text = sVM.GetStateByStateCode(txtState1.Text, payerId).Rows(0).Item("StateID").ToString.Trim
        End If
    End Sub
    ''' <summary>
    ''' Performs the same lookup for the second state line and fills txtStateIdNo2.
    ''' </summary>
    Private Sub txtState2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtState2.KeyUp

        Dim sVM As StateCodeVM = New StateCodeVM
        If sVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            Me.txtStateIdNo2.Text = sVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0).Item("StateID").ToString.Trim
        End If
    End Sub

    ''' <summary>
    ''' Formats a stored amount for display. Blank or whitespace-only input returns an empty string.
    ''' Otherwise commas are stripped and the text is converted to Decimal, which throws if the rest
    ''' is not numeric. Examples: "1,234.5" becomes "1234.5" and then "1,234.50"; "0" becomes "0.00"
    ''' because of the "##0.00" tail.
    ''' </summary>
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum.Trim) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Dim dc As Decimal = DBDataNum
            Return dc.ToString("#,###,###,##0.00")
        End If
    End Function
    ''' <summary>
    ''' Disables the control so nothing can be typed while no recipient is loaded. bChange is
    ''' cleared after both resets, so any change flag raised while the boxes are being cleared is
    ''' discarded.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        bChange = False
    End Sub

    ''' <summary>
    ''' Clears only the display boxes; the filer and recipient view model objects keep the values
    ''' FillData wrote into them.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtFederalNum.Text = String.Empty
        txtCompanyName.Text = String.Empty
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtTaxpayerNo.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns every tax-entry input to its default and selects the first entry of cbb8949.
    ''' txtFORM8949CodeDescription is emptied, but its Visible state is left as it is. TransId is
    ''' emptied along with the inputs, so the view model no longer refers to the transaction that
    ''' was shown.
    ''' </summary>
    Private Sub ResetTaxData()
        ' 1. Uncheck "This is a corrected form checkbox and disable Void checkbox"
        chkIsCorrected.CheckState = CheckState.Unchecked
        ' The Void checkbox is disabled and unchecked alongside the corrected checkbox and stays
        ' disabled after the reset.
        chkIsVoid.Enabled = False
        cbb8949.SelectedIndex = 0
        '2. unCheck Void checkbox
        chkIsVoid.CheckState = CheckState.Unchecked
        '3. Empty all text boxes.
        txtPropertyDescription.Text = String.Empty
        txtAccountNumber.Text = String.Empty
        txtCUSIP.Text = String.Empty
        txtDateAcquired.Text = String.Empty
        txtDateSold.Text = String.Empty
        txtAmtProceeds.Text = String.Empty
        txtAmtCost.Text = String.Empty
        txtAmtMarketDiscount.Text = String.Empty
        txtAmtWashSales.Text = String.Empty
        txtAmtFederalTax.Text = String.Empty

        txtAmtCurrentClosedContract.Text = String.Empty
        txtAmtPriorOpenContract.Text = String.Empty
        txtAmtCurrentOpenContract.Text = String.Empty
        txtAmtAggregateProfit.Text = String.Empty
        txtAmtBartering.Text = String.Empty

        txtState1.Text = String.Empty
        txtState2.Text = String.Empty
        txtStateIdNo1.Text = String.Empty
        txtStateIdNo2.Text = String.Empty
        txtStateTaxWithheld1.Text = String.Empty
        txtStateTaxWithheld2.Text = String.Empty
        txtFORM8949CodeDescription.Text = String.Empty
        '3. Uncheck all checkboxes.
        chkIsSecondTaxIdNoted.CheckState = CheckState.Unchecked
        chkIsIrsReported.CheckState = CheckState.Unchecked
        chkIsLongTerm.CheckState = CheckState.Unchecked
        chkIsOrdinary.CheckState = CheckState.Unchecked
        chkIsShortTerm.CheckState = CheckState.Unchecked
        chkIsNoncovered.CheckState = CheckState.Unchecked
        chkIsLossNotAllowed.CheckState = CheckState.Unchecked
        chkIsGrossProceeds.CheckState = CheckState.Unchecked
        chkIsNetProceeds.CheckState = CheckState.Unchecked
        chkIsCollectibles.CheckState = CheckState.Unchecked
        chkIsFATCA.CheckState = CheckState.Unchecked
        _VM.TransId = String.Empty
    End Sub
#End Region
#Region "Event Handler"
    Private Sub lbInstruction_Click(sender As System.Object, e As System.EventArgs) Handles lblInstruction.Click
        ' Opens the instruction file, found in StrFolder under the application directory, with the
        ' shell's default handler for its file type. Process.Start throws if the file cannot be
        ' opened. The cursor is set back to the default afterwards.
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1099BInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Marks the form as edited on any text change. ResetWithoutRecipient is the method here that
    ''' clears the flag again.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As System.EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Shows a description for Form 8949 codes A, B, D, E and X, and hides the box when the
    ''' selected value equals 0. For any other value, the box keeps its previous visibility and
    ''' text. The checks are independent If blocks, so each runs in turn, and the form is marked
    ''' edited at the end.
    ''' </summary>
    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As System.EventArgs)
        If Me.cbb8949.SelectedValue.ToString = "A" Then
            txtFORM8949CodeDescription.Visible = True
            txtFORM8949CodeDescription.Text = "Short-term transactions reported on Form(s) 1099-B showing basis was reported to the IRS"
        End If
        If Me.cbb8949.SelectedValue.ToString = "B" Then
            txtFORM8949CodeDescription.Visible = True
            txtFORM8949CodeDescription.Text = "Short-term transactions reported on Form(s) 1099-B showing basis was NOT reported to the IRS"
        End If
        If Me.cbb8949.SelectedValue.ToString = "D" Then
            txtFORM8949CodeDescription.Visible = True
            txtFORM8949CodeDescription.Text = "Long-term transaction for which the cost or other basis is being reported to the IRS"
        End If
        If Me.cbb8949.SelectedValue.ToString = "E" Then
            txtFORM8949CodeDescription.Visible = True
            txtFORM8949CodeDescription.Text = "Long-term transaction for which the cost or other basis is NOT being reported to the IRS"
        End If
        If Me.cbb8949.SelectedValue = 0 Then
            txtFORM8949CodeDescription.Visible = False
        End If
        If Me.cbb8949.SelectedValue.ToString = "X" Then
            txtFORM8949CodeDescription.Visible = True
            txtFORM8949CodeDescription.Text = "to report a transaction if you cannot determine the recipient should check box B or E"
        End If
        bChange = True
    End Sub
    ''' <summary>
    ''' Marks the form as edited whenever a checkbox changes.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As System.EventArgs)
        bChange = True
    End Sub
#End Region
End Class
