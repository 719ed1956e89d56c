' Loads a 1099-INT user control from the first row of the filer and tax DataTables held by
' _BaseIrsFormVM, copying each value into the recipient view model and from there into the text
' boxes. FillData creates any missing recipient, filer, address or phone object before writing
' through it, and the tax section writes into the same CurrRecipientVm built at the start. The
' reset methods clear the same boxes, and ResetWithoutRecipient clears bChange last. The change
' handlers set bChange on any edit, and AmtBox_Leave reformats amount boxes when focus leaves
' them.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099intUC
    Inherits System.Windows.Forms.UserControl

    ' Fill data for Filer and Recipient.
    Private Sub FillData()

        ' Both the filer and tax sections below write through CurrRecipientVm, so it must exist
        ' before either runs.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        ' Transaction to fill data to CurrRecipientVm
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then

            ' The filer view model, address and phone are each created only when absent, so an
            ' existing object is overwritten field by field rather than replaced.
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If

            ' fill value for Payer Form
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString())
            ' Each column is read with ToString, so a DBNull value becomes an empty string rather
            ' than Nothing.
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString()

            ' filling data in controls
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two names are joined with one space, so an empty EntityName2 leaves a trailing
            ' space, e.g. "Acme " for EntityName1 "Acme".
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()

            ' With no state, city and country are joined by ", " then " ", so City "Paris", an
            ' empty state, country text X and postal "75001" give "Paris,  X, 75001"; with state
            ' "TX" the else branch gives "Austin, TX, X, 78701".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number


            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()
            ' CInt throws if filerId is empty or not numeric, which aborts the rest of FillData.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString)

        End If


        ' Transaction to fill data to tax form
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' fill ParentCompany name
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString()
            ' ParentCompany and EntityName2 both take the tax row's EntityName2 column, and the
            ' company box shows that value.
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString()
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany

            ' The tax id is stored decrypted in the view model and shown decrypted in
            ' txtFederalNum.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0).Item("TaxId").ToString())
            txtFederalNum.Text = _VM.CurrRecipientVm.TaxId

            ' fill data in controls
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameFirst").ToString()
            ' PersonNameFirst already holds a string from the column's ToString, so this extra
            ' ToString returns that same text, and a DBNull column gives an empty name.
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameMiddle").ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString

            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameLast").ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString

            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameSuffix").ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            ' The recipient address is created only when missing, as was done for the filer
            ' address.
            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine1").ToString()
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString

            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressPostalCode").ToString()

            ' Same format as for the filer: an empty state yields "City,  Country, Postal",
            ' otherwise "City, State, Country, Postal".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & " " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & ", " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If

            ' Both ids are parsed with CInt, so an empty or non-numeric RecipientId or Id column
            ' throws here.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString)
            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("Id").ToString)

            ' Join Form 1099 to One Form Script - Begin
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0).Item("Phone").ToString()

            ' This reads DtFiler.Rows(0) as well, so it runs only when the filer table holds a row.
            ' CInt throws if filerId is empty or not numeric.
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            ' The state lookup gets the trimmed state code from the tax row and the numeric filer
            ' id from the filer row.
            Dim dt As DataTable = New StateCodeVM().GetStateByStateCode(_BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString().Trim(), CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString))
            ' The state box is filled only if it is blank, the lookup returned a row, and the
            ' trimmed, uppercased country code is "US", so a state already entered is never
            ' overwritten.
            If txtState1.Text.Trim() = "" AndAlso dt.Rows.Count > 0 AndAlso _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString.ToUpper().Trim() = "US" Then
                ' The state code is stored uppercased and trimmed, e.g. " tx" becomes "TX", with
                ' its StateID from the lookup row.
                txtState1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString.ToUpper().Trim()
                txtStateIDNo1.Text = dt.Rows(0)("StateID").ToString().Trim()
            End If
            End If

            ' Tax Control Number
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("ControlId").ToString()

            ' Join Form 1099 to One Form Script - End

        End If
    End Sub

    'Convert Number as string to formate #,###,###,##0.00 or ""
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        ' A value of only spaces trims to empty and returns "" instead of reaching CDec.
        If String.IsNullOrEmpty(DBDataNum.Trim()) Then
            Return ""
        Else
            ' Thousands separators are stripped before conversion, so "1,200" becomes "1200" and
            ' formats as "1,200.00"; "1234567.5" gives "1,234,567.50", "0.5" gives "0.50", and
            ' non-numeric text makes CDec throw.
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If
    End Function

    ''' <summary>
    ''' The control is disabled before its fields are cleared, leaving it blank and unusable until
    ''' re-enabled.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' bChange is cleared after both reset calls, so the clearing itself leaves no pending
        ' change.
        bChange = False
    End Sub

    ''' <summary>
    ''' Only the text boxes are cleared; the view model values set by FillData stay as they were.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty

        ' The company name and filer tax id boxes are cleared along with the recipient boxes.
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

    Private Sub ResetTaxData()
        ' Besides unchecking it, the void box is disabled, so it cannot be ticked until something
        ' enables it again.
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked

        ' Every amount, state and state-id box is emptied, for both state rows.
        txtAccountNumber.Text = String.Empty
        txtPayerRTN.Text = String.Empty
        txtInterestIncome.Text = String.Empty
        txtEarlyWithdrawal.Text = String.Empty
        txtUSSavingsAndTreas.Text = String.Empty
        txtFederalIncome.Text = String.Empty
        txtInvestment.Text = String.Empty
        txtForeignTax.Text = String.Empty
        txtForeignOrUSpossession.Text = String.Empty
        txtTaxExempt.Text = String.Empty
        txtSpecifiedPrivate.Text = String.Empty
        txtMarketDiscount.Text = String.Empty
        txtBondPremium.Text = String.Empty
        txtBondPremiumOnTreasury.Text = String.Empty
        txtBondPremiumOnTaxExempt.Text = String.Empty
        txtTaxExemptAndCUSIPNo.Text = String.Empty
        txtState1.Text = String.Empty
        txtState2.Text = String.Empty
        txtStateIDNo1.Text = String.Empty
        txtStateIDNo2.Text = String.Empty
        txtStateTaxWithheld1.Text = String.Empty
        txtStateTaxWithheld2.Text = String.Empty
        ' The FATCA and second-notice boxes are unchecked along with the amounts.
        chkIsFatcaFilingRequirement.CheckState = CheckState.Unchecked
        chkIsSecondTaxIdNotice.CheckState = CheckState.Unchecked
        ' TransId is cleared in the view model too, not just on screen.
        _VM.TransId = String.Empty
    End Sub

    Private Sub lbInstruction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInstruction.Click
        ' The path joins the application folder, _VM.StrFolder and _VM.F1099IntInstruction with
        ' backslashes, and Process.Start opens that file with its associated program.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.F1099IntInstruction)
        ' The cursor is set back to the default once the document has been launched.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' These three handlers share the bChange flag, marking the form edited on any text, selection
    ''' or check change.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bChange = True
    End Sub

    Private Sub ComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        bChange = True
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' The box is read from sender, so one handler can serve every amount text box.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        Dim pattern As String = tb.Text
        ' MaxLength is set to 16 each time focus leaves, capping later typing in that box.
        tb.MaxLength = 16
        ' Commas are removed before formatting so a value formatted earlier is parsed again from
        ' plain digits.
        pattern = Replace(pattern, ",", String.Empty)
        ' The corrected checkbox chooses the flag passed to ValidationList.FormatNumber, so the
        ' same text may format differently on corrected forms.
        If (chkIsCorrected.Checked) Then
            tb.Text = ValidationList.FormatNumber(pattern, True)
        Else
            tb.Text = ValidationList.FormatNumber(pattern, False)
        End If
    End Sub
End Class
