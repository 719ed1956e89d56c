' Loads one Form 1099-LTC record into this user control from the base view model's filer and tax
' tables, and clears the control again. FillData copies row 0 of DtFiler into the current
' recipient's parent filer view model and its text boxes, then copies row 0 of DtTax into the
' recipient itself, decrypting both tax ids on the way. FillTaxData reads the same DtTax row for
' the form's check boxes, amounts and insured-person fields, and GetNumEmpty formats the amounts.
' ResetWithoutRecipient disables the control, clears both groups of fields and then clears
' bChange. The change handlers set bChange back to True on any edit, so it marks the form as
' changed since the last reset.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.EfileService
Imports System.ServiceModel
Imports LanraNix.TaxSoftware.ViewModel.CA5500.PdfValues
Imports System.Drawing.Printing
Imports LanraNix.TaxSoftware.Print
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class IrsForm1099LtcUC
    Inherits UserControl
    ''' <summary>
    ''' Each table is read only when it has at least one row, and only row 0 is used. Any missing
    ''' view-model objects are created before they are written, so the assignments below never go
    ''' through Nothing.
    ''' </summary>
    Private Sub FillData()
        ' Both table branches write through CurrRecipientVm, so it must exist before either runs.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then

            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The table stores the tax id encrypted. The decrypted value goes to the view model
            ' and is then shown in txtTaxpayerNo.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString

            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString

            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId

            ' Joins the two name parts with one space. If EntityName2 is empty the text keeps a
            ' trailing space, for example "North Mill ".
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString

            ' Both branches build city, state, country text from GetCountry, and postal code. They
            ' differ only after the state: an empty state is followed by a space rather than ", ".
            ' City "Lyon", empty state and postal "69001" give "Lyon,  <country>, 69001".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            ' CInt on the filerId text throws if the column is empty or not numeric.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString)

        End If
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then

            ' ParentCompany and the recipient's EntityName2 both take DtTax's EntityName2 column,
            ' and that value is shown as the company name.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany

            ' Decrypted the same way as the filer's tax id above.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString)
            txtFederalNum.Text = _VM.CurrRecipientVm.TaxId

            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0)("PersNameFirst").ToString()
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString

            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0)("PersNameMiddle").ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString

            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0)("PersNameLast").ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString

            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0)("PersNameSuffix").ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            ' The recipient address object is created only when absent, so an existing one is
            ' overwritten field by field.
            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine1").ToString
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString

            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressPostalCode").ToString
            ' Uses the same separator rule as the filer address: a space after an empty state, ",
            ' " otherwise.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + " " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + ", " + _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If

            ' Both ids are parsed with CInt, which throws on empty or non-numeric column text.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString)
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0)("Phone").ToString
            ' If FillTaxData runs after this, its AccountNumber column replaces this ControlId
            ' value in the same box.
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlId").ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for empty or blank input. Otherwise it strips commas, parses with CDec and
    ''' formats with grouping and two decimals: "1234567.5" gives "1,234,567.50", and "0.5" gives
    ''' "0.50" because the "0" before the point forces a leading zero. Non-numeric text makes CDec
    ''' throw.
    ''' </summary>
    Public Function GetNumEmpty(DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum.Trim) Then Return ""
        DBDataNum = Replace(DBDataNum, ",", String.Empty)
        Dim TotalNum As Decimal = CDec(DBDataNum)
        Return TotalNum.ToString("#,###,###,##0.00")
    End Function


    ''' <summary>
    ''' The whole control is disabled, so nothing can be edited until it is enabled again.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False

        ResetPayerAndRecipientData()
        ResetTaxData()

        ' Cleared last, so any change handlers fired by the clearing above do not leave the form
        ' marked as changed.
        bChange = False
    End Sub

    ''' <summary>
    ''' Only the displayed text is cleared; the view-model values filled by FillData stay as they
    ''' were.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtCompanyName.Text = String.Empty
        txtFederalNum.Text = String.Empty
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
    ''' chkIsVoid is disabled here and is enabled again only by FillTaxData when a tax row exists.
    ''' _VM.TransId is also cleared, so it is reset together with the screen fields.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked
        txtAccountNumber.Text = String.Empty
        chkIsQualifiedContract.CheckState = CheckState.Unchecked
        txtAmtGrossBenefits.Text = String.Empty
        txtAmtDeathBenefits.Text = String.Empty
        chkIsPerDiem.CheckState = CheckState.Unchecked
        chkIsReimbursed.CheckState = CheckState.Unchecked
        txtInsuredTaxId.Text = String.Empty
        txtInsuredName1.Text = String.Empty
        txtInsuredName2.Text = String.Empty
        txtInsuredAddress2.Text = String.Empty
        txtInsuredAddress2.Text = String.Empty
        chkIsChronically.CheckState = CheckState.Unchecked
        chkIsTerminally.CheckState = CheckState.Unchecked
        DtpCertified.Text = String.Empty
        _VM.TransId = String.Empty
        txtInsuredAddress1.Text = String.Empty
    End Sub

    Private Sub lbInstruction_Click(sender As System.Object, e As System.EventArgs) Handles lblInstruction.Click
        ' Builds the path from the application directory, StrFolder and the instruction file name.
        ' Process.Start then opens the file with the shell's default handler for its type.
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" + _VM.F1099LtcInstruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' These handlers have no Handles clause, so they run only for controls attached to them with
    ''' AddHandler. Each one only marks the form as changed.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub
    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub
    ''' <summary>
    ''' Runs when focus leaves an amount box. It caps the box at 16 characters and removes commas
    ''' before reformatting, so text that was already formatted is parsed the same as raw input. The
    ''' second argument to ValidationList.FormatNumber follows chkIsCorrected, so the result depends
    ''' on whether the form is marked as corrected.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As System.EventArgs)
        Dim box As TextBox = CType(sender, TextBox)
        Dim strNumber As String = box.Text

        box.MaxLength = 16

        ' Remove existing commas to ensure consistency
        strNumber = Replace(strNumber, ",", String.Empty)

        If chkIsCorrected.Checked Then
            box.Text = ValidationList.FormatNumber(strNumber, True)
        Else
            box.Text = ValidationList.FormatNumber(strNumber, False)
        End If
    End Sub

    ''' <summary>
    ''' Reads row 0 of DtTax. The flag columns are read with ! and converted by CBool, so a DBNull
    ''' value in any of them throws.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsCorrected), CheckState.Checked, CheckState.Unchecked)
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
            ' TransId comes from the ClientId column and is emptied again by ResetTaxData.
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString.Trim
            chkIsQualifiedContract.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsQualifiedContract), CheckState.Checked, CheckState.Unchecked)
            chkIsPerDiem.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsPerDiem), CheckState.Checked, CheckState.Unchecked)
            chkIsReimbursed.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsReimbursed), CheckState.Checked, CheckState.Unchecked)
            chkIsChronically.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsChronically), CheckState.Checked, CheckState.Unchecked)
            chkIsTerminally.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)!IsTerminally), CheckState.Checked, CheckState.Unchecked)
            ' Amounts are trimmed, then passed to GetNumEmpty, so an empty column stays an empty
            ' box and a number gets grouping and two decimals.
            txtAmtGrossBenefits.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtGrossBenefits").ToString.Trim)
            txtAmtDeathBenefits.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtDeathBenefits").ToString.Trim)
            txtInsuredTaxId.Text = _BaseIrsFormVM.DtTax.Rows(0)("InsuredTaxId").ToString.Trim
            txtInsuredName1.Text = _BaseIrsFormVM.DtTax.Rows(0)("InsuredName1").ToString.Trim
            txtInsuredName2.Text = _BaseIrsFormVM.DtTax.Rows(0)("InsuredName2").ToString.Trim
            txtInsuredAddress1.Text = _BaseIrsFormVM.DtTax.Rows(0)("InsuredAddress1").ToString.Trim
            txtInsuredAddress2.Text = _BaseIrsFormVM.DtTax.Rows(0)("InsuredAddress2").ToString.Trim
            ' The date is set only when the column text is non-empty; otherwise DtpCertified keeps
            ' its previous text. CDate throws on text that is not a date.
            If Not String.IsNullOrEmpty(_BaseIrsFormVM.DtTax.Rows(0)("DateCertified").ToString) Then
                DtpCertified.Text = CDate(_BaseIrsFormVM.DtTax.Rows(0)("DateCertified").ToString).ToShortDateString
            End If
            ' Set to black whether or not a date was loaded.
            DtpCertified.ForeColor = Color.Black
        End If
    End Sub
End Class
