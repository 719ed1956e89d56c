' Handles the ready-for-filing grid on the DataList form. Clicking a row loads the matching IRS
' form control with the recipient, filer and transaction ids, and the delete button removes that
' record through the same control. The click and delete paths first call UnsavedPopup. A result of
' 6 puts the grid's current cell back on the previously stored recipient/transaction row and stops
' there. The fields _selectedRecipientId and _selectedtransId, set on a click, are what later
' clicks and deletes search for; the same popup result also blocks closing the form.
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums

Partial Friend Class DataList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when a filer with a nonzero Id is selected. A click on a ready row makes it the
    ''' loaded record and enables editing, printing and deleting. The not-ready grid's selection is
    ''' cleared so only one grid shows a selection.
    ''' </summary>
    Private Sub dgvRecipFormsReadyForFiling_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRecipFormsReadyForFiling.CellClick
        Dim gridrow As DataGridViewRow
        If Not SelectedFiler Is Nothing Then
            If Not SelectedFiler.Id = 0 Then
                ' A result of 6 abandons the click. The loop finds the row whose column 0 matches
                ' the stored recipient id and whose column 5 matches the stored transaction id,
                ' and makes its column 1 the current cell, so the highlight returns to the record
                ' still loaded. If no row matches, the grid stays where the click put it.
                If UnsavedPopup() = 6 Then
                    For Each gridrow In dgvRecipFormsReadyForFiling.Rows
                        If gridrow.Cells(0).Value = _selectedRecipientId AndAlso gridrow.Cells(5).Value = _selectedtransId Then
                            dgvRecipFormsReadyForFiling.CurrentCell = gridrow.Cells(1)
                            dgvRecipFormsNotReadyForFiling.ClearSelection()
                            Exit For
                        End If
                    Next
                    Exit Sub
                End If
                ' Only real form types reach the loading code. For NotSelected, Filer, Recipient,
                ' RecipFdfil and None, the Else branch clears the ready grid's selection instead.
                If Not (SelectedIrsForm = IrsFormType.NotSelected OrElse SelectedIrsForm = IrsFormType.Filer OrElse
                   SelectedIrsForm = IrsFormType.Recipient OrElse SelectedIrsForm = IrsFormType.RecipFdfil OrElse
                   SelectedIrsForm = IrsFormType.None) AndAlso Not SelectedFiler.Id = 0 Then

                    dgvRecipFormsNotReadyForFiling.ClearSelection()
                    ' The ids are read from the clicked grid and kept in fields. They are the pair
                    ' that the restore loops here and in cmdDelete_Click search for, so they must
                    ' be set before any later popup result of 6 can put the selection back.
                    _selectedRecipientId = dgvGetRecipientVM(sender)
                    _selectedtransId = dgvClientIdVM(sender)
                    If Not SelectedFiler Is Nothing Then CurrentFilerId = SelectedFiler.Id
                    ' Buttons switch to an existing-record mode: Delete is shown and enabled, and
                    ' Cancel is hidden and disabled.
                    cmdCompPrint.Enabled = True
                    btnSave.Enabled = True
                    cmdDelete.Enabled = True
                    cmdDelete.Visible = True
                    CmdCancel.Enabled = False
                    CmdCancel.Visible = False
                    cmdDelete.Enabled = True
                    cmdNew.Enabled = True
                    ' Each handled type passes the same recipient, filer and transaction ids to
                    ' its own control's SetViewModel. Types with empty cases (1096, 1098C, 1098Q,
                    ' 1099K, 1099SB, 5498SEP) load nothing, even though the buttons above are
                    ' already enabled.
                    Select Case SelectedIrsForm
                        Case IrsFormType.Form1095BUC
                            IrsForm1095BUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1095CUC
                            IrsForm1095CUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1096
                        Case IrsFormType.Form1098UC
                            IrsForm1098UC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1098C
                        Case IrsFormType.Form1098EUC
                            IrsForm1098EUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1098Q
                        Case IrsFormType.Form1098TUC
                            IrsForm1098TUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099AUC
                            IrsForm1099AUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099BUC
                            IrsForm1099BUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099CUC
                            IrsForm1099CUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099CAPUC
                            IrsForm1099CAPUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099DIVUC
                            IrsForm1099divUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099GUC
                            IrsForm1099GUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099INTUC
                            IrsForm1099intUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099K
                        Case IrsFormType.Form1099LTCUC
                            IrsForm1099LtcUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099Misc
                            ucIrsForm1099misc.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099OIDUC
                            IrsForm1099oidUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099PatrUC
                            IrsForm1099PATRUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099QUC
                            IrsForm1099QUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099SB
                        Case IrsFormType.Form1099RUC
                            IrsForm1099RUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099SUC
                            IrsForm1099SUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form1099SAUC
                            IrsForm1099SaUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form3921UC
                            IrsForm3921UC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form3922UC
                            IrsForm3922UC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form5498UC
                            IrsForm5498UC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form5498ESAUC
                            IrsForm5498ESAUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.Form5498SEP
                        Case IrsFormType.Form5498SAUC
                            IrsForm5498SaUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.FormW2
                            ucIrsFormw2.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.FormW2CUC
                            IrsFormW2CUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                        Case IrsFormType.FormW2GUC
                            IrsFormW2gUC1.SetViewModel(_selectedRecipientId, CurrentFilerId, _selectedtransId)
                    End Select
                Else
                    dgvRecipFormsReadyForFiling.ClearSelection()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refresh repaints the two grids each time the form gains focus; it does not rebind or reload
    ''' their rows.
    ''' </summary>
    Private Sub DataList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        dgvRecipFormsNotReadyForFiling.Refresh()
        dgvRecipFormsReadyForFiling.Refresh()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim mrow As DataGridViewRow
        ' Same guard as the grid click: a result of 6 restores the current cell to the stored
        ' recipient/transaction row and nothing is deleted.
        If UnsavedPopup() = 6 Then
            For Each mrow In dgvRecipFormsReadyForFiling.Rows
                If mrow.Cells(0).Value = _selectedRecipientId AndAlso mrow.Cells(5).Value = _selectedtransId Then
                    dgvRecipFormsReadyForFiling.CurrentCell = mrow.Cells(1)
                    dgvRecipFormsNotReadyForFiling.ClearSelection()
                    Exit For
                End If
            Next
            Exit Sub
        End If
        ' Deleting needs at least one selected row in the ready grid; otherwise the handler
        ' returns with the buttons unchanged.
        If dgvRecipFormsReadyForFiling.SelectedRows.Count < 1 Then Exit Sub
        ' The delete goes to the control for the current form type. Types without a case here
        ' delete nothing but still reach the recount and button reset below.
        Select Case SelectedIrsForm
            Case IrsFormType.Form1099Misc
                ucIrsForm1099misc.Delete()
            Case IrsFormType.FormW2
                ucIrsFormw2.Delete()
            Case IrsFormType.Form1098UC
                IrsForm1098UC1.Delete()
            Case IrsFormType.Form3921UC
                IrsForm3921UC1.Delete()
            Case IrsFormType.Form3922UC
                IrsForm3922UC1.Delete()
            Case IrsFormType.Form1098TUC
                IrsForm1098TUC1.Delete()
            Case IrsFormType.Form1099INTUC
                IrsForm1099intUC1.Delete()
            Case IrsFormType.Form1099SAUC
                IrsForm1099SaUC1.Delete()
            Case IrsFormType.FormW2GUC
                IrsFormW2gUC1.Delete()
            Case IrsFormType.FormW2CUC
                IrsFormW2CUC1.Delete()
            Case IrsFormType.Form1099OIDUC
                IrsForm1099oidUC1.Delete()
            Case IrsFormType.Form5498ESAUC
                IrsForm5498ESAUC1.Delete()
            Case IrsFormType.Form5498SAUC
                IrsForm5498SaUC1.Delete()
            Case IrsFormType.Form5498UC
                IrsForm5498UC1.Delete()
            Case IrsFormType.Form1098EUC
                IrsForm1098EUC1.Delete()
            Case IrsFormType.Form1099CUC
                IrsForm1099CUC1.Delete()
            Case IrsFormType.Form1099CAPUC
                IrsForm1099CAPUC1.Delete()
            Case IrsFormType.Form1099AUC
                IrsForm1099AUC1.Delete()
            Case IrsFormType.Form1099QUC
                IrsForm1099QUC1.Delete()
            Case IrsFormType.Form1099PatrUC
                IrsForm1099PATRUC1.Delete()
            Case IrsFormType.Form1099BUC
                IrsForm1099BUC1.Delete()
            Case IrsFormType.Form1095BUC
                IrsForm1095BUC1.Delete()
            Case IrsFormType.Form1095CUC
                IrsForm1095CUC1.Delete()
            Case IrsFormType.Form1099LTCUC
                IrsForm1099LtcUC1.Delete()
            Case IrsFormType.Form1099DIVUC
                IrsForm1099divUC1.Delete()
            Case IrsFormType.Form1099SUC
                IrsForm1099SUC1.Delete()
            Case IrsFormType.Form1099RUC
                IrsForm1099RUC1.Delete()
            Case IrsFormType.Form1099GUC
                IrsForm1099GUC1.Delete()
        End Select
        ' After each delete attempt, SetRecordCount receives each grid paired with its count
        ' panel, so the counts reflect the grids after CollectingRecipients runs.
        CollectingRecipients()
        _vm.SetRecordCount(dgvRecipFormsNotReadyForFiling, pnlCount1, dgvRecipFormsReadyForFiling, pnlCount2)
        ' With the record removed, Cancel, Delete, Save and New are disabled. A later click on a
        ' ready row re-enables Delete, Save and New, but not Cancel.
        CmdCancel.Enabled = False
        cmdDelete.Enabled = False
        btnSave.Enabled = False
        cmdNew.Enabled = False
    End Sub

    Private Sub DataList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' UnsavedPopup decides the close: a result of 6 keeps the form open, and any other result
        ' lets it close.
        If UnsavedPopup() = 6 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub DataList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Once the form has closed, the quick help picture on the MDI host is shown again.
        MdiHost.picQuickHelp.Visible = True
    End Sub

End Class
