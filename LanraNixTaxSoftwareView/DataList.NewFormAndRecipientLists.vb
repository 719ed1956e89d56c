' Drives the recipient lists and the New action of the DataList form. Two grids split the selected
' payer's recipients into forms not ready and forms ready for filing. They are filled from _vm for
' the payer chosen in cboCompany and the current SelectedIrsForm, and are refilled with a text
' filter as the search box changes. Both grids keep the recipient id in column 0 and the value
' compared with _selectedtransId in column 5, and the mouse-down handler keeps exactly one row
' selected so readers can take SelectedRows(0). New first asks UnsavedPopup whether the active
' form control holds unsaved changes, then resets that control, either blank or prefilled for the
' recipient chosen in the ready grid.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms

Partial Friend Class DataList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new record on the form control that matches SelectedIrsForm. The starting data
    ''' depends on which grid holds a selection and on the answer to the same-recipient prompt.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal eventSender As System.Object,
                             ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        Dim isSpecialForm = _listOfSpecialIrsForms.Contains(SelectedIrsForm)
        Dim FormName As String
        ' The warning below is titled with the enum member name, not its description.
        FormName = [Enum].GetName(GetType(IrsFormType), SelectedIrsForm)
        ' Index 0 counts as no payer. DataList_Load leaves SelectedIndex at 0 when CurrentFilerId
        ' matches no item, so New is refused until a real payer is picked.
        If cboCompany.SelectedIndex <= 0 Then
            MsgBox("Please select a payer/company.", MsgBoxStyle.Exclamation, FormName)
            Exit Sub
        End If

        Dim filerId As Integer = SelectedFiler.Id
        ' Each id is -1 when its grid has no selected row. recipientId starts from the not-ready
        ' grid, so a not-ready selection, or none at all, leads to a blank form below.
        Dim dgvnotfilldrecipientId As Integer = dgvGetRecipientVM(dgvRecipFormsNotReadyForFiling)
        Dim dgvfilledrecipientId As Integer = dgvGetRecipientVM(dgvRecipFormsReadyForFiling)
        Dim recipientId As Integer = dgvnotfilldrecipientId

        ' RetVar carries the same-recipient answer into the Cancel check and the Select Case. It
        ' is cleared first so an answer from an earlier click cannot carry over, and while it
        ' holds Nothing it matches neither Yes, No nor Cancel.
        StringUtil.RetVar = Nothing
        ' UnsavedPopup returns 6 (MsgBoxResult.Yes) only when the active form has changes and the
        ' user answers Yes. In that case the ready-grid row whose column 0 equals
        ' _selectedRecipientId and whose column 5 equals _selectedtransId is made current again,
        ' so the user is back on the record being edited and no new form is started.
        If UnsavedPopup() = 6 Then
            For Each g As DataGridViewRow In dgvRecipFormsReadyForFiling.Rows
                If g.Cells(0).Value = _selectedRecipientId AndAlso g.Cells(5).Value = _selectedtransId Then
                    dgvRecipFormsReadyForFiling.CurrentCell = g.Cells(1)
                    dgvRecipFormsNotReadyForFiling.ClearSelection()
                    Exit For
                End If
            Next
            Exit Sub
        End If
        ' Only a ready-grid selection with nothing chosen in the not-ready grid offers a copy for
        ' the same recipient. For example, not-ready -1 and ready 42 set recipientId to 42, and a
        ' Yes answer later calls SetNewViewModel(42, filerId).
        If dgvnotfilldrecipientId = -1 AndAlso dgvfilledrecipientId <> -1 Then
            ' Forms in _listOfSpecialIrsForms skip the prompt, so RetVar stays Nothing for them.
            If Not _listOfSpecialIrsForms.Contains(SelectedIrsForm) Then
                StringUtil.RetVar = MyMsg.xMsgBox($"Would you like to create a new {EnumUtil.GetEnumDescription(SelectedIrsForm)} from for the same recipient?",
                                            EnumUtil.GetEnumDescription(SelectedIrsForm),
                                            MyMsg.FlagType.MsgBoxYesNo + MyMsg.FlagType.MsgBoxQuestion,
                     MyMsg.DefaultButton.Second)
            End If
            recipientId = dgvfilledrecipientId
        End If

        ' Cancel ends the click before either grid loses its selection.
        If (StringUtil.RetVar = MsgBoxResult.Cancel) Then
            Return
        Else
            ' Both highlights are dropped because recipientId already holds the chosen id, and the
            ' new form should not look tied to a list row.
            dgvRecipFormsNotReadyForFiling.ClearSelection()
            dgvRecipFormsReadyForFiling.ClearSelection()
        End If
        ' Each case resets one form control. Yes prefills it for recipientId. No, or a recipientId
        ' still equal to the not-ready grid's id, starts a blank form for the payer alone. The
        ' f1099Q, f1098t, f5498esa, F5498sa and f1099g cases always start blank and ignore the
        ' prompt answer.
        Select Case SelectedIrsForm
            Case IrsFormType.f1099misc
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    ucIrsForm1099misc.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    ucIrsForm1099misc.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.FormW2
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    ucIrsFormw2.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    ucIrsFormw2.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099c
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099CUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099CUC1.SetNewViewModelByBtn(filerId)
                End If

            Case IrsFormType.f1099cap
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099CAPUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099CAPUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099Sa
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099SaUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099SaUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099A
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099AUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099AUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.FormW2G
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsFormW2gUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsFormW2gUC1.SetNewViewModelByBtn(filerId)
                End If

            Case IrsFormType.FormW2C
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsFormW2CUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsFormW2CUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099Q
                IrsForm1099QUC1.SetNewViewModelByBtn(filerId)
            Case IrsFormType.F1099patr
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099PATRUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099PATRUC1.SetNewViewModelByBtn(filerId)
                End If

            Case IrsFormType.f1098
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1098UC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1098UC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F3921
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm3921UC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm3921UC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F3922
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm3922UC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm3922UC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1098t
                IrsForm1098TUC1.SetNewViewModelByBtn(filerId)
            Case IrsFormType.F1099int
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099intUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099intUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F1099oid
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099oidUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099oidUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1095C
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1095CUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1095CUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f5498esa
                IrsForm5498ESAUC1.SetNewViewModelByBtn(filerId)
            Case IrsFormType.f5498
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm5498UC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm5498UC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F1098E
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1098EUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1098EUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F5498sa
                IrsForm5498SaUC1.SetNewViewModelByBtn(filerId)
            Case IrsFormType.f1099b
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099BUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099BUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099ltc
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099LtcUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099LtcUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F1099DIV
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099divUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099divUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099s
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099SUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099SUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.F1099R
                If StringUtil.RetVar = MsgBoxResult.Yes Then
                    IrsForm1099RUC1.SetNewViewModel(recipientId, filerId)
                ElseIf StringUtil.RetVar = MsgBoxResult.No OrElse recipientId = dgvnotfilldrecipientId Then
                    IrsForm1099RUC1.SetNewViewModelByBtn(filerId)
                End If
            Case IrsFormType.f1099g
                IrsForm1099GUC1.SetNewViewModelByBtn(filerId)
        End Select

        ' Whichever case ran, including a form type with no case here, the grids, payer box and
        ' search end unlocked, and Delete is hidden so Cancel can take its place.
        dgvRecipFormsNotReadyForFiling.Enabled = True
        dgvRecipFormsReadyForFiling.Enabled = True
        cboCompany.Enabled = True
        pnlRecipientSearch.Enabled = True
        cmdSearch.Enabled = True
        cmdDelete.Enabled = False
        cmdDelete.Visible = False
        CmdCancel.Enabled = True
        CmdCancel.Visible = True
        ' Mono does not move a hidden anchored button with the form, so Cancel takes Delete's place.
        CmdCancel.Location = cmdDelete.Location
        btnSave.Enabled = True
        cmdNew.Enabled = True

    End Sub

    ''' <summary>
    ''' Places the form at the top-left of its container, loads the view model into the controls and
    ''' preselects the current payer in cboCompany.
    ''' </summary>
    Private Sub DataList_Load(ByVal eventSender As System.Object,
                              ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        CopyVmToView()
        ' Selections are cleared after CopyVmToView so neither grid starts with a selected row,
        ' and dgvGetRecipientVM returns -1 for both until the user clicks.
        dgvRecipFormsNotReadyForFiling.ClearSelection()
        dgvRecipFormsReadyForFiling.ClearSelection()
        gbxRecipients.ForeColor = Color.Blue
        Me.BringToFront()
        ' The quick-help picture on the host window is hidden while this form is shown.
        MdiHost.picQuickHelp.Visible = False
        ' CurrentFilerId is used as a condition, so a zero id skips the lookup and leaves
        ' cboCompany as it is.
        If CurrentFilerId Then

            ' iIndex stays 0 when no item has that Id, and cmdNew_Click treats index 0 as no payer
            ' selected.
            Dim iIndex = 0
            For Each filer As FilerVm In cboCompany.Items
                If filer.Id = CurrentFilerId Then
                    iIndex = cboCompany.Items.IndexOf(filer)
                    txtCompList.Text = filer.LocationAndName
                    Exit For
                End If
            Next
            cboCompany.SelectedIndex = iIndex
        End If
    End Sub
    ''' <summary>
    ''' Reloads both grids for SelectedFiler and the current form type without a text filter, then
    ''' refreshes them and updates the counts in pnlCount1 and pnlCount2. It does nothing when no
    ''' payer is selected.
    ''' </summary>
    Sub CollectingRecipients()

        If SelectedFiler Is Nothing Then
            Exit Sub
        End If

        ' For the five listed form types the not-ready grid is not reloaded here, so it keeps
        ' whatever rows it already holds.
        If SelectedIrsForm <> IrsFormType.Form_5498 AndAlso SelectedIrsForm <> IrsFormType.Form_1095B AndAlso SelectedIrsForm <> IrsFormType.Form_W2 AndAlso SelectedIrsForm <> IrsFormType.Form_1095C AndAlso SelectedIrsForm <> IrsFormType.Form_1095By_0219 Then
            _vm.PopulateNotFillRecipients(SelectedFiler.Id, DirectCast(dgvRecipFormsNotReadyForFiling, DataGridView))
        End If

        ' FormW2C and Form_W2 load the ready grid through the W2C query. Every other type uses the
        ' general one, and both receive GetFillingMethod.
        If SelectedIrsForm = IrsFormType.FormW2C Or SelectedIrsForm = IrsFormType.Form_W2 Then
            _vm.PopulateW2CFilledRecipients(SelectedFiler.Id, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), GetFillingMethod)
        Else
            _vm.PopulateFilledRecipients(SelectedFiler.Id, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), GetFillingMethod)
        End If

        dgvRecipFormsNotReadyForFiling.Refresh()
        dgvRecipFormsReadyForFiling.Refresh()
        ' Selections are cleared after refilling so a row left over from the previous payer or
        ' form type is not read as the chosen recipient by cmdNew_Click.
        dgvRecipFormsNotReadyForFiling.ClearSelection()
        dgvRecipFormsReadyForFiling.ClearSelection()
        _vm.SetRecordCount(dgvRecipFormsNotReadyForFiling, pnlCount1, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), pnlCount2)

    End Sub
    ''' <summary>
    ''' Filtered counterpart of CollectingRecipients. It passes HasText to the Change variants of
    ''' the same queries, with the same W2 split, selection reset and record counts.
    ''' </summary>
    Private Sub CollectingRecipientsVM(ByVal HasText As String)

        If SelectedFiler Is Nothing Then
            Exit Sub
        End If

        ' Unlike CollectingRecipients, Form_1095By_0219 is not in this exclusion list, so its
        ' not-ready grid is reloaded while searching.
        If SelectedIrsForm <> IrsFormType.Form_5498 And SelectedIrsForm <> IrsFormType.Form_1095B AndAlso SelectedIrsForm <> IrsFormType.Form_W2 AndAlso SelectedIrsForm <> IrsFormType.Form_1095C Then
            _vm.PopulateNotFillRecipientsChange(SelectedFiler.Id, DirectCast(dgvRecipFormsNotReadyForFiling, DataGridView), HasText)
        End If

        If SelectedIrsForm = IrsFormType.FormW2C Or SelectedIrsForm = IrsFormType.Form_W2 Then
            _vm.PopulateFilledW2CRecipientsChange(SelectedFiler.Id, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), HasText)
        Else
            _vm.PopulateFilledRecipientsChange(SelectedFiler.Id, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), HasText)
        End If

        dgvRecipFormsNotReadyForFiling.Refresh()
        dgvRecipFormsReadyForFiling.Refresh()
        dgvRecipFormsNotReadyForFiling.ClearSelection()
        dgvRecipFormsReadyForFiling.ClearSelection()
        _vm.SetRecordCount(dgvRecipFormsNotReadyForFiling, pnlCount1, DirectCast(dgvRecipFormsReadyForFiling, DataGridView), pnlCount2)

    End Sub

    ''' <summary>
    ''' Each keystroke re-queries both grids with the full current text, and ResetButton runs
    ''' afterwards.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        CollectingRecipientsVM(txtSearch.Text)
        ResetButton()
    End Sub

    ''' <summary>
    ''' Returns the recipient id from column 0 of the first selected row, or -1 when the grid has no
    ''' selection. For example, a selected row whose first cell holds 15 returns 15. cmdNew_Click
    ''' relies on -1 to tell which grid holds the choice.
    ''' </summary>
    Public Function dgvGetRecipientVM(ByVal sender As Object) As Integer
        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        Dim selectedRowCount As Integer = dgv.SelectedRows.Count
        If (selectedRowCount > 0) Then
            Return CInt(dgv.SelectedRows(0).Cells(0).Value)
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Returns column 5 of the selected row as text, the same column cmdNew_Click matches against
    ''' _selectedtransId. It returns Nothing when sender is not a grid or when zero or several rows
    ''' are selected.
    ''' </summary>
    Private Function dgvClientIdVM(ByVal sender As Object) As String
        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        If (dgv Is Nothing) Then
            Return Nothing
        End If
        If (dgv.SelectedRows.Count <> 1) Then
            Return Nothing
        End If
        Return CStr(dgv.SelectedRows(0).Cells(5).Value)
    End Function

    ''' <summary>
    ''' Selects the row under the mouse before CellClick reads SelectedRows: under Mono the first
    ''' click on a grid that has no focus moves the current row but selects nothing.
    ''' </summary>
    Private Sub dgvRecipForms_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvRecipFormsNotReadyForFiling.CellMouseDown, dgvRecipFormsReadyForFiling.CellMouseDown
        ' A negative RowIndex means the column header was clicked, which selects nothing. Clearing
        ' first leaves a single selected row, so SelectedRows(0) is the clicked one.
        If e.RowIndex < 0 Then Return
        Dim dgv = DirectCast(sender, DataGridView)
        dgv.ClearSelection()
        dgv.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' Reads the Changes flag of the control for SelectedIrsForm and asks the user only when that
    ''' flag is set. It returns the dialog result, or -1 when nothing is unsaved or the form type
    ''' has no case here. cmdNew_Click treats 6 (Yes) as going back to the form.
    ''' </summary>
    Public Function UnsavedPopup()
        Dim ChangeResults As Boolean
        ' -1 matches no dialog result, so a caller comparing with Yes sees no unsaved data.
        Dim deleteChangeResult = -1

        Select Case SelectedIrsForm

            Case IrsFormType.f1099misc
                ChangeResults = ucIrsForm1099misc.Changes
            Case IrsFormType.FormW2
                ChangeResults = ucIrsFormw2.Changes
            Case IrsFormType.f1098
                ChangeResults = IrsForm1098UC1.Changes
            Case IrsFormType.F3921
                ChangeResults = IrsForm3921UC1.Changes
            Case IrsFormType.F3922
                ChangeResults = IrsForm3922UC1.Changes
            Case IrsFormType.f1098t
                ChangeResults = IrsForm1098TUC1.changes
            Case IrsFormType.F1099int
                ChangeResults = IrsForm1099intUC1.Changes
            Case IrsFormType.F1099oid
                ChangeResults = IrsForm1099oidUC1.Changes
            Case IrsFormType.FormW2G
                ChangeResults = IrsFormW2gUC1.changes
            Case IrsFormType.FormW2C
                ChangeResults = IrsFormW2CUC1.Changes
            Case IrsFormType.f5498esa
                ChangeResults = IrsForm5498ESAUC1.Changes
            Case IrsFormType.F1098E
                ChangeResults = IrsForm1098EUC1.Changes
            Case IrsFormType.F5498sa
                ChangeResults = IrsForm5498SaUC1.Changes
            Case IrsFormType.f5498
                ChangeResults = IrsForm5498UC1.Changes
            Case IrsFormType.f1099c
                ChangeResults = IrsForm1099CUC1.Changes
            Case IrsFormType.f1099ltc
                ChangeResults = IrsForm1099LtcUC1.Changes
            Case IrsFormType.f1099Sa
                ChangeResults = IrsForm1099SaUC1.Changes
            Case IrsFormType.f1099cap
                ChangeResults = IrsForm1099CAPUC1.Changes
            Case IrsFormType.f1099A
                ChangeResults = IrsForm1099AUC1.Changes
            Case IrsFormType.f1099Q
                ChangeResults = IrsForm1099QUC1.Changes
            Case IrsFormType.F1099patr
                ChangeResults = IrsForm1099PATRUC1.Changes
            Case IrsFormType.f1099b
                ChangeResults = IrsForm1099BUC1.Changes
            Case IrsFormType.f1095B
                ChangeResults = IrsForm1095BUC1.Changes
            Case IrsFormType.F1099DIV
                ChangeResults = IrsForm1099divUC1.Changes
            Case IrsFormType.f1099s
                ChangeResults = IrsForm1099SUC1.Changes
            Case IrsFormType.F1099R
                ChangeResults = IrsForm1099RUC1.Changes
            Case IrsFormType.f1099g
                ChangeResults = IrsForm1099GUC1.Changes
            Case IrsFormType.f1095C
                ChangeResults = IrsForm1095CUC1.Changes
        End Select

        ' No is the default button, so pressing Enter lets the New action continue rather than
        ' return to the form.
        If ChangeResults Then
            deleteChangeResult = MyMsg.xMsgBox("You have unsaved data. Click Save on the form screen to save your data and continue.", EnumUtil.GetEnumDescription(SelectedIrsForm), MyMsg.FlagType.MsgBoxYesNo + MyMsg.FlagType.MsgBoxExclamation, MyMsg.DefaultButton.Second, 0, 0, "Yes", "No", Nothing)
        End If

        Return deleteChangeResult
    End Function

    ''' <summary>
    ''' Toggles Panel1 of the split container. The caption names the next action, so after
    ''' collapsing it reads "&lt;-- Show Selectors".
    ''' </summary>
    Private Sub btnResizeDisplaySections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResizeDisplaySections.Click
        splitcontainerMain.Panel1Collapsed = Not splitcontainerMain.Panel1Collapsed
        btnResizeDisplaySections.Text = String.Format("<-- {0} Selectors", If(splitcontainerMain.Panel1Collapsed, "Show", "Hide"))
    End Sub

End Class
