' Lets the user edit a W-3 summary form, copies it into the view model Vm, validates and saves it,
' and clears it again. Save runs in this order: it warns if sick-pay amounts will be dropped,
' calls CopyViewToVm, validates with W3Validator, and only then calls Vm.UpdateTaxData. Mouse and
' click handlers allow edits only while the parent DataList's cbGetEfile reads "Paper". The
' members share Vm, BChange, _changeCode and the _kindOfPayers and _kindOfEmployers checkbox
' collections.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.ViewModel.Validation.FormValidation
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

Partial Public Class IrsFormw3UC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Wires every handler by hand. Running this twice would attach each handler twice, because
    ''' AddHandler does not skip duplicates.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler cbIs941.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsMilitary.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIs943.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIs944.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsCT1.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsHshld.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsMedicare.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler cbIsNoneApply.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIs501c.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsStateLocalNon501c.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsStateLocal501c.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cbIsFederal.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler cbIsThirdPartySickPay.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler txtControlNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtContactPerson.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPhoneNum.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFaxNum.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtEmail.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtOfficeOnly.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtThirdPartySickPay.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtIncomeBySickPay.TextChanged, AddressOf TextBox_TextChanged

        ' MouseUp fires only for mouse clicks. Code that sets CheckState, such as the Reset
        ' methods, therefore never reaches the payer and employer click handlers.
        AddHandler cbIs941.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIsMilitary.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIs943.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIs944.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIsCT1.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIsHshld.MouseUp, AddressOf cbKindOfPayers_MouseUp
        AddHandler cbIsMedicare.MouseUp, AddressOf cbKindOfPayers_MouseUp

        AddHandler cbIsNoneApply.MouseUp, AddressOf cbKindOfEmployers_MouseUp
        AddHandler cbIs501c.MouseUp, AddressOf cbKindOfEmployers_MouseUp
        AddHandler cbIsStateLocalNon501c.MouseUp, AddressOf cbKindOfEmployers_MouseUp
        AddHandler cbIsStateLocal501c.MouseUp, AddressOf cbKindOfEmployers_MouseUp
        AddHandler cbIsFederal.MouseUp, AddressOf cbKindOfEmployers_MouseUp

        AddHandler txtIncomeBySickPay.Leave, AddressOf AmtBox_Leave
        ' The sick-pay toggle is hooked to MouseUp, so unchecking the box in code (as ResetTaxData
        ' does) does not change the ReadOnly or Enabled state of boxes 13 and 14.
        AddHandler cbIsThirdPartySickPay.MouseUp, AddressOf cbIsThirdPartySickPay_CheckedChanged
        AddHandler txtContactPerson.Click, AddressOf ReadOnly_Click
        AddHandler txtPhoneNum.Click, AddressOf ReadOnly_Click
        AddHandler txtOfficeOnly.Click, AddressOf ReadOnly_Click
        AddHandler txtFaxNum.Click, AddressOf ReadOnly_Click
        AddHandler txtEmail.Click, AddressOf ReadOnly_Click
        AddHandler txtOtherEIN.Click, AddressOf ReadOnly_Click
        AddHandler txtEstablishmentNumber.Click, AddressOf ReadOnly_Click
        AddHandler txtControlNumber.Click, AddressOf ReadOnly_Click
        AddHandler txtStateWages.Click, AddressOf ReadOnly_Click
        AddHandler txtThirdPartySickPay.Click, AddressOf ReadOnly_Click
        AddHandler txtIncomeBySickPay.Click, AddressOf ReadOnly_Click
    End Sub

    ''' <summary>
    ''' Disables the control, then clears the payer/recipient data before the tax data. BChange is
    ''' cleared last, so it ends False whatever the resets did to it.
    ''' </summary>
    Public Sub ResetWithoutRecipient()
        Me.Enabled = False
        Call ResetPayerAndRecipientData()
        Call ResetTaxData()
        BChange = False
    End Sub

    ''' <summary>
    ''' Returns Nothing if the user cancels the warning, the validator's errors if there are any,
    ''' and otherwise the dictionary from Vm.UpdateTaxData. Callers must tell Nothing apart from an
    ''' empty result.
    ''' </summary>
    Public Function Save() As Dictionary(Of String, String)
        ' Boxes 13 and 14 hold text but the sick-pay box is unchecked. CopyViewToVm will blank
        ' those values, so the user must accept their loss.
        If cbIsThirdPartySickPay.CheckState = Windows.Forms.CheckState.Unchecked AndAlso _
         (Not String.IsNullOrEmpty(txtThirdPartySickPay.Text) Or Not String.IsNullOrEmpty(txtIncomeBySickPay.Text)) Then
            If MsgBox("Third Party Sick Pay is not checked , so we will not save your value in box 13 and box14.", MsgBoxStyle.OkCancel, "Warning") <> MsgBoxResult.Ok Then
                Return Nothing
            End If
        End If

        ' Copies first so that the validator sees the values currently on screen rather than stale
        ' Vm data.
        CopyViewToVm()
        Dim validator As New W3Validator
        Dim errors = validator.Valid(Vm)
        If errors.Count > 0 Then
            Return errors
        Else
            If errors.Count = 0 Then
                ' BChange is cleared once UpdateTaxData returns, whatever its dictionary contains.
                errors = Vm.UpdateTaxData()
                BChange = False
            End If
        End If
        Return errors
    End Function

    ''' <summary>
    ''' Each checkbox group becomes one enum description in Vm. Within a group, the first checked
    ''' box in the order below wins.
    ''' </summary>
    Private Sub CopyViewToVm()
        Vm.ControlNo = Me.txtControlNumber.Text
        Vm.IsThirdPartySickPay = cbIsThirdPartySickPay.CheckState

        ' CheckState is used as a Boolean: Unchecked (0) is False, and Checked or Indeterminate is
        ' True. For example, if cbIs941 and cbIsMilitary are both checked, KindOfPayer becomes the
        ' Kind941 description.
        If cbIs941.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.Kind941)
        ElseIf cbIsMilitary.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.KindMilitary)
        ElseIf cbIs943.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.Kind943)
        ElseIf cbIs944.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.Kind944)
        ElseIf cbIsCT1.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.CT1)
        ElseIf cbIsHshld.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.HSHLD)
        ElseIf cbIsMedicare.CheckState Then
            Vm.KindOfPayer = EnumUtil.GetEnumDescription(KindOfPayerEnum.MEDICARE)

        Else
            ' When no payer kind is checked, KindOfPayer is cleared only if sick pay is checked.
            ' Otherwise Vm keeps whatever value it already had.
            If Vm.IsThirdPartySickPay Then
                Vm.KindOfPayer = String.Empty
            End If
        End If

        ' There is no Else branch, so KindOfEmployer keeps its earlier value when no employer box
        ' is checked.
        If cbIsNoneApply.CheckState Then
            Vm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.NotApplicable)
        ElseIf cbIs501c.CheckState Then
            Vm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.NonGovernment501)
        ElseIf cbIsStateLocalNon501c.CheckState Then
            Vm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.NonGovernmentNon501)
        ElseIf cbIsStateLocal501c.CheckState Then
            Vm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.Government501)
        ElseIf cbIsFederal.CheckState Then
            Vm.KindOfEmployer = EnumUtil.GetEnumDescription(KindOfEmployerEnum.Federal)
        End If

        Vm.Establishment = Me.txtEstablishmentNumber.Text
        ' The sick-pay amounts reach Vm only while the checkbox is set. This matches the warning
        ' shown in Save.
        If cbIsThirdPartySickPay.CheckState Then
            Vm.ThirdPartySickPay = txtThirdPartySickPay.Text
            Vm.IncomeBySickPay = txtIncomeBySickPay.Text
        Else
            Vm.ThirdPartySickPay = String.Empty
            Vm.IncomeBySickPay = String.Empty
        End If
        Vm.OtherEIN = Me.txtOtherEIN.Text
        Vm.ContactPerson = Me.txtContactPerson.Text
        Vm.PhoneNum = Me.txtPhoneNum.Text
        Vm.FaxNum = Me.txtFaxNum.Text
        Vm.Email = txtEmail.Text
        Vm.OfficeOnly = txtOfficeOnly.Text
        Vm.Wages = txtWages.Text
        Vm.FedIncomeTWH = txtFedIncomeTWH.Text
        Vm.SSWages = txtSSWages.Text
        Vm.SSTWH = txtSSTWH.Text
        Vm.MedicareWagesTips = txtMedicareWagesTips.Text
        Vm.MedicareTWH = txtMedicareTWH.Text
        Vm.SSTips = txtSSTips.Text
        Vm.AllocatedTips = txtAllocatedTips.Text
        Vm.DependentCareBenefits = txtDependentCareBenefits.Text
        Vm.NonqualifiedPlans = txtNonqualifiedPlans.Text

        ' StateCode is overwritten later by cbbState.Text, so the combo's text is the value Vm
        ' ends up with.
        Vm.StateCode = cbbState.SelectedText
        Vm.StateWages = txtStateWages.Text
        Vm.StateIncome = txtStateIncome.Text
        Vm.LocalWages = txtLocalWages.Text
        Vm.LocalIncome = txtLocalIncome.Text
        Vm.StateCode = cbbState.Text
        Vm.TotalW2 = Me.txtTotalNumber.Text
    End Sub

    Private Sub ResetTaxData()
        ' Replaces Vm with a fresh instance built from _currentRecipientVm before any field is
        ' cleared, so no earlier form values survive in the model.
        Vm = New IrsFormW3VM(_currentRecipientVm)
        Me.txtControlNumber.Text = String.Empty
        'Kind of payer reset
        ResetKindOfPayer(Nothing)
        'Kind of Employers
        ResetKindOfEmployers(Nothing)
        Me.cbIsThirdPartySickPay.CheckState = Windows.Forms.CheckState.Unchecked
        Me.txtControlNumber.Text = String.Empty
        Me.txtWages.Text = String.Empty
        Me.txtFedIncomeTWH.Text = String.Empty
        Me.txtSSWages.Text = String.Empty
        Me.txtSSTWH.Text = String.Empty
        Me.txtMedicareWagesTips.Text = String.Empty
        Me.txtMedicareTWH.Text = String.Empty
        Me.txtSSTips.Text = String.Empty
        Me.txtAllocatedTips.Text = String.Empty
        Me.txtDependentCareBenefits.Text = String.Empty
        Me.txtNonqualifiedPlans.Text = String.Empty
        Me.txtDeferredCompensation.Text = String.Empty
        Me.txtThirdPartySickPay.Text = String.Empty
        Me.txtIncomeBySickPay.Text = String.Empty
        Me.txtOtherEIN.Text = String.Empty

        txtStateId.Text = String.Empty
        txtStateWages.Text = String.Empty
        txtStateIncome.Text = String.Empty
        txtLocalWages.Text = String.Empty
        txtLocalIncome.Text = String.Empty
        txtContactPerson.Text = String.Empty
        txtPhoneNum.Text = String.Empty
        txtFaxNum.Text = String.Empty
        txtEmail.Text = String.Empty
        txtOfficeOnly.Text = String.Empty
        txtTotalNumber.Text = String.Empty
        cbbState.Text = String.Empty
    End Sub

    ''' <summary>
    ''' With Nothing, unchecks every payer box. With a box, unchecks only the boxes whose Text
    ''' equals that box's Text, so matching is by caption, not by reference.
    ''' </summary>
    Public Sub ResetKindOfPayer(Optional ByVal checkedCb As CheckBox = Nothing)
        For Each cb As CheckBox In _kindOfPayers
            If checkedCb Is Nothing OrElse cb.Text = checkedCb.Text Then
                cb.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Public Sub ResetKindOfEmployers(Optional ByVal checkedCb As CheckBox = Nothing)
        For Each cb As CheckBox In _kindOfEmployers
            If checkedCb Is Nothing OrElse cb.Text = checkedCb.Text Then
                cb.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub


    Private Sub cbKindOfPayers_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The CheckBox has already toggled itself by MouseUp. When the method is not "Paper", the
        ' late-bound sender.checked flip undoes that toggle before the warning appears.
        If TryCast(ParentForm, DataList).cbGetEfile.Text <> "Paper" Then
            sender.checked = Not sender.checked
            MsgBox("The 'Paper' filing method must be selected in order to edit this field.", MsgBoxStyle.OkOnly)
            Exit Sub
        Else
            Dim objCb As New CheckBox
            objCb = sender
            ' Unchecks boxes sharing the clicked caption, then checks the clicked box. A click
            ' therefore always leaves the box Checked, even a click on a box that was already
            ' checked, which had toggled to Unchecked.
            ResetKindOfPayer(objCb)
            objCb.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub cbKindOfEmployers_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TryCast(ParentForm, DataList).cbGetEfile.Text <> "Paper" Then
            sender.checked = Not sender.checked
            MsgBox("The 'Paper' filing method must be selected in order to edit this field.", MsgBoxStyle.OkOnly)
            Exit Sub
        Else
            Dim objCb As New CheckBox
            objCb = sender
            ResetKindOfEmployers(objCb)
            objCb.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Runs on MouseUp. Boxes 13 and 14 are enabled and editable only while the sick-pay box is
    ''' both enabled and checked.
    ''' </summary>
    Private Sub cbIsThirdPartySickPay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TryCast(ParentForm, DataList).cbGetEfile.Text <> "Paper" Then
            sender.checked = Not sender.checked
            MsgBox("The 'Paper' filing method must be selected in order to edit this field.", MsgBoxStyle.OkOnly)
            Exit Sub
        Else
            If cbIsThirdPartySickPay.Enabled Then
                If cbIsThirdPartySickPay.CheckState Then
                    txtThirdPartySickPay.ReadOnly = False
                    txtIncomeBySickPay.ReadOnly = False
                    txtThirdPartySickPay.Enabled = True
                    txtIncomeBySickPay.Enabled = True
                Else
                    txtThirdPartySickPay.ReadOnly = True
                    txtIncomeBySickPay.ReadOnly = True
                    txtThirdPartySickPay.Enabled = False
                    txtIncomeBySickPay.Enabled = False
                End If
            Else
                ' When the checkbox itself is disabled, the two boxes become read-only but their
                ' Enabled state is left as it was.
                txtThirdPartySickPay.ReadOnly = True
                txtIncomeBySickPay.ReadOnly = True
            End If
        End If
    End Sub

    Private Sub txtOtherEIN_Leave(sender As Object, e As EventArgs) Handles txtOtherEIN.Leave
        ' Reformats whatever was typed into a standard tax-ID layout when focus leaves the box.
        txtOtherEIN.Text = StringUtil.GetFormattedTaxId(txtOtherEIN.Text, False)
    End Sub

    Private Sub cbbState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbState.SelectedIndexChanged
        ' Scans the tax-state table for the row whose Id equals the selected value, using
        ' late-bound comparisons.
        For Each row As DataRow In Vm.dtTaxStates.Rows
            If row.Item("Id") = cbbState.SelectedValue Then
                txtStateId.Text = row.Item("StateId").ToString
                ' A selected value of 0 retrieves data with empty state code and ID. Any other
                ' value passes the state's text and its StateId.
                If cbbState.SelectedValue = 0 Then
                    Vm.RetrieveTaxData(_filer, _NotEfileFiling, "", "")
                Else
                    Vm.RetrieveTaxData(_filer, _NotEfileFiling, cbbState.Text, txtStateId.Text)
                End If

                FillTaxData()

                ' The totals are written after FillTaxData, so these row values are what the state
                ' and local boxes end up showing.
                txtStateIncome.Text = GetNumEmpty(row.Item("StateIncomeTotal").ToString)
                txtStateWages.Text = GetNumEmpty(row.Item("StateWagesTotal").ToString)
                txtLocalWages.Text = GetNumEmpty(row.Item("LocalWagesTotal").ToString)
                txtLocalIncome.Text = GetNumEmpty(row.Item("LocalincomeTotal").ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only digits and Backspace get through. The punctuation "(", ")", a space and "-" is added by
    ''' the TextChanged handler.
    ''' </summary>
    Private Sub txtPhone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPhoneNum.KeyPress, txtFaxNum.KeyPress

        ' Swallows any character that is neither a digit nor Backspace.
        If Char.IsNumber(e.KeyChar) = False AndAlso e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPhone_TextChanged(sender As Object, e As EventArgs) Handles txtPhoneNum.TextChanged, txtFaxNum.TextChanged
        ' The last key comes from KeyDown, which fires before TextChanged. Skipping after
        ' Backspace lets the user delete punctuation without it being added back at once.
        If _changeCode = Keys.Back Or String.IsNullOrEmpty(sender.text) Then
            Exit Sub
        End If
        ' This builds "(555) 123-" in steps. Typing "5" gives "(5". At "(555)" (length 4) the code
        ' appends ") ". At length 9 ("(555) 123") it appends "-". Each rewrite raises TextChanged
        ' again, but the new lengths (2, 6, 10) match no rule.
        If sender.text.Length = 1 And sender.text.StartsWith("(") = False Then
            sender.text = "(" & sender.Text
            sender.SelectionStart = Len(sender.Text)
        End If
        ' The difference in lengths is zero only when ") " is not yet in the text. This keeps ") "
        ' from being appended twice.
        If sender.text.Length = 4 And Len(sender.text) - Len(Replace(sender.text, ") ", "")) = 0 Then
            sender.text = sender.text & ") "
            sender.SelectionStart = Len(sender.Text)
        End If
        If sender.text.Length = 9 And Len(sender.text) - Len(Replace(sender.text, "-", "")) = 0 Then
            sender.text = sender.text & "-"
            sender.SelectionStart = Len(sender.Text)
        End If
    End Sub
    Private Sub txtPhone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPhoneNum.KeyDown, txtFaxNum.KeyDown
        ' Stores the key so that txtPhone_TextChanged can tell a deletion from typing.
        _changeCode = e.KeyCode
    End Sub

    Private Sub ReadOnly_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only shows the warning. Whether the field can actually be edited depends on its ReadOnly
        ' and Enabled state, which is set elsewhere.
        If TryCast(ParentForm, DataList).cbGetEfile.Text <> "Paper" Then
            MsgBox("The 'Paper' filing method must be selected in order to edit this field.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
    End Sub
End Class
