' Loads one gambling-winnings tax record into a form control, wires its input handlers, and opens
' payer and recipient editor dialogs that reload the form when they close. SetViewModel and
' SetNewViewModelByBtn both fetch payer data through _VM, reset the controls, fill them, and clear
' bChange last. The Load handler calls SetEventHandlers once to attach the change, leave and
' uppercase handlers. The date box is typed as plain text: KeyDown stores the key in changeCode,
' and TextChanged reads it to decide whether to insert a slash. The recipient handler stores the
' grid row index before a dialog opens, so the same row can be selected again after the list is
' refreshed.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Partial Public Class IrsFormW2gUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Key code from the date box's last KeyDown. The date TextChanged handler skips slash
    ''' insertion when this is 8, the Keys.Back value, so a deleted slash is not added back at once.
    ''' </summary>
    Dim changeCode As Integer
    ''' <summary>
    ''' Row index in the ready-for-filing grid, stored before the recipient dialog opens and used to
    ''' select that row again after the grid is rebuilt.
    ''' </summary>
    Private ReadyFillNum As Integer
    ''' <summary>
    ''' Row index in the not-ready grid, stored under the same condition when _VM.TransId is empty.
    ''' </summary>
    Private FillNum As Integer

    ''' <summary>
    ''' Reads only row 0 of DtTax. With no rows, the controls keep whatever ResetTaxData left in
    ''' them. chkIsVoid is always enabled and unchecked here.
    ''' </summary>
    Private Sub FillTaxData()
        If _BaseIrsFormVM.DtTax.Rows.Count > 0 Then
            chkIsCorrected.CheckState = If(CBool(_BaseIrsFormVM.DtTax.Rows(0)("IsCorrected")), CheckState.Checked, CheckState.Unchecked)
            chkIsVoid.Enabled = True
            ' The ClientId column becomes TransId. Recipient_Click treats a non-empty TransId as a
            ' form in the ready-for-filing grid.
            _VM.TransId = _BaseIrsFormVM.DtTax.Rows(0)("ClientId").ToString
            txtAmtReportWinnings.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtReportWinnings").ToString)
            ' The date is written only when the stored value is non-empty. It is parsed with CDate
            ' and shown as a short date in the current culture.
            If Not String.IsNullOrEmpty(_BaseIrsFormVM.DtTax.Rows(0)("DateWon").ToString) Then
                dptDateWon.Text = CDate(_BaseIrsFormVM.DtTax.Rows(0)("DateWon").ToString).ToShortDateString
            End If
            chkIsVoid.CheckState = CheckState.Unchecked
            If Not String.IsNullOrEmpty(_BaseIrsFormVM.DtTax.Rows(0)("WagerType").ToString) Then
                ' WagerType is stored as text holding a combo index, so after trimming it must be
                ' a whole number within cboWagerType's item range.
                cboWagerType.SelectedIndex = CInt(_BaseIrsFormVM.DtTax.Rows(0)("WagerType").ToString.Trim)
            End If
            txtAmtFederalTax.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtFederalTax").ToString)
            txtTransactionName.Text = _BaseIrsFormVM.DtTax.Rows(0)("TransactionName").ToString.Trim
            txtRaceName.Text = _BaseIrsFormVM.DtTax.Rows(0)("RaceName").ToString.Trim
            txtAmtWagerWinnings.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("AmtWagerWinnings").ToString)
            txtCashierNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("CashierNumber").ToString.Trim
            txtWindowNumber.Text = _BaseIrsFormVM.DtTax.Rows(0)("WindowNumber").ToString.Trim
            txtFirstId.Text = _BaseIrsFormVM.DtTax.Rows(0)("FirstId").ToString.Trim
            txtSecondId.Text = _BaseIrsFormVM.DtTax.Rows(0)("SecondId").ToString.Trim
            ' Uppercased to match what StateBox_Leave does when the user edits the box.
            txtStateName.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateName").ToString.Trim.ToUpper
            txtStateId.Text = _BaseIrsFormVM.DtTax.Rows(0)("StateId1").ToString.Trim
            txtStateWinnings.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateWinnings").ToString)
            txtStateTaxWithheld.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("StateTaxWithheld").ToString)
            txtLocalWinnings.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("LocalWinnings").ToString)
            txtLocalTaxWithheld.Text = GetNumEmpty(_BaseIrsFormVM.DtTax.Rows(0)("LocalTaxWithheld").ToString)
            txtLocalName.Text = _BaseIrsFormVM.DtTax.Rows(0)("LocalName").ToString.Trim
            ' Returns the date box to normal colour after the gray placeholder set by
            ' SetNewViewModelByBtn.
            dptDateWon.ForeColor = Color.Black
        End If
    End Sub


    ''' <summary>
    ''' Order matters: payer and tax data are fetched into _VM, then the controls are reset and
    ''' filled. bChange is cleared only after filling, so any change flag raised while the controls
    ''' are populated is discarded. The ByRef arguments are not modified.
    ''' </summary>
    Public Sub SetViewModel(ByRef currentRecipient As Integer, ByRef filer As Integer, ByRef trans As String)
        payerId = filer
        _VM.RetrievePayerData(filer)
        _VM.RetrieveTaxData(currentRecipient, filer, trans)
        ResetTaxData()
        FillData()
        FillTaxData()
        bChange = False
        Enabled = True
    End Sub

    ''' <summary>
    ''' Uppercases the state box when focus leaves it, for example "ny" becomes "NY".
    ''' </summary>
    Private Sub StateBox_Leave(sender As Object, e As System.EventArgs)
        Dim oText As TextBox = DirectCast(sender, TextBox)
        Dim oOldTextValue As String = oText.Text
        oText.Text = UCase(oOldTextValue)
    End Sub

    ''' <summary>
    ''' Called once from Load. A second call would attach each handler again, and every event would
    ''' then run twice.
    ''' </summary>
    Private Sub SetEventHandlers()
        AddHandler chkIsCorrected.CheckedChanged, AddressOf CheckBox_CheckedChanged
        AddHandler cboWagerType.SelectedValueChanged, AddressOf ComboBox_SelectedValueChanged
        AddHandler dptDateWon.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtReportWinnings.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtFederalTax.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtTransactionName.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtRaceName.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtAmtWagerWinnings.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtCashierNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtWindowTaxId.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtWindowNumber.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtFirstId.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtSecondId.TextChanged, AddressOf TextBox_TextChanged
        ' The state box gets both the uppercase Leave handler and the shared TextChanged handler.
        AddHandler txtStateName.Leave, AddressOf StateBox_Leave
        AddHandler txtStateName.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateId.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateWinnings.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtStateTaxWithheld.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalWinnings.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalTaxWithheld.TextChanged, AddressOf TextBox_TextChanged
        AddHandler txtLocalName.TextChanged, AddressOf TextBox_TextChanged
        ' All amount boxes use AmtBox_Leave except the federal tax box, which uses AmtBox2_Leave.
        AddHandler txtAmtReportWinnings.Leave, AddressOf AmtBox_Leave
        AddHandler txtAmtFederalTax.Leave, AddressOf AmtBox2_Leave
        AddHandler txtAmtWagerWinnings.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateWinnings.Leave, AddressOf AmtBox_Leave
        AddHandler txtStateTaxWithheld.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalWinnings.Leave, AddressOf AmtBox_Leave
        AddHandler txtLocalTaxWithheld.Leave, AddressOf AmtBox_Leave
    End Sub


    ''' <summary>
    ''' Setting e.Handled drops every key except digits, Backspace and the period. Because this also
    ''' covers the date box, a typed "/" is blocked, and slashes come only from dptDateWon_KeyUp.
    ''' Char.IsNumber also accepts non-ASCII numeric characters.
    ''' </summary>
    Private Sub IrsForm1098TUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLocalTaxWithheld.KeyPress, txtStateTaxWithheld.KeyPress,
        txtLocalWinnings.KeyPress, txtAmtReportWinnings.KeyPress,
        txtAmtFederalTax.KeyPress, txtAmtWagerWinnings.KeyPress, txtStateWinnings.KeyPress, dptDateWon.KeyPress, Me.KeyPress

        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Colours are applied and bChange is cleared before the handlers are attached. lblFormYear
    ''' shows the software tax year from _BaseVM.
    ''' </summary>
    Private Sub IrsFor1098TUC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ChangeFormColors(Me)
        ChangeControlColors(Me)
        bChange = False
        SetEventHandlers()
        lblFormYear.Text = _BaseVM.SoftwareTaxYear
    End Sub

    ''' <summary>
    ''' The handler requires ParentForm to be a DataList. Which grid's current row is stored depends
    ''' on whether _VM.TransId is set.
    ''' </summary>
    Private Sub Recipient_Click(sender As Object, e As EventArgs) Handles txtWindowTaxId.Click, txtRecipientNameFirst.Click, txtRecipientNameMiddleInitial.Click,
        txtRecipientNameLast.Click, txtRecipientNameSuffix.Click, txtRecipientAddressCityStateZip.Click, txtRecipientAddressLine2.Click, txtRecipientAddressLine1.Click
        Dim DList As DataList = TryCast(ParentForm, DataList)

        If String.IsNullOrEmpty(_VM.TransId) Then
            If DList.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                FillNum = 0
            Else
                FillNum = DList.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If DList.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                ReadyFillNum = 0
            Else
                ReadyFillNum = DList.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If

        ' Empty recipient name and city/state/zip fields mean no recipient is loaded, so a
        ' new-recipient dialog opens instead of an edit dialog.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            Dim frm As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {.checkSave = "save"}

            frm.StartPosition = FormStartPosition.CenterParent
            ' When the dialog is not cancelled, the recipient list is rebuilt and this control is
            ' cleared and disabled until a record is loaded again.
            If frm.ShowDialog <> DialogResult.Cancel Then
                TryCast(ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Enabled = False
            End If
            frm.checkSave = "return"
            ' If the dialog saved nothing, the first not-ready row is selected and loaded. Its
            ' first cell holds the recipient id, and the current cell is moved to column 1 of row
            ' 0.
            If frm.SaveData.Count = 0 Then
                DList.CollectingRecipients()
                If DList.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    DList.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim rowSelect = DList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(DList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    DList.dgvRecipFormsNotReadyForFiling.CurrentCell = DList.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(CInt(rowSelect), DList.SelectedFiler.Id)
                    FillData()
                End If
            End If
            frm.Dispose()
        Else
            ' Edits the loaded recipient, then reloads payer and recipient data from the database,
            ' since the dialog may have changed either.
            Dim recip As New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim recipient As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, recip, Filer.EntityTypeEnum.FW2Recipient)
            recipient.ShowDialog()
            recipient.Dispose()
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
            DList.CollectingRecipients()
            ' For a ready form, the stored ReadyFillNum row is selected again after
            ' CollectingRecipients. For example, if row 3 was current before the dialog, row 3 is
            ' reloaded, so the rebuilt grid must still have at least that many rows.
            If Not String.IsNullOrEmpty(_VM.TransId) Then
                DList.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                DList.dgvRecipFormsReadyForFiling.CurrentCell = DList.dgvRecipFormsReadyForFiling(1, ReadyFillNum)
                Dim rowSelect = DList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(DList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)
                _VM.RetrieveRecipientData(CInt(rowSelect), DList.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The kind-of-payer and kind-of-employer combos are bound to Key/Value lists of enum
    ''' descriptions before GetData, so loaded values can match by key.
    ''' </summary>
    Private Sub Payer_Click(sender As Object, e As EventArgs) Handles txtFilerName.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click,
    txtFilerAddressState.Click, txtFilerPhone.Click, txtFilerCityCodeCountry.Click, txtFederalNum.Click
        Dim filerData As New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim Payer As New Filer(_CurrMdiHostVM, filerData, Nothing, Filer.EntityTypeEnum.FFiler)
        Payer.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        Payer.cboKindOfPayer.DisplayMember = "Value"
        Payer.cboKindOfPayer.ValueMember = "Key"
        Payer.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        Payer.cboKindOfEmployer.DisplayMember = "Value"
        Payer.cboKindOfEmployer.ValueMember = "Key"
        Payer.GetData()
        Payer.StartPosition = FormStartPosition.CenterParent
        Payer.ShowDialog(Me)
        Payer.Dispose()


        ' With no recipient loaded, the form is reset for a new entry under this payer. Otherwise
        ' the payer and recipient are fetched again and shown.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtRecipientAddressCityStateZip.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Adds a slash after the 2nd and 4th digit. Typing "01" gives "01/", and typing "15" then
    ''' gives "01/15/". Setting Text raises this event again, but the text then ends in "/", so the
    ''' check below stops the recursion. The caret is moved to the end.
    ''' </summary>
    Private Sub dptDateWon_KeyUp(sender As Object, e As System.EventArgs) Handles dptDateWon.TextChanged
        ' Or evaluates both sides, but sender.text is only compared, so an empty text just exits.
        If changeCode = 8 Or String.IsNullOrEmpty(sender.text) Then Exit Sub
        dptDateWon.ForeColor = Color.Black
        If Replace(sender.text, "/", "").Length = 2 Or Replace(sender.text, "/", "").Length = 4 Then
            If sender.text.Substring(sender.text.Length - 1) = "/" = False Then
                sender.Text = sender.Text + "/"
                sender.SelectionStart = Len(sender.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before the TextChanged caused by the same key, so changeCode is current when
    ''' dptDateWon_KeyUp runs.
    ''' </summary>
    Private Sub dtpOrigination_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dptDateWon.KeyDown
        changeCode = e.KeyCode
    End Sub

    ''' <summary>
    ''' Prepares a blank form for a new record: the payer is loaded, the recipient and tax fields
    ''' are cleared, and the date box shows a gray MM/DD/YYYY placeholder.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        dptDateWon.Text = "MM/DD/YYYY"
        dptDateWon.ForeColor = Color.Gray
        bChange = False
        Enabled = True
    End Sub

    ''' <summary>
    ''' Clicking clears the placeholder text so typing starts from an empty box. Either way, the
    ''' colour returns to black.
    ''' </summary>
    Private Sub dtpOrigination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dptDateWon.Click
        If dptDateWon.Text = "MM/DD/YYYY" Then
            dptDateWon.Text = ""
            dptDateWon.ForeColor = Color.Black
        Else
            dptDateWon.ForeColor = Color.Black
        End If
    End Sub


End Class
