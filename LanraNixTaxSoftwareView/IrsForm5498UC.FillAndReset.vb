' Copies the first row of the filer table (DtFiler) and of the recipient table (DtTax) into the
' view model's current recipient and its parent filer, then shows those values in the control's
' text boxes, decrypting tax IDs on the way. Reset methods clear the same boxes and the tax-amount
' fields, and end with bChange false. The shared change handlers set bChange to true on any edit.
' AmtBox_Leave strips commas from an amount box and reformats it according to the corrected
' checkbox.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel._BaseIrsFormVM
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.Enums

Partial Public Class IrsForm5498UC
    Inherits System.Windows.Forms.UserControl

#Region "Methods"

    ''' <summary>
    ''' Creates the recipient view model if there is none, so every later assignment has an object
    ''' to write into; only row 0 of each table is read.
    ''' </summary>
    Private Sub FillData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

#Region "Filer Data"
        ' The filer section runs only when DtFiler has a row, so an empty table leaves any
        ' existing filer values untouched; ParentFilerVm is created on demand.
        If DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If

            'Fill Payer Details
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(DtFiler.Rows(0).Item("TaxId").ToString())
            ' Each column is read with ToString, so a DBNull cell becomes an empty string rather
            ' than failing.
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = DtFiler.Rows(0).Item("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = DtFiler.Rows(0).Item("EntityName2").ToString
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The display name is EntityName1 and EntityName2 joined by a space, so a blank second
            ' name leaves a trailing space, e.g. "Acme" and "" give "Acme ".
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " +
                                _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = DtFiler.Rows(0).Item("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = DtFiler.Rows(0).Item("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = DtFiler.Rows(0).Item("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = DtFiler.Rows(0).Item("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = DtFiler.Rows(0).Item("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = DtFiler.Rows(0).Item("AddressPostalCode").ToString
            ' With an empty state the state is followed by a space, not a comma, so "Toronto", ""
            ' and "M5V" give "Toronto,  <country>, M5V". With "ON" the result is "Toronto, ON,
            ' <country>, M5V". The country text comes from _VM.GetCountry using the country code.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " +
                                                   _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " +
                                                   _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) +
                                ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " +
                                                   _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " +
                                                   _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) +
                                ", " + _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            ' Phone is created on demand before its Number is set, in the same way as the address.
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = DtFiler.Rows(0).Item("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = DtFiler.Rows(0).Item("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = DtFiler.Rows(0).Item("CompKindOfEmployer").ToString
            ' The filer Id comes from the "filerId" column, after the address and payer-kind
            ' fields.
            _VM.CurrRecipientVm.ParentFilerVm.Id = DtFiler.Rows(0).Item("filerId").ToString
        End If
#End Region

#Region "Recipiant Data"
        ' The recipient section is skipped when DtTax is empty, leaving the recipient view model
        ' as it was.
        If DtTax.Rows.Count > 0 Then
            'Fill Recepient Details
            _VM.CurrRecipientVm.ParentCompany = DtTax.Rows(0).Item("EntityName2").ToString
            ' ParentCompany and EntityName2 are both filled from the same "EntityName2" column.
            _VM.CurrRecipientVm.EntityName2 = DtTax.Rows(0).Item("EntityName2").ToString
            ' The stored TaxId is decrypted before it is kept in the view model and shown in
            ' txtFederalNum.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(DtTax.Rows(0).Item("TaxId").ToString())
            txtFederalNum.Text = _VM.CurrRecipientVm.TaxId
            _VM.CurrRecipientVm.PersonNameFirst = DtTax.Rows(0).Item("PersNameFirst").ToString
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString

            _VM.CurrRecipientVm.PersonNameMiddle = DtTax.Rows(0).Item("PersNameMiddle").ToString
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString

            _VM.CurrRecipientVm.PersonNameLast = DtTax.Rows(0).Item("PersNameLast").ToString
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString

            _VM.CurrRecipientVm.PersonNameSuffix = DtTax.Rows(0).Item("PersNameSuffix").ToString
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            ' The address object is created on demand, so a recipient without one can still be
            ' filled.
            If _VM.CurrRecipientVm.EntityAddress Is Nothing Then _VM.CurrRecipientVm.EntityAddress = New AddressInfo
            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = DtTax.Rows(0).Item("AddressStreetLine1").ToString
            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = DtTax.Rows(0).Item("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.City = DtTax.Rows(0).Item("AddressCity").ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = DtTax.Rows(0).Item("AddressCountryCode").ToString
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = DtTax.Rows(0).Item("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.EntityAddress.PostalCode = DtTax.Rows(0).Item("AddressPostalCode").ToString
            ' Uses the same separator rule as the filer line: a space after an empty state, a
            ' comma after a filled one.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " +
                                                       _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + " " +
                                                       _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) +
                                                       ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString + ", " +
                                                       _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + ", " +
                                                       _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) +
                                                       ", " + _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If
            ' The CInt conversions throw InvalidCastException if the RecipientId or Id cell is
            ' empty or not numeric.
            _VM.RecipientId = CInt(DtTax.Rows(0).Item("RecipientId").ToString)
            _VM.CurrRecipientVm.Id = CInt(DtTax.Rows(0).Item("Id").ToString)
            _VM.CurrRecipientVm.Phone.Number = DtTax.Rows(0).Item("Phone").ToString
            ' The account number is taken from the ControlId column and goes only to the text box,
            ' not the view model.
            txtAccountNumber.Text = DtTax.Rows(0).Item("ControlId").ToString()
#End Region
        End If
    End Sub

    'Methods
    Public Function GetNumEmpty(DBDataNum As String) As String

        ' Blank or whitespace-only input returns an empty string. A Nothing argument would throw
        ' on Trim.
        If String.IsNullOrEmpty(DBDataNum.Trim) Then
            Return ""
        Else
            ' Commas are removed so CDec can parse values already shown with grouping, e.g.
            ' "1,234.5".
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            ' The custom format groups digits by three and keeps two decimals: "1234567.5" gives
            ' "1,234,567.50" and "0.5" gives "0.50".
            Return CDec(DBDataNum).ToString("#,###,###,##0.00")
        End If


    End Function

    ''' <summary>
    ''' Disables the whole control, clears payer, recipient and tax fields, then sets bChange to
    ''' false last. Any change events raised while clearing would set it to true, so this order
    ''' leaves the control marked unchanged.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()

        ResetTaxData()

        bChange = False
    End Sub

    ''' <summary>
    ''' Clears only what is displayed; the view model's filer and recipient objects keep their
    ''' values.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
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
    ''' Besides blanking every amount, code and checkbox, this disables the void checkbox and clears
    ''' the view model's TransId.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked
        txtAccountNumber.Text = String.Empty
        txtAmtIraContributions.Text = String.Empty
        txtAmtRollover.Text = String.Empty
        txtAmtRothIraConversion.Text = String.Empty
        txtAmtRecharacterized.Text = String.Empty
        txtAmtFairMarket.Text = String.Empty
        txtAmtLifeInsurance.Text = String.Empty
        chkIsIRA.Checked = False
        chkIsSEP.Checked = False
        chkIsSIMPLE.Checked = False
        chkIsRothIRA.Checked = False
        txtAmtSEP.Text = String.Empty
        txtAmtSIMPLE.Text = String.Empty
        txtAmtRothIRA.Text = String.Empty
        chkIsRMD.Checked = False
        dptDateRMD.Text = String.Empty
        txtAmtRMD.Text = String.Empty
        txtAmtPostponed.Text = String.Empty
        txtYearPostponed.Text = String.Empty
        txtCodePostponed.Text = String.Empty
        txtAmtRepayments.Text = String.Empty
        txtCodeRepayments.Text = String.Empty
        txtAmtAssetFairMarket.Text = String.Empty
        txtCodeAsset.Text = String.Empty
        _VM.TransId = String.Empty
    End Sub
#End Region

#Region "Events"
    Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' Builds the path from the application folder, _VM.StrFolder and _VM.F1099RInstruction,
        ' and lets Process.Start open the file with its associated program.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.F1099RInstruction)
        ' Returns the cursor to the default arrow after the file is opened.
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' These shared handlers have no Handles clause, so they work only for controls attached to
    ''' them at runtime. Any text, selection or check change marks the form as having unsaved edits.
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

    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim amtBox As TextBox
        ' The sender must be a TextBox; DirectCast throws InvalidCastException for any other
        ' control.
        amtBox = DirectCast(sender, TextBox)
        Dim value As String = amtBox.Text
        ' MaxLength limits only further typing to 16 characters; it does not shorten text already
        ' in the box or text set from code.
        amtBox.MaxLength = 16
        ' Commas are stripped so a value reformatted earlier, such as "1,000.00", is handed on as
        ' "1000.00".
        value = Replace(value, ",", String.Empty)

        ' The checked state of chkIsCorrected decides whether True or False is passed as the
        ' second argument to ValidationList.FormatNumber.
        If Me.chkIsCorrected.Checked Then
            amtBox.Text = ValidationList.FormatNumber(value, True)
        Else
            amtBox.Text = ValidationList.FormatNumber(value, False)
        End If
    End Sub

#End Region

End Class
