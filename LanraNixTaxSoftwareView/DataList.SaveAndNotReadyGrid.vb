' Saves, resets and loads the IRS form editor that matches SelectedIrsForm. Each method dispatches
' to that form's user control through a Select Case, so a form type missing from one of those
' blocks gets no reset, no save or no load. btnSave_Click calls the control's Save and reads the
' returned dictionary: Nothing means stop, empty means success, and entries mean errors to show.
' After success it resets the editor, collects recipients, sets the buttons and refreshes both
' grid counts. The cell-click handler sets _selectedRecipientId and CurrentFilerId, then passes
' them to the control's SetNewViewModel, unless UnsavedPopup returns 6.
Imports System.ComponentModel
Imports CDS = LanraNix.TaxSoftware.Enums
Imports CRC = LanraNix.Utilities
Imports CRT = LanraNix.TaxSoftware
Imports CRV = LanraNix.TaxSoftware.ViewModel

Partial Friend Class DataList
    Inherits Form

    ''' <summary>
    ''' Clears the active editor through its ResetWithoutRecipient. W-3c and 1094-B have no case, so
    ''' nothing happens for them. 1096 only shows the filing-method controls and does not reset its
    ''' editor.
    ''' </summary>
    Private Sub ResetButton()
        Select Case SelectedIrsForm
            Case CDS.IrsFormType.IrsForm1099Misc
                Me.ucIrsForm1099misc.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsFormW2
                Me.ucIrsFormw2.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1098
                Me.IrsForm1098UC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm3921
                Me.IrsForm3921UC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm3922
                Me.IrsForm3922UC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1098T
                Me.IrsForm1098TUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Int
                Me.IrsForm1099intUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Sa
                Me.IrsForm1099SaUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Oid
                Me.IrsForm1099oidUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Ltc
                Me.IrsForm1099LtcUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsFormW2G
                Me.IrsFormW2gUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsFormW2C
                Me.IrsFormW2CUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm5498Esa
                Me.IrsForm5498ESAUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm5498Sa
                Me.IrsForm5498SaUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm5498
                Me.IrsForm5498UC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1098E
                Me.IrsForm1098EUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099C
                Me.IrsForm1099CUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Cap
                Me.IrsForm1099CAPUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099A
                Me.IrsForm1099AUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Q
                Me.IrsForm1099QUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Patr
                Me.IrsForm1099PATRUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099B
                Me.IrsForm1099BUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1095B
                Me.IrsForm1095BUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099Div
                Me.IrsForm1099divUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099S
                Me.IrsForm1099SUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099R
                Me.IrsForm1099RUC1.ResetWithoutRecipient()
            Case CDS.IrsFormType.IrsForm1099G
                Me.IrsForm1099GUC1.ResetWithoutRecipient()
            ' W-3 is one of two cases that also show the filing-method label and the e-file
            ' checkbox after the reset. The other is 1096.
            Case CDS.IrsFormType.IrsFormw3
                Me.ucIrsFormw3.ResetWithoutRecipient()
                Me.lbFilingMethod.Visible = True
                Me.cbGetEfile.Visible = True
            Case CDS.IrsFormType.IrsForm1094C
                Me.IrsForm1094CUC1.ResetWithoutRecipient()
            ' 1096 has no ResetWithoutRecipient call here. Its editor keeps its values, and only
            ' the filing-method controls become visible.
            Case CDS.IrsFormType.IrsForm1096
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True
            Case CDS.IrsFormType.IrsForm1095C
                Me.IrsForm1095CUC1.ResetWithoutRecipient()
        End Select
    End Sub

    ''' <summary>
    ''' Save's return value sets the path. Nothing skips the messages, the recipient collection and
    ''' the count refresh. An empty dictionary is success. A non-empty one holds messages that are
    ''' shown in a modal MessagePresenter.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Each matched case replaces this dictionary. If SelectedIrsForm matches no case, it stays
        ' non-null and empty, so the success branch below still runs with nothing saved.
        Dim dict As New Dictionary(Of String, String)
        Select Case SelectedIrsForm
            Case CDS.IrsFormType.IrsForm1099Misc
                dict = ucIrsForm1099misc.Save()
                ' The editor is reset only on a clean save (non-null and empty). After a failed or
                ' Nothing result the user's entries stay in place so they can be corrected. The
                ' same check repeats in each per-recipient case below.
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.ucIrsForm1099misc.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsFormW2
                dict = ucIrsFormw2.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.ucIrsFormw2.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1098
                dict = IrsForm1098UC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1098UC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm3921
                dict = IrsForm3921UC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm3921UC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm3922
                dict = IrsForm3922UC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm3922UC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm1098T
                dict = IrsForm1098TUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1098TUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm1099Int
                dict = IrsForm1099intUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099intUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm1099Sa
                dict = IrsForm1099SaUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099SaUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Oid
                dict = IrsForm1099oidUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099oidUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Ltc
                dict = IrsForm1099LtcUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099LtcUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsFormW2G
                dict = IrsFormW2gUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsFormW2gUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsFormW2C
                dict = IrsFormW2CUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsFormW2CUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm5498Esa
                dict = IrsForm5498ESAUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm5498ESAUC1.ResetWithoutRecipient()
                End If

            Case CDS.IrsFormType.IrsForm5498Sa
                dict = IrsForm5498SaUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm5498SaUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm5498
                dict = IrsForm5498UC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm5498UC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1098E
                dict = IrsForm1098EUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1098EUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099C
                dict = IrsForm1099CUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099CUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Cap
                dict = IrsForm1099CAPUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099CAPUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099A
                dict = IrsForm1099AUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099AUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Q
                dict = IrsForm1099QUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099QUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Patr
                dict = IrsForm1099PATRUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099PATRUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099B
                dict = IrsForm1099BUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099BUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1095B
                dict = IrsForm1095BUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1095BUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099Div
                dict = IrsForm1099divUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099divUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099S
                dict = IrsForm1099SUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099SUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099R
                dict = IrsForm1099RUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099RUC1.ResetWithoutRecipient()
                End If
            Case CDS.IrsFormType.IrsForm1099G
                dict = IrsForm1099GUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1099GUC1.ResetWithoutRecipient()
                End If
            ' W-3 shows the filing-method controls whether or not the save succeeded, because
            ' these two lines sit outside the success check.
            Case CDS.IrsFormType.IrsFormw3
                dict = ucIrsFormw3.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.ucIrsFormw3.ResetWithoutRecipient()
                End If
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True

            ' W-3c, 1096 and 1094-B have no reset after Save, so their editors keep the saved
            ' values on screen. 1094-C does reset.
            Case CDS.IrsFormType.IrsFormw3c
                dict = Me.IrsFormW3cUC1.Save

            Case CDS.IrsFormType.IrsForm1094C
                dict = IrsForm1094CUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1094CUC1.ResetWithoutRecipient()
                End If

            ' 1096 shows the filing-method controls after Save whatever the result, and never
            ' resets its editor.
            Case CDS.IrsFormType.IrsForm1096
                dict = IrsForm1096UC1.Save()
                lbFilingMethod.Visible = True
                cbGetEfile.Visible = True

            Case CDS.IrsFormType.IrsForm1094B
                dict = IrsForm1094Bvb1.Save()

            Case CDS.IrsFormType.IrsForm1095C
                dict = IrsForm1095CUC1.Save()
                If dict IsNot Nothing AndAlso dict.Count = 0 Then
                    Me.IrsForm1095CUC1.ResetWithoutRecipient()
                End If
        End Select

        ' A Nothing result from Save ends the handler here. No message appears, the buttons keep
        ' their state and the counts are not refreshed.
        If dict IsNot Nothing Then
            If dict.Count > 0 Then
                ' ShowDialog blocks, so the dictionary is emptied only after the user closes the
                ' error window. The next save then starts from a fresh result in any case.
                Dim errMsgForm = New MessagePresenter(dict)
                errMsgForm.StartPosition = FormStartPosition.CenterParent
                errMsgForm.Text = "Error Message"
                errMsgForm.ShowDialog()
                ' Removing the "[Validation]" key before Clear leaves the same end state. The
                ' dictionary is empty either way.
                dict.Remove("[Validation]")
                dict.Clear()
            Else
                ' The summary or transmittal types 1096, W-3c, 1094-B and 1094-C skip
                ' CollectingRecipients. Every other type, including W-3, collects recipients after
                ' a clean save.
                If Not (SelectedIrsForm = CDS.IrsFormType.IrsForm1096 Or SelectedIrsForm = CDS.IrsFormType.IrsFormw3c Or SelectedIrsForm = CDS.IrsFormType.IrsForm1094B Or SelectedIrsForm = CDS.IrsFormType.IrsForm1094C) Then
                    CollectingRecipients()
                End If

                ' After a clean W-3 or 1094-C save, the company combo goes back to its first
                ' entry. Setting SelectedIndex to 0 needs at least one item in cboCompany. Focus
                ' then moves to the not-ready grid and the filing-method controls are shown again.
                If SelectedIrsForm = CDS.IrsFormType.IrsFormw3 Or SelectedIrsForm = CDS.IrsFormType.IrsForm1094C Then
                    Me.cboCompany.SelectedIndex = 0
                    dgvRecipFormsNotReadyForFiling.Focus()
                    Me.lbFilingMethod.Visible = True
                    Me.cbGetEfile.Visible = True
                End If

                ' After any clean save, Cancel, Delete and New are disabled and Save stays
                ' enabled. The grid click handler below sets the same Cancel, Delete and Save
                ' states.
                Me.CmdCancel.Enabled = False
                Me.cmdDelete.Enabled = False
                Me.btnSave.Enabled = True
                Me.cmdNew.Enabled = False
            End If
            ' The record counts for both grids are refreshed after the error path and the success
            ' path alike. Only a Nothing result skips this.
            _vm.SetRecordCount(dgvRecipFormsNotReadyForFiling, pnlCount1, dgvRecipFormsReadyForFiling, pnlCount2)
        End If

    End Sub

    ''' <summary>
    ''' Loads the clicked recipient's form into the matching editor. A prior unsaved-changes prompt
    ''' can cancel the switch.
    ''' </summary>
    Private Sub dgvRecipFormsNotReadyForFiling_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRecipFormsNotReadyForFiling.CellClick
        ' Clicks are ignored until a filer with a non-zero Id is selected. Without this guard,
        ' SelectedFiler.Id would be read on Nothing, and Id 0 would load editors against no filer.
        If SelectedFiler Is Nothing OrElse SelectedFiler.Id = 0 Then
            Exit Sub
        End If
        ' When UnsavedPopup returns 6, the clicked recipient is not loaded. The loop finds the row
        ' whose first cell equals the current _selectedRecipientId and makes column 1 of that row
        ' the current cell, so the highlight returns to the record still being edited. If no row
        ' matches, the loop ends and nothing changes.
        If UnsavedPopup() = 6 Then
            For Each row As DataGridViewRow In dgvRecipFormsNotReadyForFiling.Rows
                If row.Cells(0).Value = _selectedRecipientId Then
                    dgvRecipFormsNotReadyForFiling.CurrentCell = row.Cells(1)
                    Exit Sub
                End If
            Next
        Else
            ' Clearing the ready-for-filing grid's selection leaves only one grid showing a
            ' highlighted recipient.
            dgvRecipFormsReadyForFiling.ClearSelection()
            ' The recipient id comes from the grid that raised the event through
            ' dgvGetRecipientVM. It is stored in _selectedRecipientId so a later prompt can
            ' restore this row.
            _selectedRecipientId = dgvGetRecipientVM(sender)
            If SelectedFiler IsNot Nothing Then
                ' CurrentFilerId is refreshed from the selected filer before any editor is loaded,
                ' so each SetNewViewModel call below gets the current filer's id.
                CurrentFilerId = SelectedFiler.Id
            End If
            ' Button state for a loaded existing record: Print and Save are enabled, Delete is
            ' visible but disabled, and Cancel is disabled and hidden.
            Me.cmdCompPrint.Enabled = True
            Me.btnSave.Enabled = True
            Me.cmdDelete.Enabled = False
            Me.cmdDelete.Visible = True
            Me.CmdCancel.Enabled = False
            Me.CmdCancel.Visible = False
            Select Case SelectedIrsForm
                ' 1096, 1094-B, 1094-C and W-3 have an empty case. Clicking a recipient row loads
                ' no editor for these types.
                Case CDS.IrsFormType.IrsForm1096, CDS.IrsFormType.IrsForm1094B, CDS.IrsFormType.IrsForm1094C, CDS.IrsFormType.IrsFormw3
                Case CDS.IrsFormType.IrsForm1099Misc
                    ' Each per-recipient editor gets the recipient and filer ids through
                    ' SetNewViewModel and loads its own view model from them. The same call
                    ' repeats in each per-recipient case below.
                    Me.ucIrsForm1099misc.SetNewViewModel(_selectedRecipientId, CurrentFilerId)
                Case CDS.IrsFormType.IrsFormW2
                    Me.ucIrsFormw2.SetNewViewModel(_selectedRecipientId, CurrentFilerId)
                Case CDS.IrsFormType.IrsForm1098
                    Me.IrsForm1098UC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm3921
                    Me.IrsForm3921UC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm3922
                    Me.IrsForm3922UC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1098T
                    Me.IrsForm1098TUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Int
                    Me.IrsForm1099intUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsFormW2G
                    Me.IrsFormW2gUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsFormW2C
                    Me.IrsFormW2CUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Sa
                    Me.IrsForm1099SaUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Oid
                    Me.IrsForm1099oidUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm5498Esa
                    Me.IrsForm5498ESAUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm5498Sa
                    Me.IrsForm5498SaUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm5498
                    Me.IrsForm5498UC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1098E
                    Me.IrsForm1098EUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099C
                    Me.IrsForm1099CUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Cap
                    Me.IrsForm1099CAPUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Ltc
                    Me.IrsForm1099LtcUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099A
                    Me.IrsForm1099AUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Q
                    Me.IrsForm1099QUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Patr
                    Me.IrsForm1099PATRUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099B
                    Me.IrsForm1099BUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1095B
                    Me.IrsForm1095BUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099Div
                    Me.IrsForm1099divUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099S
                    Me.IrsForm1099SUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099R
                    Me.IrsForm1099RUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)

                Case CDS.IrsFormType.IrsForm1099G
                    Me.IrsForm1099GUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)
                Case CDS.IrsFormType.IrsFormw3c
                    ' W-3c is loaded differently. SetViewModel gets the filer id and the result of
                    ' GetFillingMethod(), not the clicked recipient's id, so the row clicked does
                    ' not change what it shows.
                    IrsFormW3cUC1.SetViewModel(CurrentFilerId, GetFillingMethod())
                Case CDS.IrsFormType.IrsForm1095C
                    ' 1095-C follows the per-recipient pattern. Form types not listed in this
                    ' Select Case load nothing when a row is clicked.
                    IrsForm1095CUC1.SetNewViewModel(_selectedRecipientId, CurrentFilerId)
            End Select
        End If
    End Sub

End Class
