' Loads the payer (filer) and the recipient from row 0 of two tables on the shared base form view
' model into the view model's current recipient, and mirrors those values into the form's text
' boxes. FillData creates any missing nested view-model objects before writing to them, and
' decrypts tax IDs on the way. ResetWithoutRecipient disables the control, blanks the payer,
' recipient and tax fields, and then clears the bChange flag. The text, combo and check handlers
' set bChange when they run, so it records whether the user edited the form. AmtBox_Leave strips
' commas and reformats amounts through ValidationList, and the corrected checkbox chooses the
' format mode.
Imports LanraNix.TaxSoftware.Enums.IrsFilerRecipient
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Partial Public Class IrsForm1098UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Shows the filer's decrypted tax ID. FillData fills it and ResetPayerAndRecipientData blanks
    ''' it.
    ''' </summary>
    Public WithEvents txtFederalNum As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Only row 0 of DtFiler and DtTax is read. When a table has no rows, its whole section is
    ''' skipped, so values already in the view model and the text boxes stay as they were.
    ''' </summary>
    Private Sub FillData()
        ' Creates the recipient first, because every write below goes through CurrRecipientVm and
        ' its nested objects.
        If Me._VM.CurrRecipientVm Is Nothing Then
            Me._VM.CurrRecipientVm = New RecipientVM()
        End If


        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If Me._VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If

            ' The stored TaxId is encrypted. It is decrypted here, so the view model and the text
            ' box both hold the readable value.
            Me._VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString)


            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString

            txtFederalNum.Text = Me._VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with one space, so an empty EntityName2 leaves a
            ' trailing space in the box.
            txtFilerName.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()


            ' With no state, a space replaces the comma before the country. If City is "Paris",
            ' the state is empty, GetCountry returns "C" and the postal code is "75001", the box
            ' shows "Paris,  C, 75001". With state "OH" it shows "Paris, OH, C, 75001" instead.
            If String.IsNullOrEmpty(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                    " " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                    ", " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If Me._VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If
            Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString
            txtFilerPhone.Text = Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            ' KindOfPayer, KindOfEmployer and Id are kept only in the view model; no text box here
            ' shows them.
            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString


            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString
        End If

        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            ' The same EntityName2 column feeds both ParentCompany and the recipient's own
            ' EntityName2, and txtCompanyName shows it.
            Me._VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString
            Me._VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0).Item("EntityName2").ToString
            txtCompanyName.Text = Me._VM.CurrRecipientVm.ParentCompany
            Me._VM.CurrRecipientVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0).Item("TaxId").ToString)
            txtTaxpayerNo.Text = Me._VM.CurrRecipientVm.TaxId
            Me._VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameFirst").ToString
            txtRecipientNameFirst.Text = Me._VM.CurrRecipientVm.PersonNameFirst.ToString()
            Me._VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameMiddle").ToString
            txtRecipientNameMiddleInitial.Text = Me._VM.CurrRecipientVm.PersonNameMiddle.ToString
            Me._VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameLast").ToString
            txtRecipientNameLast.Text = Me._VM.CurrRecipientVm.PersonNameLast.ToString()
            Me._VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0).Item("PersNameSuffix").ToString
            txtRecipientNameSuffix.Text = Me._VM.CurrRecipientVm.PersonNameSuffix.ToString

            If Me._VM.CurrRecipientVm.EntityAddress Is Nothing Then
                Me._VM.CurrRecipientVm.EntityAddress = New AddressInfo()
            End If
            Me._VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine1").ToString
            txtRecipientAddressLine1.Text = Me._VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString
            Me._VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStreetLine2").ToString
            txtRecipientAddressLine2.Text = Me._VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString
            Me._VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCountryCode").ToString
            Me._VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressCity").ToString
            Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressStateOrProvince").ToString
            Me._VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0).Item("AddressPostalCode").ToString

            ' The city, state and zip line is built the same way as the filer's: the comma before
            ' the country becomes a space when the state is empty.
            If String.IsNullOrEmpty(Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
                txtRecipientAddressCityStateZip.Text = Me._VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() &
                    " " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) & ", " & Me._VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            Else
                txtRecipientAddressCityStateZip.Text = Me._VM.CurrRecipientVm.EntityAddress.City.ToString() & ", " & Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString() &
                    ", " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.EntityAddress.CountryCode.ToString()) & ", " & Me._VM.CurrRecipientVm.EntityAddress.PostalCode.ToString()
            End If

            ' RecipientId on the form's view model and Id on the current recipient come from
            ' different columns of the same row.
            Me._VM.RecipientId = _BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString
            Me._VM.CurrRecipientVm.Id = _BaseIrsFormVM.DtTax.Rows(0).Item("Id").ToString

            Me._VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0).Item("Phone").ToString

            ' The account number box is filled straight from ControlId and is not stored in the
            ' view model.
            txtAccontNum.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("ControlId").ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or an empty string. Otherwise it removes commas, parses the result
    ''' with Convert.ToDecimal and formats it with thousands separators and exactly two decimals, so
    ''' "1,234.5" becomes "1234.5" and then "1,234.50", and "0" becomes "0.00". Text that does not
    ''' parse as a number makes Convert.ToDecimal throw.
    ''' </summary>
    Public Function GetNumEmpty(ByVal DBDataNum As String) As String
        If String.IsNullOrEmpty(DBDataNum) Then
            Return ""
        End If
        If String.IsNullOrEmpty(DBDataNum) = False Then
            DBDataNum = Replace(DBDataNum, ",", String.Empty)
            Return Convert.ToDecimal(DBDataNum).ToString("#,###,###,##0.00")
        End If
    End Function
    ''' <summary>
    ''' Disabling the control stops editing until a recipient is loaded again. bChange is cleared
    ''' after both resets, so any change events raised while the boxes are cleared do not leave the
    ''' form marked as edited.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        ResetPayerAndRecipientData()
        ResetTaxData()
        bChange = False
    End Sub

    ''' <summary>
    ''' Blanks only the display boxes. The view model's recipient and filer objects keep their
    ''' values.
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
    ''' Clears the form-specific tax fields. chkIsVoid is disabled as well as unchecked, and the
    ''' view model's TransId is emptied, so the form no longer refers to the earlier transaction.
    ''' </summary>
    Private Sub ResetTaxData()
        chkIsCorrected.CheckState = CheckState.Unchecked
        chkIsVoid.Enabled = False
        chkIsVoid.CheckState = CheckState.Unchecked

        txtAccontNum.Text = String.Empty
        chkHasSameAddress.CheckState = CheckState.Unchecked

        txtMortage.Text = String.Empty
        txtOutStandingMor.Text = String.Empty
        dtpOrigination.Text = String.Empty
        txtRefundOverpaid.Text = String.Empty
        txtMortgageIns.Text = String.Empty

        txtPointPaid.Text = String.Empty
        txtPropertyAddress1.Text = String.Empty
        txtPropertyAddress2.Text = String.Empty
        txtPropertyAddress3.Text = String.Empty
        txtPropetyDescription1.Text = String.Empty
        txtPropetyDescription2.Text = String.Empty
        txtPropetyDescription3.Text = String.Empty
        txtPropetyDescription4.Text = String.Empty
        txtMortgagedNum.Text = String.Empty
        txtOther1.Text = String.Empty
        txtOther2.Text = String.Empty
        _VM.TransId = String.Empty
    End Sub

    ''' <summary>
    ''' Builds the instruction file path from the application folder, the view model's StrFolder and
    ''' F1098Instruction, then lets Process.Start open it with the shell's associated program. If
    ''' the file is missing, Process.Start throws.
    ''' </summary>
    Private Sub lbInstruction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInstruction.Click
        Process.Start(My.Application.Info.DirectoryPath & "\" & Me._VM.StrFolder & "\" & Me._VM.F1098Instruction)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Marks the form as edited. ResetWithoutRecipient clears this flag again.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bChange = True


    End Sub

    ''' <summary>
    ''' Sets the same bChange flag when a combo box selection changes.
    ''' </summary>
    Private Sub ComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bChange = True


    End Sub

    ''' <summary>
    ''' Sets the same bChange flag when a checkbox changes.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        bChange = True


    End Sub

    ''' <summary>
    ''' Runs when focus leaves an amount box. Commas are stripped before formatting, so a value
    ''' typed with separators is read as a plain number.
    ''' </summary>
    Private Sub AmtBox_Leave(sender As Object, e As EventArgs)
        Dim txt As TextBox = CType(sender, TextBox)
        Dim amt As String = txt.Text

        ' MaxLength limits only what the user types afterwards and does not shorten text already
        ' in the box.
        txt.MaxLength = 16
        Dim dtTime As Date = New Date()
        dtTime.ToShortDateString()
        amt = Replace(amt, ",", String.Empty)
        ' The corrected checkbox picks the boolean mode passed to ValidationList.FormatNumber, so
        ' the same amount can be formatted differently on a corrected form.
        If chkIsCorrected.Checked Then
            txt.Text = ValidationList.FormatNumber(amt, True)
        Else
            txt.Text = ValidationList.FormatNumber(amt, False)
        End If
    End Sub


End Class
