' Fills the 1099-INT entry control from the first row of the view model's tax table, wires the
' shared change and leave handlers, and filters keystrokes in its amount, CUSIP and country boxes.
' Clicks on recipient or payer fields open a Filer dialog for that entity, then reload payer and
' recipient data and refill the form through FillData. Recipient clicks first record the current
' row of the parent DataList's grid, so the ready-for-filing row can be reselected after
' CollectingRecipients runs. SetNewViewModelByBtn reloads only the payer, clears the recipient and
' tax fields, and sets Enabled back to True after Recipient_Click has turned it off.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099intUC
    Inherits UserControl

    ''' <summary>
    ''' Row index in the parent's ready-for-filing grid, captured in Recipient_Click before the edit
    ''' dialog opens and used afterward to reselect that row; it is 0 when the grid had no current
    ''' cell.
    ''' </summary>
    Private ReadyFillNum As Integer
    ''' <summary>
    ''' Row index in the not-ready grid, captured the same way when the form has no TransId.
    ''' </summary>
    Private FillNum As Integer

    Private Sub FillTaxData()


        ' With no rows, nothing here is touched, so the controls keep what they held and chkIsVoid
        ' keeps its Enabled state.
        If (_BaseIrsFormVM.DtTax.Rows.Count > 0) Then

            chkIsVoid.Enabled = True
            ' CBool turns the stored flag into a check state; a value CBool cannot convert, such
            ' as DBNull, raises an exception rather than leaving the box unchecked.
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsCorrected")), CheckState.Checked, CheckState.Unchecked)

            _VM.RecipientId = _BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString()
            ' TransId is taken from ClientId, and Recipient_Click uses whether it is empty to
            ' choose between the ready and not-ready grids.
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0).Item("ClientId").ToString()
            chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsVoid")), CheckState.Checked, CheckState.Unchecked)
            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AccountNumber").ToString()
            txtPayerRTN.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("PayerRTN").ToString()

            ' Amount columns pass through GetNumEmpty, while text columns such as the country and
            ' CUSIP are only trimmed.
            txtInterestIncome.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("InterestIncome").ToString())
            txtEarlyWithdrawal.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("EarlyWithdrawal").ToString())
            txtUSSavingsAndTreas.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("USSavingsAndTreas").ToString())
            txtFederalIncome.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("FederalIncome").ToString())
            txtInvestment.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("Investment").ToString())
            txtForeignTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("ForeignTax").ToString())
            txtForeignOrUSpossession.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("ForeignOrUSpossession").ToString().Trim()

            txtTaxExempt.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("TaxExempt").ToString())
            txtSpecifiedPrivate.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("SpecifiedPrivate").ToString())
            txtMarketDiscount.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("MarketDiscount").ToString())
            txtBondPremium.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("BondPremium").ToString())
            txtBondPremiumOnTreasury.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("BondPremiumOnTreasury").ToString())
            txtBondPremiumOnTaxExempt.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("BondPremiumOnTaxExempt").ToString())

            txtTaxExemptAndCUSIPNo.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("TaxExemptAndCUSIPNo").ToString().Trim()

            ' State codes are upper-cased as they are loaded, matching what StateBox_Leave does
            ' when the user leaves these boxes.
            txtState1.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0).Item("State1").ToString().ToUpper())
            txtState2.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0).Item("State2").ToString().ToUpper())
            txtStateIDNo1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("StateIDNo1").ToString().Trim()
            txtStateIDNo2.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("StateIDNo2").ToString().Trim()
            txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("StateTaxWithheld1").ToString())
            txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("StateTaxWithheld2").ToString())
            chkIsFatcaFilingRequirement.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsFATCA")), CheckState.Checked, CheckState.Unchecked)
            chkIsSecondTaxIdNotice.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsSecondTaxIdNoted")), CheckState.Checked, CheckState.Unchecked)
        End If
    End Sub

    ''' <summary>
    ''' AddHandler does not guard against repeats, so each call adds another subscription and a
    ''' second call would make every handler run twice per event. Once this is wired, the Text
    ''' assignments in FillTaxData raise TextChanged for these boxes.
    ''' </summary>
    Private Sub SetEventHandlers()


        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFatcaFilingRequirement.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSecondTaxIdNotice.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtPayerRTN.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtTaxExemptAndCUSIPNo.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtState2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateIDNo2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtInterestIncome.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtEarlyWithdrawal.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtUSSavingsAndTreas.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFederalIncome.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtInvestment.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtForeignTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtForeignOrUSpossession.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtTaxExempt.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSpecifiedPrivate.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtMarketDiscount.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtBondPremium.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtBondPremiumOnTreasury.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtBondPremiumOnTaxExempt.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged

        ' Only the two state boxes and the amount boxes get a Leave handler; the account, RTN,
        ' CUSIP, state ID and country boxes get none.
        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave
        AddHandler txtInterestIncome.Leave, AddressOf AmtBox_Leave
        AddHandler txtEarlyWithdrawal.Leave, AddressOf AmtBox_Leave
        AddHandler txtUSSavingsAndTreas.Leave, AddressOf AmtBox_Leave
        AddHandler txtFederalIncome.Leave, AddressOf AmtBox_Leave
        AddHandler txtInvestment.Leave, AddressOf AmtBox_Leave
        AddHandler txtForeignTax.Leave, AddressOf AmtBox_Leave

        AddHandler txtTaxExempt.Leave, AddressOf AmtBox_Leave
        AddHandler txtSpecifiedPrivate.Leave, AddressOf AmtBox_Leave
        AddHandler txtMarketDiscount.Leave, AddressOf AmtBox_Leave
        AddHandler txtBondPremium.Leave, AddressOf AmtBox_Leave
        AddHandler txtBondPremiumOnTreasury.Leave, AddressOf AmtBox_Leave
        AddHandler txtBondPremiumOnTaxExempt.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld1.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave
    End Sub


    Private Sub StateBox_Leave(sender As Object, e As EventArgs)
        Dim currText As TextBox = DirectCast(sender, TextBox)
        Dim tmpVal As String = currText.Text

        ' For example, "ca" becomes "CA"; writing it back raises TextChanged, so
        ' TextBox_TextChanged sees the upper-cased value.
        Dim newtext As String = UCase(tmpVal)

        currText.Text = newtext
    End Sub


    ''' <summary>
    ''' The amount boxes, the CUSIP box and the control itself take only digits, backspace and a
    ''' period. The CUSIP box also takes letters.
    ''' </summary>
    Private Sub IrsForm1099intUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFederalIncome.KeyPress,
        txtInterestIncome.KeyPress,
        txtUSSavingsAndTreas.KeyPress,
        txtEarlyWithdrawal.KeyPress, txtInvestment.KeyPress, txtForeignTax.KeyPress,
        txtSpecifiedPrivate.KeyPress, txtTaxExempt.KeyPress,
        txtBondPremium.KeyPress, txtMarketDiscount.KeyPress,
        txtBondPremiumOnTaxExempt.KeyPress,
        txtBondPremiumOnTreasury.KeyPress,
        txtTaxExemptAndCUSIPNo.KeyPress, Me.KeyPress


        ' Char.IsNumber accepts any Unicode numeric character, not only 0 to 9. For example, "A"
        ' passes in the CUSIP box but is suppressed in txtInterestIncome, while "." and backspace
        ' pass in every box.
        If Char.IsNumber(e.KeyChar) = False AndAlso Not (sender Is txtTaxExemptAndCUSIPNo AndAlso Char.IsLetter(e.KeyChar)) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Allows letters, space, apostrophe and backspace. Me.KeyPress is handled by both this method
    ''' and the one above, and each only ever sets Handled to True, so a key on the control itself
    ''' survives only if both allow it, which leaves only backspace.
    ''' </summary>
    Private Sub IrsForm1099intUC_KeyPressletter(sender As Object, e As KeyPressEventArgs) Handles txtForeignOrUSpossession.KeyPress, Me.KeyPress


        If Char.IsLetter(e.KeyChar) = False AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> " "c AndAlso e.KeyChar <> "'"c Then
            e.Handled = True
        End If

    End Sub
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click, txtRecipientAddressCityStateZip.Click, txtFederalNum.Click, txtRecipientNameSuffix.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtCompanyName.Click
        Dim ParentForm As DataList = TryCast(Me.ParentForm, DataList)
        ' The grid position is captured before any dialog opens, so the row from before the edit
        ' is the one restored afterward.
        If String.IsNullOrEmpty(_VM.TransId) Then
            If (ParentForm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing) Then
                FillNum = 0
            Else
                FillNum = ParentForm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If ParentForm.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = ParentForm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If

        ' An empty first name and city/state/zip line is taken to mean no recipient is loaded, so
        ' a blank Recipient dialog opens instead of an edit dialog.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then

            Dim addNewRecipientForm As New Filer(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {
                .checkSave = "save",
                 .StartPosition = FormStartPosition.CenterParent
            }
            ' Any result except Cancel refreshes the parent's lists, clears the payer and
            ' recipient fields and disables this control; SetNewViewModelByBtn sets Enabled back
            ' to True.
            If (addNewRecipientForm.ShowDialog() <> Windows.Forms.DialogResult.Cancel) Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If

            ' SaveData runs whether or not the dialog was cancelled. An empty failure list is what
            ' triggers the reload below, and the dialog is disposed before that reload.
            addNewRecipientForm.checkSave = "return"
            Dim failure = addNewRecipientForm.SaveData()
            addNewRecipientForm.Dispose()


            If failure.Count = 0 Then
                ParentForm.CollectingRecipients()
                ' The first not-ready row is taken as the new recipient: it is selected, its first
                ' cell supplies the id, and its data is loaded for the parent's selected filer
                ' before FillData redraws the form.
                If (ParentForm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0) Then
                    ParentForm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim RecipId As Object = ParentForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    Me._VM.RecipientId = ParentForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    ParentForm.dgvRecipFormsNotReadyForFiling.CurrentCell = ParentForm.dgvRecipFormsNotReadyForFiling.Item(1, 0)
                    Me._VM.RetrieveRecipientData(RecipId, ParentForm.SelectedFiler.Id)
                    FillData()
                End If
            End If
        Else
            ' For an existing recipient, a fresh RecipientVM built from RecipientId is edited in
            ' an FW2Recipient-mode dialog. Payer and recipient are then reloaded for the current
            ' filer, however the dialog closed.
            Dim currRecip = New RecipientVM(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, Me._VM.RecipientId)
            Dim addNewRecipientForm As New Filer(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, currRecip, Filer.EntityTypeEnum.FW2Recipient)
            addNewRecipientForm.ShowDialog()
            addNewRecipientForm.Dispose()
            Me._VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            Me._VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()

            Dim RecipId As Object
            ParentForm.CollectingRecipients()
            ' Only a form with a TransId is reselected, at the row index captured above. The row
            ' is selected and made current before its id is read back from SelectedRows.
            If Not String.IsNullOrEmpty(_VM.TransId) Then
                ParentForm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                ParentForm.dgvRecipFormsReadyForFiling.CurrentCell = ParentForm.dgvRecipFormsReadyForFiling.Item(1, ReadyFillNum)
                RecipId = ParentForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                Me._VM.RecipientId = ParentForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                Me._VM.RetrieveRecipientData(RecipId, ParentForm.SelectedFiler.Id)
                FillData()
            End If

        End If

    End Sub
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtTaxpayerNo.Click, txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerPhone.Click
        ' The payer is edited through a new FilerVm loaded by the current filer id, not through
        ' the ParentFilerVm object itself.
        Dim filerForEdit As New FilerVm(Me._CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim CurrFiler As New Filer(Me._CurrMdiHostVM, filerForEdit, Nothing, Filer.EntityTypeEnum.FFiler)
        ' Both combo boxes receive their enum description lists as key/value pairs before GetData
        ' runs, so they already hold items when it does.
        With CurrFiler.cboKindOfPayer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        With CurrFiler.cboKindOfEmployer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        CurrFiler.GetData()
        CurrFiler.StartPosition = FormStartPosition.CenterParent
        CurrFiler.ShowDialog(Me)
        CurrFiler.Dispose()

        ' With no recipient first name and no company name, only the payer is reloaded and the
        ' recipient and tax fields are cleared. Otherwise both are reloaded and the whole form is
        ' refilled.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            SetNewViewModelByBtn(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            Me._VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            Me._VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub
    ''' <summary>
    ''' ByRef has no effect here because the parameter is never assigned. The payer is loaded and
    ''' shown first, then the recipient and tax fields are cleared. bChange is set to False only
    ''' after those resets, so it ends up False whatever they do, and finally the control is
    ''' enabled.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer

        Me._VM.RetrievePayerData(filer)
        FillPayerData()

        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True

    End Sub
End Class
