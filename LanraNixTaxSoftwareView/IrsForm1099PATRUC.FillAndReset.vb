' Loads one payer/recipient record and its amounts into this user control, and clears it again.
' FillData copies the first row of the filer and tax tables into the recipient view model,
' decrypting tax IDs on the way, and shows the values in the text boxes. FillTaxData fills the
' amount boxes from the same tax row, formatting each amount with GetNumEmpty. The reset methods
' blank the display and clear bChange, while the change handlers set bChange. If both fill methods
' run, the one that runs last decides the account number.
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099PATRUC
	Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' Reads only row 0 of each table. An empty table skips its whole block, leaving the earlier
	''' text in those boxes. Missing nested view-model objects are created first, so the assignments
	''' below never hit Nothing.
	''' </summary>
	Private Sub FillData()
		If Me._VM.CurrRecipientVm Is Nothing Then
			Me._VM.CurrRecipientVm = New RecipientVM()
		End If
		If (_BaseIrsFormVM.DtFiler.Rows.Count > 0) Then
			If Me._VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
				Me._VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
			End If
			' The stored TaxId is encrypted, so it is decrypted before being kept in the view
			' model and shown.
			Me._VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()
			Me.txtTaxpayerNo.Text = Me._VM.CurrRecipientVm.ParentFilerVm.TaxId
			' The two name parts are always joined with a space, so an empty EntityName2 leaves a
			' trailing space in the box.
			Me.txtFilerName.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2
			If (Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing) Then
				Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
			End If
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
			Me.txtFilerAddressLine1.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
			Me.txtFilerAddressLine2.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
			Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
			' The two branches differ only in the text after the state. With City "Springfield",
			' no state and postal "12345", the result is "Springfield,  <country>, 12345", with
			' two spaces because the empty state sits between them. With state "IL" it becomes
			' "Springfield, IL, <country>, 12345".
			If String.IsNullOrEmpty(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then

				Me.txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
			Else
				Me.txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
			End If

			If (Me._VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing) Then
				Me._VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
			End If
			Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
			Me.txtFilerPhone.Text = Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number
			Me._VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
			Me._VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
			' CInt of the string throws if filerId is blank or not numeric, after the filer fields
			' above have already been filled.
			Me._VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
		End If
		If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
			' ParentCompany and EntityName2 both come from the EntityName2 column. The company box
			' shows ParentCompany.
			Me._VM.CurrRecipientVm.ParentCompany = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString()
			Me._VM.CurrRecipientVm.EntityName2 = _BaseIrsFormVM.DtTax.Rows(0)("EntityName2").ToString()
			Me.txtCompanyName.Text = Me._VM.CurrRecipientVm.ParentCompany
			' Like the filer's, the recipient TaxId is stored encrypted and is decrypted before
			' display.
			Me._VM.CurrRecipientVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtTax.Rows(0)("TaxId").ToString()))
			Me.txtFederalNum.Text = Me._VM.CurrRecipientVm.TaxId
			Me._VM.CurrRecipientVm.PersonNameFirst = _BaseIrsFormVM.DtTax.Rows(0)("PersNameFirst").ToString()
			Me.txtRecipientNameFirst.Text = Me._VM.CurrRecipientVm.PersonNameFirst.ToString()
			Me._VM.CurrRecipientVm.PersonNameMiddle = _BaseIrsFormVM.DtTax.Rows(0)("PersNameMiddle").ToString()
			Me.txtRecipientNameMiddleInitial.Text = Me._VM.CurrRecipientVm.PersonNameMiddle.ToString()
			Me._VM.CurrRecipientVm.PersonNameLast = _BaseIrsFormVM.DtTax.Rows(0)("PersNameLast").ToString()
			Me.txtRecipientNameLast.Text = Me._VM.CurrRecipientVm.PersonNameLast.ToString()
			Me._VM.CurrRecipientVm.PersonNameSuffix = _BaseIrsFormVM.DtTax.Rows(0)("PersNameSuffix").ToString()
			Me.txtRecipientNameSuffix.Text = Me._VM.CurrRecipientVm.PersonNameSuffix.ToString()
			If (Me._VM.CurrRecipientVm.EntityAddress Is Nothing) Then
				Me._VM.CurrRecipientVm.EntityAddress = New AddressInfo()
			End If
			Me._VM.CurrRecipientVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine1").ToString()
			Me.txtRecipientAddressLine1.Text = Me._VM.CurrRecipientVm.EntityAddress.AddressLine1.ToString()
			Me._VM.CurrRecipientVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtTax.Rows(0)("AddressStreetLine2").ToString()
			Me.txtRecipientAddressLine2.Text = Me._VM.CurrRecipientVm.EntityAddress.AddressLine2.ToString()
			Me._VM.CurrRecipientVm.EntityAddress.City = _BaseIrsFormVM.DtTax.Rows(0)("AddressCity").ToString()
			Me._VM.CurrRecipientVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressCountryCode").ToString()
			Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtTax.Rows(0)("AddressStateOrProvince").ToString()
			Me._VM.CurrRecipientVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtTax.Rows(0)("AddressPostalCode").ToString()
			' The same separator rule as the filer address applies here, using the recipient's
			' address parts.
			If String.IsNullOrEmpty(Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince) Then
				Me.txtRecipientAddressCityStateZip.Text = Me._VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + " " + Me._VM.GetCountry(Me._VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + Me._VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
			Else
				Me.txtRecipientAddressCityStateZip.Text = Me._VM.CurrRecipientVm.EntityAddress.City.ToString + ", " + Me._VM.CurrRecipientVm.EntityAddress.StateOrProvince.ToString + ", " + Me._VM.GetCountry(Me._VM.CurrRecipientVm.EntityAddress.CountryCode.ToString) + ", " + Me._VM.CurrRecipientVm.EntityAddress.PostalCode.ToString
			End If

			' FillTaxData sets RecipientId again from the same column, so both paths agree when
			' they read the same row.
			Me._VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
			Me._VM.CurrRecipientVm.Id = CInt(_BaseIrsFormVM.DtTax.Rows(0)("Id").ToString)
			Me._VM.CurrRecipientVm.Phone.Number = _BaseIrsFormVM.DtTax.Rows(0)("Phone").ToString()
			' This puts the ControlId column in the account number box. FillTaxData later
			' overwrites it with the AccountNumber column if it runs after this method.
			Me.txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlId").ToString()
		End If
	End Sub

	''' <summary>
	''' Returns an empty string for blank or whitespace-only input. Otherwise it strips commas,
	''' parses a Decimal and formats it with grouping and two decimals. For example, "1234567.5"
	''' becomes "1,234,567.50" and "0" becomes "0.00", because the last integer placeholder is 0.
	''' Text that is not numeric makes CDec throw, and a Nothing argument fails at Trim.
	''' </summary>
	Public Function GetNumEmpty(ByVal DBDataNum As String) As String
		If String.IsNullOrEmpty(DBDataNum.Trim()) Then
			Return ""
		Else
			DBDataNum = Replace(DBDataNum, ",", String.Empty)
			Return CDec(DBDataNum).ToString("#,###,###,##0.00")
		End If
	End Function


	''' <summary>
	''' The control is disabled and cleared before the dirty flag is reset. Any change flag raised
	''' while clearing is therefore discarded, and the empty form counts as unchanged.
	''' </summary>
	Public Sub ResetWithoutRecipient()
		Me.Enabled = False
		ResetPayerAndRecipientData()
		ResetTaxData()
		bChange = False
	End Sub

	''' <summary>
	''' Clears only the displayed payer and recipient text. The view model keeps its values, and the
	''' account number box is cleared in ResetTaxData instead.
	''' </summary>
	Private Sub ResetPayerAndRecipientData()
		Me.txtFilerName.Text = String.Empty
		Me.txtFilerAddressLine1.Text = String.Empty
		Me.txtFilerAddressLine2.Text = String.Empty
		Me.txtFilerAddressCityStateZip.Text = String.Empty
		Me.txtFilerPhone.Text = String.Empty
		Me.txtCompanyName.Text = String.Empty
		Me.txtTaxpayerNo.Text = String.Empty
		Me.txtRecipientNameFirst.Text = String.Empty
		Me.txtRecipientNameMiddleInitial.Text = String.Empty
		Me.txtRecipientNameLast.Text = String.Empty
		Me.txtRecipientNameSuffix.Text = String.Empty
		Me.txtFederalNum.Text = String.Empty
		Me.txtRecipientAddressLine1.Text = String.Empty
		Me.txtRecipientAddressLine2.Text = String.Empty
		Me.txtRecipientAddressCityStateZip.Text = String.Empty
	End Sub

	''' <summary>
	''' Clears the check boxes, amount boxes and TransId. The void box is disabled here and becomes
	''' usable again only when FillTaxData loads a row.
	''' </summary>
	Private Sub ResetTaxData()

		Me.chkIsCorrected.CheckState = CheckState.Unchecked
		Me.chkIsVoid.Enabled = False
		Me.chkIsVoid.CheckState = CheckState.Unchecked
		Me.txtAmtPatronage.Text = String.Empty
		Me.txtAmtNonPatronage.Text = String.Empty
		Me.txtAmtPerUnit.Text = String.Empty
		Me.txtAmtFederalTax.Text = String.Empty
		Me.txtAmtRedemption.Text = String.Empty
		Me.txtAmtDomestic.Text = String.Empty
		Me.txtAmtInvestment.Text = String.Empty
		Me.txtAmtWorkCredit.Text = String.Empty
		Me.txtAmtAdjustment.Text = String.Empty
		Me.txtAmtOtherCredits.Text = String.Empty
		Me.txtOtherCredits.Text = String.Empty
		Me.txtAccountNumber.Text = String.Empty
		Me.chkIsSecondTaxIdNotice.CheckState = CheckState.Unchecked
		Me._VM.TransId = String.Empty
	End Sub

	''' <summary>
	''' Opens the instruction file through the shell. The path is built from the application folder,
	''' the view model's folder name and the file name.
	''' </summary>
	Private Sub lbInstruction_Click(sender As Object, e As EventArgs) Handles lblInstruction.Click
		Process.Start(My.Application.Info.DirectoryPath & "\" & Me._VM.StrFolder & "\" & Me._VM.F1099PATRInstruction)
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	''' <summary>
	''' This handler and the two below only mark the form dirty. They have no Handles clause, so
	''' they take effect only where they are attached to controls.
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
	''' Reformats an amount box when focus leaves it. Commas are removed first so the old grouping
	''' does not disturb the parse.
	''' </summary>
	Private Sub AmtBox_Leave(sender As System.Object, e As System.EventArgs)
		Dim sInput As String
		Dim txtBox As TextBox

		txtBox = CType(sender, TextBox)

		sInput = txtBox.Text

		' MaxLength is set again on every leave. It limits later typing but does not cut text that
		' is already in the box.
		txtBox.MaxLength = 16

		sInput = Replace(sInput, ",", String.Empty)
		' The corrected state is read at the moment of leaving. Toggling the corrected box
		' afterwards does not reformat amounts that were already entered.
		If chkIsCorrected.Checked = True Then
			txtBox.Text = ValidationList.FormatNumber(sInput, True)
		Else
			txtBox.Text = ValidationList.FormatNumber(sInput, False)
		End If

	End Sub

	''' <summary>
	''' Loads only row 0 of the tax table and does nothing when the table is empty. CBool on the
	''' IsCorrected, IsVoid and IsSecondTaxIdNoticed columns throws if any of them holds DBNull.
	''' </summary>
	Private Sub FillTaxData()
		If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
			Me.chkIsVoid.Enabled = True
			Me.chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), CheckState.Checked, CheckState.Unchecked)
			Me._VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0)("RecipientId").ToString)
			' TransId comes from the ClientId column, and ResetTaxData clears it again.
			Me._VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString()
			' Each amount passes through GetNumEmpty, so an empty column shows a blank box rather
			' than "0.00".
			Me.txtAmtPatronage.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtPatronage").ToString())
			Me.txtAmtNonPatronage.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtNonPatronage").ToString())
			Me.txtAmtPerUnit.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtPerUnit").ToString())
			Me.txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString())
			Me.txtAmtRedemption.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtRedemption").ToString())
			Me.txtAmtDomestic.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtDomestic").ToString())
			Me.txtAmtInvestment.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtInvestment").ToString())
			Me.txtAmtWorkCredit.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtWorkCredit").ToString())
			Me.txtAmtAdjustment.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtAdjustment").ToString())
			Me.txtAmtOtherCredits.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtOtherCredits").ToString())

			Me.txtOtherCredits.Text = StringUtil.GetLeft(_BaseIrsFormVM.DtTax.Rows(0)("OtherCredits").ToString().Trim(), 15)
			Me.chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsVoid")), CheckState.Checked, CheckState.Unchecked)
			' Overwrites the ControlId value that FillData placed in this box.
			Me.txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("AccountNumber").ToString()
			Me.chkIsSecondTaxIdNotice.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSecondTaxIdNoticed")), CheckState.Checked, CheckState.Unchecked)
		End If
	End Sub

End Class
