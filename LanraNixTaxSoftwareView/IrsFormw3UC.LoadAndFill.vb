' Loads a filer's details and the summed W-2 totals from the data tables on _BaseIrsFormVM into
' this user control's text boxes and check boxes. FillData copies the first filer row into
' Vm.CurrRecipientVm.ParentFilerVm, creating any missing nested objects, then mirrors those values
' on screen and ticks the box that matches the stored payer and employer kinds. FillTaxData fills
' the totals from the first tax row and formats amounts through GetNumEmpty. The Load handler
' clears BChange before wiring handlers, and the change handlers set BChange again when the user
' edits a box.
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums

Partial Public Class IrsFormw3UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads only row 0 of DtFiler. With no rows, the screen is left unchanged, and only an empty
    ''' RecipientVM is created. The filerId argument is stored as the filer's Id without being
    ''' checked against the row.
    ''' </summary>
    Private Sub FillData(filerId As String)
        If Vm.CurrRecipientVm Is Nothing Then
            Vm.CurrRecipientVm = New RecipientVM
        End If

        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If Vm.CurrRecipientVm.ParentFilerVm Is Nothing Then
                Vm.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            Vm.CurrRecipientVm.ParentFilerVm.Id = filerId
            ' The tax id is stored in decrypted form, so both the view model and txtFilerEIN hold
            ' the readable value.
            Vm.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString())
            Vm.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()
            txtFilerEIN.Text = Vm.CurrRecipientVm.ParentFilerVm.TaxId
            txtFilerName.Text = Vm.CurrRecipientVm.ParentFilerVm.EntityName1 + " " _
                                                                                                    + Vm.CurrRecipientVm.ParentFilerVm.EntityName2

            If Vm.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                Vm.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            ' txtEmail is set again from CompContactEmail further down, so the contact email is
            ' the value that stays on screen.
            txtFaxNum.Text = _BaseIrsFormVM.DtFiler.Rows(0)("Fax").ToString()
            txtEmail.Text = _BaseIrsFormVM.DtFiler.Rows(0)("Email").ToString()

            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            ' With no state or province, the text is "City, " followed by the empty state, a space
            ' and then the country. For example, City "Paris" gives "Paris,  <country>, 75001",
            ' with two spaces. Otherwise every part is joined by ", ", for example "Austin, TX,
            ' <country>, 78701".
            If String.IsNullOrEmpty(Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _
                                                                                    Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + _
                                                                                    Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + _
                                                                                    Vm.GetCountry(Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + _
                                                                                    Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + Vm.GetCountry(Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + Vm.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            Vm.CurrRecipientVm.ParentFilerVm.ContactPerson = _BaseIrsFormVM.DtFiler.Rows(0)("CompContactName").ToString()
            txtContactPerson.Text = Vm.CurrRecipientVm.ParentFilerVm.ContactPerson

            Vm.CurrRecipientVm.ParentFilerVm.ContactEmail = _BaseIrsFormVM.DtFiler.Rows(0)("CompContactEmail").ToString()
            txtEmail.Text = Vm.CurrRecipientVm.ParentFilerVm.ContactEmail

            ' The same stored phone number is shown in both txtFilerPhone and txtPhoneNum.
            If Vm.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                Vm.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If

            Vm.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            txtFilerPhone.Text = Vm.CurrRecipientVm.ParentFilerVm.Phone.Number
            txtPhoneNum.Text = Vm.CurrRecipientVm.ParentFilerVm.Phone.Number

            Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            ' The stored text is compared with each enum's description, and the first match ticks
            ' one box. A value that matches none ticks nothing. Boxes that are already checked are
            ' never unchecked here.
            If Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.EMPLOYER_SUI) Then
                cbIs941.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.MILITARY) Then
                cbIsMilitary.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.AGRICULTURE) Then
                cbIs943.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.EMPLOYER_FUI) Then
                cbIs944.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.RAILROAD_RETIREMENT) Then
                cbIsCT1.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.HOUSEHOLDS) Then
                cbIsHshld.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.MEDICARE) Then
                cbIsMedicare.CheckState = CheckState.Checked
            End If


            Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
            ' Works like the payer block: one employer box is ticked by its description match, and
            ' none is ticked when nothing matches.
            If Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.NONE_APPLY) Then
                cbIsNoneApply.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.Is501C) Then
                cbIs501c.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.STATE_LOCAL_Non_501C) Then
                cbIsStateLocalNon501c.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.STATE_LOCAL_501C) Then
                cbIsStateLocal501c.CheckState = CheckState.Checked
            ElseIf Vm.CurrRecipientVm.ParentFilerVm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.FEDERAL_GOV) Then
                cbIsFederal.CheckState = CheckState.Checked
            End If

            ' Keeps the raw payer text from the row, not an enum value.
            _SelectedKindOfPayer = Vm.CurrRecipientVm.ParentFilerVm.KindOfPayer

        End If
    End Sub

    ''' <summary>
    ''' Colours are applied and BChange is reset before SetEventHandlers runs, so the control starts
    ''' in the unchanged state.
    ''' </summary>
    Private Sub IrsFormw3UC_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Style.ChangeFormColors(Me)
        Style.ChangeControlColors(Me)
        BChange = False
        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
        LoadCheckBoxes()

    End Sub

    ''' <summary>
    ''' Groups the payer-kind boxes and the employer-kind boxes into two lists, in the order they
    ''' are added. Each call adds them again, so this relies on Load running once.
    ''' </summary>
    Private Sub LoadCheckBoxes()
        _kindOfPayers.Add(cbIs941)
        _kindOfPayers.Add(cbIsMilitary)
        _kindOfPayers.Add(cbIs943)
        _kindOfPayers.Add(cbIs944)
        _kindOfPayers.Add(cbIsCT1)
        _kindOfPayers.Add(cbIsHshld)
        _kindOfPayers.Add(cbIsMedicare)

        _kindOfEmployers.Add(cbIsNoneApply)
        _kindOfEmployers.Add(cbIs501c)
        _kindOfEmployers.Add(cbIsStateLocal501c)
        _kindOfEmployers.Add(cbIsStateLocalNon501c)
        _kindOfEmployers.Add(cbIsFederal)
    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so the combo binds with the right
    ''' columns straight away. When the states table is empty, the combo is left unbound.
    ''' </summary>
    Private Sub LoadStates()
        If Vm.dtTaxStates.Rows.Count > 0 Then
            cbbState.DisplayMember = "StateCode"
            cbbState.ValueMember = "Id"
            cbbState.DataSource = Vm.dtTaxStates
        End If

    End Sub

    ''' <summary>
    ''' Reads only row 0 of DtTax, and an empty table changes nothing. Id1 is converted only when it
    ''' is non-empty, and it must hold an integer when present.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(_BaseIrsFormVM.DtTax.Rows(0)("Id1").ToString()) Then
                Vm.Id = Convert.ToInt32(_BaseIrsFormVM.DtTax.Rows(0)("Id1").ToString())
            End If

            txtControlNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("ControlNo").ToString()

            ' The DBNull test is needed because CBool on DBNull throws. A null value leaves the
            ' box in its current state.
            If _BaseIrsFormVM.DtTax.Rows(0)("IsSickPay") IsNot DBNull.Value Then
                cbIsThirdPartySickPay.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsSickPay")), CheckState.Checked, CheckState.Unchecked)
            End If

            ' The W-2 count, the sick-pay text, OtherEIN and OfficeOnly are shown as stored. Only
            ' the money columns go through GetNumEmpty.
            txtTotalNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("W2Num").ToString()
            txtWages.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumWages").ToString())
            txtFedIncomeTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumFedIncomeTWH").ToString())

            txtSSWages.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumSSWages").ToString())
            txtSSTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumSSTWH").ToString())

            txtMedicareWagesTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumMedicareWagesTips").ToString())
            txtMedicareTWH.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumMedicareTWH").ToString())

            txtSSTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumSSTips").ToString())
            txtAllocatedTips.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumAllocatedTips").ToString())
            txtDependentCareBenefits.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumDependentCareBenefits").ToString())
            txtNonqualifiedPlans.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumNonqualifiedPlans").ToString())
            txtThirdPartySickPay.Text = _BaseIrsFormVM.DtTax.Rows(0)("ThirdPartySickPay").ToString()
            txtIncomeBySickPay.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtThirdPartyIncomeTax").ToString())
            txtOtherEIN.Text = _BaseIrsFormVM.DtTax.Rows(0)("OtherEIN").ToString()
            txtOfficeOnly.Text = _BaseIrsFormVM.DtTax.Rows(0)("OfficeOnly").ToString()
            ' HasCode must hold an integer. A count of zero or less leaves txtDeferredCompensation
            ' untouched, and a positive count fills it from SumCodeAmt.
            If Convert.ToInt32(_BaseIrsFormVM.DtTax.Rows(0)("HasCode").ToString()) > 0 Then
                txtDeferredCompensation.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("SumCodeAmt").ToString())
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns "" for an empty string, which is also what a DBNull cell gives through ToString. Any
    ''' other input is parsed with CDec under the current culture, so text that is not a number
    ''' throws. The pattern puts in group separators, keeps at least one integer digit and rounds to
    ''' two decimals. For example, "1234567.5" becomes "1,234,567.50", "0" becomes "0.00" and "-42"
    ''' becomes "-42.00".
    ''' </summary>
    Public Function GetNumEmpty(ByVal dbDataNum As String) As String
        If String.IsNullOrEmpty(dbDataNum) Then
            Return ""
        End If

        Return CDec(dbDataNum).ToString("#,###,###,##0.00")
    End Function

    Private Sub lblInstruction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblInstruction.Click
        ' Builds the instruction file path from the application folder, Vm.StrFolder and
        ' Vm.Fw2Instruction, then opens it with Process.Start. The cursor is put back to the
        ' default afterwards.
        Process.Start(My.Application.Info.DirectoryPath + "\" + Vm.StrFolder + "\" + Vm.Fw2Instruction)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Any text edit marks the form as changed through BChange.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        BChange = True
    End Sub

    ''' <summary>
    ''' Any check box change also marks the form as changed.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        BChange = True
    End Sub

    ''' <summary>
    ''' sender must be a TextBox, or DirectCast throws. Setting MaxLength to 16 limits only later
    ''' typing; it does not cut the text already in the box. The current text is then reformatted by
    ''' ValidationList.FormatNumber when focus leaves.
    ''' </summary>
    Private Sub AmtBox_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim oBox As TextBox = DirectCast(sender, TextBox)
        Dim s As String = oBox.Text
        oBox.MaxLength = 16
        oBox.Text = ValidationList.FormatNumber(s, False)
    End Sub


    ''' <summary>
    ''' Clears only the filer's name, EIN, address and phone boxes. The view model, the check boxes,
    ''' fax, email and contact person keep their values.
    ''' </summary>
    Private Sub ResetPayerAndRecipientData()
        txtFilerEIN.Text = String.Empty
        txtFilerName.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
        txtFilerAddressCityStateZip.Text = String.Empty
        txtFilerPhone.Text = String.Empty
        txtFilerAddressLine1.Text = String.Empty
        txtFilerAddressLine2.Text = String.Empty
    End Sub

End Class
