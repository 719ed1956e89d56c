' Loads one filer and one recipient into this 1099-R entry control and clears the control again.
' FillData reads only the first row of the base view model's filer and tax tables, copies each
' value into the recipient view model and then mirrors it into the matching text box, so the view
' model and the screen hold the same values. The reset methods clear the payer, recipient and tax
' fields and then clear bChange, the flag that the text and check box change handlers set.
' GetNumEmpty turns a stored number string into a two-decimal display string.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099RUC
    Inherits System.Windows.Forms.UserControl

#Region "FillData"
    ''' <summary>
    ''' Each view-model object is created only if it is missing, so the assignments below always
    ''' have a target. The filer block and the recipient block run independently: an empty table
    ''' skips only its own block and leaves those fields as they were.
    ''' </summary>
    Private Sub FillData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If

        ' Only row 0 of DtFiler is read; any further rows are ignored.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The tax ID is held encrypted in the table and decrypted here, so the view model and
            ' txtFederalNum keep the plain value.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString()
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with one space, so an empty EntityName2 leaves a
            ' trailing space in the box.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            ' Both branches build "City, State Country, Postal" and differ only in the separator
            ' after the state. With City "Austin", State "TX" and PostalCode "78701", the Else
            ' branch gives "Austin, TX, <country>, 78701". An empty state gives "Austin,
            ' <country>, 78701".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode

            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()
            ' CInt on the text of filerId throws InvalidCastException if the column is blank or
            ' not numeric.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString())
        End If
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' ParentCompany and EntityName2 both take the tax row's EntityName2 column, and
            ' txtCompanyName shows that value.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString()
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString()
            txtCompanyName.Text = _VM.CurrRecipientVm.ParentCompany
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0).Item("TaxId").ToString())
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.TaxId
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameFirst").ToString()
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameMiddle").ToString()
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString()
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameLast").ToString()
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameSuffix").ToString()
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString()
            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine1").ToString()
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine2").ToString()
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressPostalCode").ToString()
            ' This uses the same city, state, country and postal layout as the filer address
            ' above.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & " " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & ", " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If
            ' The tax row's RecipientId is stored on the outer view model. Its own Id goes on the
            ' recipient view model.
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString())
            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("Id").ToString())
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0).Item("Phone").ToString()
            If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            ' The state lookup is keyed by the recipient's trimmed state code and the filer id.
            ' That is why it sits inside a second check that DtFiler has a row.
            Dim dt As DataTable = (New StateCodeVM).GetStateByStateCode(_BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString.Trim, CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString()))

            ' The first state slot is filled only when it is still empty, so a value already
            ' entered is kept. The lookup must also have returned a row, and the recipient's
            ' country code must equal "US" after upper-casing and trimming.
            If txtStateIdNo1.Text = "" AndAlso dt.Rows.Count > 0 AndAlso _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString().ToUpper.Trim = "US" Then
                txtStateIdNo1.Text = dt.Rows(0).Item("StateID").ToString.Trim
                ' The state box gets the recipient's state code in upper case, not a value from
                ' the lookup table.
                txtState1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString.ToUpper.Trim
            End If
            End If

            ' The tax row's ControlId column is what the account number box shows.
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("ControlId").ToString()
        End If
    End Sub
#End Region

#Region "Get num from DB"

    ''' <summary>
    ''' Blank or whitespace-only input returns "". Otherwise commas are removed and the value is
    ''' reformatted with group separators and two decimals. For example, "1234.5" becomes
    ''' "1,234.50", "1,234" becomes "1,234.00" and "0" becomes "0.00", because the format keeps one
    ''' leading zero. Input that CDec cannot parse throws InvalidCastException.
    ''' </summary>
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        If (String.IsNullOrEmpty(DBDataNum.Trim)) Then
            Return ""
        Else
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If

    End Function


#End Region

#Region "ResetWithoutRecipient"
    ''' <summary>
    ''' The whole control is disabled before the fields are cleared. bChange is reset last, so any
    ''' change handlers fired by the clearing do not leave the form marked as changed.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        bChange = False
    End Sub

    ''' <summary>
    ''' Only the payer and recipient text boxes are cleared here; CurrRecipientVm and its filer data
    ''' keep their values.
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
    ''' Besides blanking every amount, state, local and code box and unchecking every box, this
    ''' disables chkIsVoid and clears TransId on the view model.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        txtAccountNumber.Text = String.Empty
        txtPercentOther.Text = String.Empty
        txtState2.Text = String.Empty
        txtState1.Text = String.Empty
        txtLocal2.Text = String.Empty
        txtLocal1.Text = String.Empty
        txtLocalDistribution2.Text = String.Empty
        txtLocalDistribution1.Text = String.Empty
        txtLocalTaxWithheld2.Text = String.Empty
        txtLocalTaxWithheld1.Text = String.Empty
        txtStateDistribution2.Text = String.Empty
        txtStateDistribution1.Text = String.Empty
        txtStateIdNo2.Text = String.Empty
        txtStateIdNo1.Text = String.Empty
        txtStateTaxWithheld2.Text = String.Empty
        txtStateTaxWithheld1.Text = String.Empty
        txtFirstYearOfRoth.Text = String.Empty
        txtAmtTotalContribution.Text = String.Empty
        txtAmtToIRR.Text = String.Empty
        txtYourPercentage.Text = String.Empty
        txtAmtOther.Text = String.Empty
        txtDistributionCode.Text = String.Empty
        txtAmtSecurities.Text = String.Empty
        txtAmtInsurance.Text = String.Empty
        txtAmtFederalTax.Text = String.Empty
        txtAmtCapitalGain.Text = String.Empty
        txtAmtGrossDistribution.Text = String.Empty
        txtAmtTaxable.Text = String.Empty
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsNotDetermined.CheckState = CheckState.Unchecked
        chkIsTotalDistribution.CheckState = CheckState.Unchecked
        chkIsIRASEPSIMPLE.CheckState = CheckState.Unchecked
        chkIsFATCA.CheckState = CheckState.Unchecked
        chkIsVoid.CheckState = CheckState.Unchecked
        _VM.TransId = String.Empty
    End Sub

#End Region

    Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' The instruction file path is built from the application folder, the view model's
        ' StrFolder and the F1099RInstruction file name. Process.Start then opens that file with
        ' the application associated with its type.
        Process.Start(My.Application.Info.DirectoryPath & "\" & _VM.StrFolder & "\" & _VM.F1099RInstruction)
        Me.Cursor = Cursors.Default
    End Sub

#Region "Textbox Click Event"
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only for text boxes attached to it with
    ''' AddHandler. Any text change then marks the form as changed until ResetWithoutRecipient
    ''' clears the flag.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub
#End Region

    ''' <summary>
    ''' Like the text handler, this runs only where it is attached, and it sets the same bChange
    ''' flag.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

End Class
