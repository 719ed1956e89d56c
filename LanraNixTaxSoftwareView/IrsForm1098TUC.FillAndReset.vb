' Loads the payer and recipient shown on this form from the first row of the base view model's
' DtFiler and DtTax tables into _VM.CurrRecipientVm and the text boxes, and can clear them again.
' FillData builds any missing nested view-model objects, decrypts the stored tax IDs, stores each
' value on the view model and then copies it into the matching control. ResetWithoutRecipient
' disables the control and runs both reset routines, then clears the shared bChange dirty flag
' that the change handlers set. Amount boxes are reformatted when focus leaves them, and
' GetNumEmpty turns stored numbers into display text.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View
Imports LanraNix.Utilities.View.WinForms
Partial Public Class IrsForm1098TUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' FillData writes the decrypted filer tax ID here, and the recipient's decrypted tax ID into
    ''' txtTaxpayerNo.
    ''' </summary>
    Public WithEvents txtFederalNum As TextBox
    Public WithEvents txtTaxpayerNo As TextBox

    Private Sub FillData()
        ' The recipient view model is created first because every assignment below, including the
        ' filer block, goes through it.
        If IsNothing(_VM.CurrRecipientVm) = True Then
            _VM.CurrRecipientVm = New RecipientVM
        End If
        ' Only row 0 is read. With no rows, the filer fields and controls keep whatever they held
        ' before.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If IsNothing(_VM.CurrRecipientVm.ParentFilerVm) = True Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.IsTaxIdSsn = _BaseIrsFormVM.DtFiler.Rows(0)("IsTaxIdSSN").ToString
            ' BusinessEntityId and Id both come from the "Id" column. Id is overwritten near the
            ' end of this block with the integer from "filerId".
            _VM.CurrRecipientVm.ParentFilerVm.BusinessEntityId = _BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString
            _VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString
            ' The tax ID is stored encrypted and is decrypted here before txtFederalNum shows it.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString

            If IsNothing(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress) = True Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString

            If IsNothing(_VM.CurrRecipientVm.ParentFilerVm.Phone) = True Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' CountryCode has to be set before the city/state/zip line below, because that line
            ' passes it to _VM.GetCountry.
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1.ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2.ToString
            ' The two branches differ only in the separator after the state. For "Austin", "TX"
            ' and "78701" the else branch gives "Austin, TX, <country>, 78701". With an empty
            ' state this branch gives "Austin,  <country>, 78701", so no empty comma field
            ' appears.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " &
                                               _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " &
                                               _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number.ToString

            ' A DBNull value turns into "" through ToString, and CInt("") throws
            ' InvalidCastException. The "filerId" column must therefore hold numeric text.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then

            ' ParentCompany and the recipient's EntityName2 are both filled from the same
            ' "EntityName2" column.
            _VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            _VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString
            ' The conversion from String to Boolean accepts "True" or "False" in any case, or
            ' numeric text where nonzero means True. Empty text throws.
            _VM.CurrRecipientVm.IsTaxIdSsn = CType(_BaseIrsFormVM.DtTax.Rows(0)("IsTaxIdSsn").ToString(), Boolean)
            ' As for the filer, the recipient tax ID is decrypted before it is stored and shown.
            _VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.Id = _BaseIrsFormVM.DtTax.Rows(0)("Id").ToString
            _VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0)("PersNameFirst").ToString
            _VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0)("PersNameMiddle").ToString
            _VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0)("PersNameLast").ToString
            _VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0)("PersNameSuffix").ToString

            If IsNothing(_VM.CurrRecipientVm.EntityAddress) = True Then
                _VM.CurrRecipientVm.EntityAddress = New AddressInfo()
            End If

            _VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine1").ToString
            _VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine2").ToString
            _VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressPostalCode").ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0)("Phone").ToString

            txtTaxpayerNo.Text = _VM.CurrRecipientVm.TaxId.ToString
            txtRecipientNameFirst.Text = _VM.CurrRecipientVm.PersonNameFirst.ToString
            txtRecipientNameMiddleInitial.Text = _VM.CurrRecipientVm.PersonNameMiddle.ToString
            txtRecipientNameLast.Text = _VM.CurrRecipientVm.PersonNameLast.ToString
            txtRecipientNameSuffix.Text = _VM.CurrRecipientVm.PersonNameSuffix.ToString

            txtRecipientAddressLine1.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            txtRecipientAddressLine2.Text = _VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            _VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString
            ' RecipientId is kept on _VM itself, not on CurrRecipientVm. The Integer conversion
            ' throws on empty or non-numeric text.
            _VM.RecipientId = CType(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString(), Integer)
            ' Replaces the Id assigned from the same column a few lines above, this time converted
            ' to an integer.
            _VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString)

            ' Uses the same separator rule as the filer address above.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & " " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            Else
                txtRecipientAddressCityStateZip.Text = _VM.CurrRecipientVm.EntityAddress.City.ToString & ", " & _VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString & ", " & _VM.GetCountry(_VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) & ", " & _VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
            End If
            ' The account number box displays the "ControlId" column.
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlId").ToString
        End If
    End Sub
    ''' <summary>
    ''' Formats stored amounts for display. Null or empty input gives "". Otherwise commas are
    ''' removed, the text is parsed as Decimal and shown with two decimals and group separators, so
    ''' "1234567.5" becomes "1,234,567.50" and "0" becomes "0.00".
    ''' </summary>
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        If (String.IsNullOrEmpty(DBDataNum) = True) Then
            Return ""
        Else
            ' Removing commas lets already formatted text parse again. Other non-numeric text
            ' makes CDec throw.
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Dim DecimalStr As Decimal = CDec(DBDataNum)

            Return DecimalStr.ToString("#,###,###,##0.00")

        End If
    End Function
    ''' <summary>
    ''' Empties the form when no recipient is selected. Disabling it first stops edits while it is
    ''' blank.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        ' Clearing the boxes can fire the change handlers, which set bChange. Resetting the flag
        ' last leaves the blank form marked unchanged.
        bChange = False
    End Sub

    Private Sub ResetPayerAndRecipientData()
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty

        txtTaxpayerNo.Text = String.Empty
        ' This box is also unchecked in ResetTaxData, so either reset alone clears it.
        chkIsSsnRecipient.CheckState = CheckState.Unchecked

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
        ' The Void box is disabled as well as unchecked further down.
        chkIsVoid.Enabled = False
        txtAccountNumber.Text = String.Empty
        chkHalfTime.CheckState = CheckState.Unchecked
        chkIsSsnRecipient.CheckState = CheckState.Unchecked
        chkBegininJanuary.CheckState = CheckState.Unchecked
        chkGraduate.CheckState = CheckState.Unchecked
        chkMethod.CheckState = CheckState.Unchecked
        chkIsVoid.CheckState = CheckState.Unchecked

        txtQualifiledReceived.Text = String.Empty
        txtAmountsBilled.Text = String.Empty
        txtAdjustmentsYear.Text = String.Empty
        txtScholarships.Text = String.Empty
        txtInsrefund.Text = String.Empty
        txtAdjustCsholarships.Text = String.Empty
        ' Clearing TransId separates the next entry from the transaction last loaded.
        _VM.TransId = String.Empty
    End Sub
    Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
        ' The path is built from the application directory, _VM.StrFolder and the instruction file
        ' name. Process.Start then opens the file with its associated application.
        Process.Start(My.Application.Info.DirectoryPath + "\" + _VM.StrFolder + "\" + _VM.F1098TInstruction)
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' These handlers have no Handles clause, so they only run on controls attached to them with
    ''' AddHandler. Each one marks the form dirty through bChange.
    ''' </summary>
    Private Sub TextBox_TextChanged(sender As System.Object, e As System.EventArgs)
        bChange = True

    End Sub

    Private Sub ComboBox_SelectedValueChanged(sender As Object, e As EventArgs)
        bChange = True
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs)
        bChange = True
    End Sub

    ''' <summary>
    ''' Runs when focus leaves an amount box and rewrites its text in normalised form.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As System.EventArgs)

        Dim amtbox As TextBox
        Dim amt As String
        amtbox = DirectCast(sender, TextBox)
        amt = amtbox.Text

        ' The limit of 16 characters applies only to typing after this first leave.
        amtbox.MaxLength = 16
        ' Removes group separators before the value is passed to FormatNumber.
        amt = Replace(amt, ",", String.Empty)

        ' The second argument to FormatNumber follows the Corrected checkbox, so the same text can
        ' be formatted differently on a corrected form.
        If chkIsCorrected.Checked Then
            amtbox.Text = ValidationList.FormatNumber(amt, True)
        Else
            amtbox.Text = ValidationList.FormatNumber(amt, False)

        End If

    End Sub


End Class
