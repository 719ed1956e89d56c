' Loads one tax record from _BaseIrsFormVM.DtTax into the control's check boxes and text boxes,
' and attaches the handlers that react to later edits. Text and check changes feed the shared
' TextBox_TextChanged and CheckBox_CheckedChanged handlers, leave events upper-case state codes or
' run AmtBox_Leave on amount boxes, and keypress filters limit what can be typed. Clicking a payer
' or recipient field opens a Filer dialog, after which the view model re-reads payer and recipient
' data and FillData repaints the control. For recipients, the parent DataList's grids are also
' reloaded and their selected row restored. SetNewViewModelByBtn returns the control to a
' payer-only state with empty recipient and tax sections.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Partial Public Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only row 0 of DtTax is read, and with no rows nothing on the control changes. RecipientId
    ''' and the flag columns go straight through CInt and CBool, so they must hold convertible
    ''' values.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsVoid.Enabled = True
            _VM.RecipientId = CInt(_BaseIrsFormVM.DtTax.Rows(0).Item("RecipientId").ToString())
            ' CheckState 1 is Checked and 0 is Unchecked, so each stored flag maps directly to a
            ' ticked or clear box. The same mapping is used for the void, FATCA and second TIN
            ' notice flags below.
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsCorrected")), 1, 0)
            ' TransId takes the ClientId column. Recipient_Click later uses an empty TransId to
            ' choose the not-ready grid and a non-empty one to choose the ready grid.
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0).Item("ClientId").ToString
            chkIsVoid.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsVoid")), 1, 0)

            txtAccountNumber.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("AccountNumber").ToString().Trim
            txtAmtTotalDividends.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtTotalDividends").ToString)
            txtAmtQualifiedDividends.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtQualifiedDividends").ToString)
            txtAmtTotalCapital.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtTotalCapital").ToString)
            txtAmtSec1250Gain.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtSec1250Gain").ToString)
            txtAmtSec1202Gain.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtSec1202Gain").ToString)
            txtAmtCollectibles.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtCollectibles").ToString)
            txtAmtForeignTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtForeignTax").ToString)
            txtAmtNonDividend.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtNonDividend").ToString)
            txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtFederalTax").ToString)
            txtAmtExpenses.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtExpenses").ToString)
            txtAmtForeignTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtForeignTax").ToString)
            txtCountryPossession.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("CountryPossession").ToString.Trim()
            txtAmtCashLiquidation.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtCashLiquidation").ToString)
            txtAmtNonCashLiquidation.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtNonCashLiquidation").ToString)
            txtAmtExemptInterest.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtExemptInterest").ToString)
            txtAmtBondInterest.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("AmtBondInterest").ToString)
            ' State codes are upper-cased to match what StateBox_Leave does to typed input. Unlike
            ' the state ID numbers below, they are not trimmed.
            txtState1.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0).Item("State1").ToString.ToUpper)
            txtState2.Text = UCase(_BaseIrsFormVM.DtTax.Rows(0).Item("State2").ToString.ToUpper)
            txtStateIDNo1.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("StateIDNo1").ToString.Trim
            txtStateIDNo2.Text = _BaseIrsFormVM.DtTax.Rows(0).Item("StateIDNo2").ToString.Trim
            txtStateTaxWithheld1.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("StateTaxWithheld1").ToString)
            txtStateTaxWithheld2.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0).Item("StateTaxWithheld2").ToString)
            chkIsFatcaFilingRequirement.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsFATCA")), 1, 0)
            chkIsSecondTaxIdNotice.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0).Item("IsSecondTaxIdNoted")), 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' AddHandler is cumulative, so calling this more than once attaches every handler again and
    ''' runs it that many times per event. Every text box feeds TextBox_TextChanged. The amount
    ''' boxes also get AmtBox_Leave, and the two state boxes get StateBox_Leave.
    ''' </summary>
    Private Sub SetEventHandlers()

        AddHandler Me.chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsFatcaFilingRequirement.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler chkIsSecondTaxIdNotice.CheckedChanged, AddressOf CheckBox_CheckedChanged

        AddHandler Me.txtAccountNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtCountryPossession.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtState1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtState2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtStateIDNo1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler Me.txtStateIDNo2.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtTotalDividends.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtQualifiedDividends.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtTotalCapital.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtSec1250Gain.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtSec1202Gain.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCollectibles.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtForeignTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtNonDividend.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtExpenses.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtForeignTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCountryPossession.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtCashLiquidation.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtNonCashLiquidation.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtExemptInterest.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtBondInterest.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtStateTaxWithheld1.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld2.TextChanged, AddressOf TextBox_TextChanged

        AddHandler txtState1.Leave, AddressOf StateBox_Leave
        AddHandler txtState2.Leave, AddressOf StateBox_Leave

        AddHandler txtAmtTotalDividends.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtQualifiedDividends.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtTotalCapital.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtSec1250Gain.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtSec1202Gain.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCollectibles.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtForeignTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtNonDividend.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtExpenses.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtForeignTax.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtCashLiquidation.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtNonCashLiquidation.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtExemptInterest.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtBondInterest.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld2.Leave, AddressOf AmtBox_Leave

    End Sub
    ''' <summary>
    ''' Assigning Text raises TextChanged when the case actually changes, so TextBox_TextChanged
    ''' also sees the upper-cased value. For example, "ny" becomes "NY" and fires it, while "NY"
    ''' stays the same and does not.
    ''' </summary>
    Private Sub StateBox_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        Dim strupper As String = tb.Text
        tb.Text = UCase(strupper)
    End Sub
    Private Sub IrsForm1099intUC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmtForeignTax.KeyPress, txtAmtNonCashLiquidation.KeyPress, txtAmtCashLiquidation.KeyPress, txtAmtExpenses.KeyPress, txtAmtFederalTax.KeyPress, txtAmtQualifiedDividends.KeyPress, txtAmtBondInterest.KeyPress, txtAmtExemptInterest.KeyPress, txtAmtTotalDividends.KeyPress, txtAmtTotalCapital.KeyPress, txtAmtSec1202Gain.KeyPress, txtAmtSec1250Gain.KeyPress, txtAmtCollectibles.KeyPress, Me.KeyPress
        ' Digits, backspace and the decimal point are let through, and any other key is swallowed
        ' by setting Handled. Char.IsNumber accepts every Unicode numeric character, not only 0 to
        ' 9.
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "."c Then

            e.Handled = True
        End If
    End Sub

    Private Sub IrsForm1099intUC_KeyPressletter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCountryPossession.KeyPress, Me.KeyPress
        ' Only letters, backspace, space and apostrophe reach the country field. Every other key
        ' is dropped.
        If Not Char.IsLetter(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> " "c AndAlso e.KeyChar <> "'"c Then
            e.Handled = True
        End If

    End Sub
    Private Sub txtFederalIncome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmtNonDividend.TextChanged

    End Sub

    ''' <summary>
    ''' The current grid row is recorded before any dialog opens, because CollectingRecipients
    ''' reloads the grids. When the grid has no current cell, FillNum or ReadyFillNum falls back
    ''' to 0.
    ''' </summary>
    Private Sub Recipient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.Click, txtFederalNum.Click, txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click, txtRecipientNameSuffix.Click, txtRecipientAddressCityStateZip.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click
        ' The control must sit on a DataList form, because TryCast yields Nothing otherwise and
        ' every grid access below depends on it.
        Dim dataListForm As DataList = TryCast(Me.ParentForm, DataList)
        ' An empty TransId means the loaded record came from no stored row, so the not-ready
        ' grid's row is the one to remember. Otherwise the ready grid's row is remembered.
        If (String.IsNullOrEmpty(_VM.TransId)) Then
            If (dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing) Then
                FillNum = 0
            Else
                FillNum = dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If (dataListForm.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing) Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = dataListForm.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If

        ' When both the first name and the city/state/zip are empty, no recipient is treated as
        ' chosen and a new one is created. Otherwise the current recipient is edited.
        If (String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtRecipientAddressCityStateZip.Text)) Then
            ' checkSave is "save" while the dialog is shown and is switched to "return" before
            ' SaveData is called again below. How each string is acted on is decided inside Filer.
            Dim filerForm As New Filer(_CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {
                .checkSave = "save",
                .StartPosition = FormStartPosition.CenterParent
            }
            Dim diag_result = filerForm.ShowDialog()
            ' Any result other than Cancel reloads the grids, clears the payer and recipient
            ' fields, and disables the control. The control stays disabled until
            ' SetNewViewModelByBtn sets Enabled back to True.
            If (diag_result <> System.Windows.Forms.DialogResult.Cancel) Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            filerForm.checkSave = "return"
            ' SaveData runs after the dialog has closed, whatever its result. An empty collection
            ' leads to reloading the grids and showing the first not-ready row.
            Dim existRecipient = filerForm.SaveData()
            filerForm.Dispose()
            If (existRecipient.Count = 0) Then
                dataListForm.CollectingRecipients()
                If (dataListForm.dgvRecipFormsNotReadyForFiling.Rows.Count > 0) Then
                    dataListForm.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    ' Cell 0 of the selected row holds the recipient id. It serves both as
                    ' RecipientId and as the key for RetrieveRecipientData.
                    Dim fillNo = dataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(dataListForm.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    ' Setting the current cell to column 1 of row 0 keeps the grid's current row
                    ' in step with the selected row. A later click then records row 0.
                    dataListForm.dgvRecipFormsNotReadyForFiling.CurrentCell = dataListForm.dgvRecipFormsNotReadyForFiling(1, 0)

                    _VM.RetrieveRecipientData(fillNo, dataListForm.SelectedFiler.Id)
                    Call FillData()
                End If
            End If
        Else
            ' An existing recipient is edited in a Filer dialog built around a RecipientVM for the
            ' current RecipientId. The dialog result is not checked, so the data is re-read
            ' whether or not anything was saved.
            Dim recipient = New RecipientVM(_CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim recipientForm = New Filer(_CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm, recipient, Filer.EntityTypeEnum.FW2Recipient)
            recipientForm.ShowDialog()
            recipientForm.Dispose()
            ' Payer and recipient are both re-read under the current parent filer id before
            ' FillData repaints. This means edits made in the dialog appear on the control.
            Me._VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            Me._VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)

            FillData()
            ' Reloading the grids drops their selection, which is why ReadyFillNum was captured
            ' before the dialog opened.
            dataListForm.CollectingRecipients()
            If (Not String.IsNullOrEmpty(_VM.TransId)) Then

                ' ReadyFillNum must still be a valid row after the reload. For example, with row 2
                ' current and three rows remaining, index 2 is reselected and its cell 0 supplies
                ' the recipient id.
                dataListForm.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                dataListForm.dgvRecipFormsReadyForFiling.CurrentCell = dataListForm.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim fillNo = dataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(dataListForm.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)
                _VM.RetrieveRecipientData(fillNo, dataListForm.SelectedFiler.Id)
                Call FillData()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The payer dialog gets a fresh FilerVm for the current parent filer id. Both combo boxes are
    ''' bound to enum Key/Value lists before GetData and ShowDialog run, with Key as the stored
    ''' value and Value as the displayed text.
    ''' </summary>
    Private Sub Payer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtTaxpayerNo.Click, txtFilerPhone.Click
        Dim payerVm = New FilerVm(_CurrMdiHostVM, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim payer = New Filer(_CurrMdiHostVM, payerVm, Nothing, Filer.EntityTypeEnum.FFiler)
        payer.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        payer.cboKindOfPayer.DisplayMember = "Value"
        payer.cboKindOfPayer.ValueMember = "Key"
        payer.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        payer.cboKindOfEmployer.DisplayMember = "Value"
        payer.cboKindOfEmployer.ValueMember = "Key"        'value to be saved
        payer.GetData()
        payer.StartPosition = FormStartPosition.CenterParent
        payer.ShowDialog(Me)
        payer.Dispose()


        ' With no recipient first name and no company name, the control counts as empty and is
        ' reset to the payer alone. Otherwise payer and recipient are reloaded and FillData
        ' repaints both.
        If (String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text)) Then
            Me.SetNewViewModelByBtn(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            Me._VM.RetrievePayerData(Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            Me._VM.RetrieveRecipientData(Me._VM.CurrRecipientVm.Id, Me._VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The ByRef parameter is only read here. Payer data is loaded and painted first, then the
    ''' recipient and tax sections are cleared. bChange is set to False after those resets, so the
    ''' flag ends False whatever they did to it.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        bChange = False
        Me.Enabled = True
    End Sub

End Class
