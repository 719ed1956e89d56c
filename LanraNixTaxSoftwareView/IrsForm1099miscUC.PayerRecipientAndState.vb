' Handles the payer, recipient, void and state-code fields of the 1099-MISC control. Clicks on
' payer or recipient text boxes open a modal Filer dialog. Afterwards the control reloads data
' through _VM in a fixed order: RetrievePayerData, then RetrieveRecipientData, then FillData to
' push the values into the controls. The parent DataList form's recipient grids are then rebuilt
' with CollectingRecipients and a row is reselected. ReadyFillNum carries a grid row index across
' that rebuild. State code and State ID boxes are checked against the payer's state list via
' StateCodeVM, keyed by payerId.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099miscUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Row index of the ready-for-filing grid's current cell, or 0 if it has none. It is taken at
    ''' the start of Recipient_Click when _VM.TransId is set, and used after the grid is rebuilt to
    ''' reselect the same row.
    ''' </summary>
    Dim ReadyFillNum As Int32
    ''' <summary>
    ''' Row index of the not-ready grid's current cell, or 0 if it has none. It is recorded only
    ''' when _VM.TransId is empty.
    ''' </summary>
    Dim FillNum As Int32

#Region " -- Event -- "

#Region " -- Payer Recipient -- "

    Private Sub Recipient_Click( _
                    ByVal sender As Object, _
                    ByVal e As System.EventArgs) _
            Handles txtRecipientNameFirst.Click, _
                    txtRecipientNameMiddleInitial.Click, _
                    txtRecipientNameLast.Click, _
                    txtRecipientNameSuffix.Click, _
                    txtRecipientTaxId.Click, _
                    txtRecipientAddressLine1.Click, _
                    txtRecipientAddressLine2.Click, _
                    txtRecipientAddressCityStateCountryPostalCode.Click, _
                    txtCompanyName.Click

        ' Whether a TransId exists decides which of the two grids' current row is remembered
        ' before any dialog runs.
        Dim _DataList = TryCast(ParentForm, DataList)
        If String.IsNullOrEmpty(_VM.TransId) Then
            If _DataList.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then FillNum = 0 Else FillNum = _DataList.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
        Else
            If _DataList.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then ReadyFillNum = 0 Else ReadyFillNum = _DataList.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
        End If

        ' If both the first name and company name are blank, no recipient is loaded, so the
        ' new/search dialog opens. Otherwise the existing recipient is edited.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            Dim _SearchReceipientWindow As New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, Nothing,
                                                          Filer.EntityTypeEnum.Recipient) With {
                                                                  .checkSave = "save",
                                                                  .StartPosition = FormStartPosition.CenterParent
                                                              }
            Dim Result As DialogResult = _SearchReceipientWindow.ShowDialog()
            ' Any result other than Cancel rebuilds the recipient lists, clears the payer and
            ' recipient fields, and disables this control.
            If Result <> Windows.Forms.DialogResult.Cancel Then
                TryCast(Me.ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Me.Enabled = False
            End If
            ' After the dialog closes, checkSave is switched to "return" and SaveData is called
            ' again. An empty result loads the first row of the not-ready grid instead.
            _SearchReceipientWindow.checkSave = "return"
            If _SearchReceipientWindow.SaveData().Count = 0 Then
                _DataList.CollectingRecipients()
                ' Guards Rows(0) and SelectedRows(0). With three rows, row 0 is selected and the
                ' current cell moves to column 1 of row 0. Column 0's value becomes RecipientId
                ' and is passed with the selected filer's Id to RetrieveRecipientData.
                If _DataList.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    _DataList.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim ob As Object = _DataList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = _DataList.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _DataList.dgvRecipFormsNotReadyForFiling.CurrentCell = _DataList.dgvRecipFormsNotReadyForFiling.Item(1, 0)
                    _VM.RetrieveRecipientData(ob, _DataList.SelectedFiler.Id)
                    FillData()
                End If
            End If
            _SearchReceipientWindow.Dispose()

        Else
            ' Edit path: a RecipientVM is built for the current RecipientId, and the Filer dialog
            ' opens in FW2Recipient mode with it.
            Dim oCurVM As RecipientVM = New RecipientVM(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim ef As Filer = New Filer(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm, oCurVM, Filer.EntityTypeEnum.FW2Recipient)
            ef.ShowDialog()
            ef.Dispose()

            ' Payer and recipient are re-read after the dialog closes, so any edits made there
            ' show up in the controls through FillData.
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()

            ' CollectingRecipients rebuilds the grids. For an existing transaction, the row saved
            ' in ReadyFillNum is then reselected and reloaded. For example, if row 2 was current
            ' before the click, row 2 is selected, the current cell becomes column 1 of row 2, and
            ' its column 0 value becomes RecipientId.
            _DataList.CollectingRecipients()

            If Not (String.IsNullOrEmpty(_VM.TransId)) Then
                _DataList.dgvRecipFormsReadyForFiling.Rows(ReadyFillNum).Selected = True
                _DataList.dgvRecipFormsReadyForFiling.CurrentCell = _DataList.dgvRecipFormsReadyForFiling.Item(1, ReadyFillNum)
                Dim ob As Object = _DataList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = _DataList.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RetrieveRecipientData(ob, _DataList.SelectedFiler.Id)
                FillData()
            End If
        End If
    End Sub

    Private Sub Payer_Click( _
                    ByVal sender As Object, _
                    ByVal e As System.EventArgs) _
                Handles txtFilerEntityName1.Click, txtFilerAddressLine1.Click, txtFilerAddressLine2.Click, _
                        txtFilerAddressCityStateZip.Click, txtFilerPhone.Click, _
                        txtFilerFederalTaxId.Click

        ' The payer dialog gets a fresh FilerVm for the current recipient's parent filer Id and
        ' opens in FFiler mode.
        Dim toFier As New FilerVm(_CurrMdiHostVM, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim _SearchPayerWindow As New Filer(_CurrMdiHostVM, toFier, Nothing,
                                              Filer.EntityTypeEnum.FFiler)
        ' Both combo boxes are bound to enum description lists, showing Value and storing Key. The
        ' binding is done before GetData runs on the dialog.
        With _SearchPayerWindow.cboKindOfPayer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
        With _SearchPayerWindow.cboKindOfEmployer
            .DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        _SearchPayerWindow.GetData()
        _SearchPayerWindow.StartPosition = FormStartPosition.CenterParent
        _SearchPayerWindow.ShowDialog(Me)
        _SearchPayerWindow.Dispose()
        ' With no recipient shown, the view model is reset for the parent filer. Otherwise payer
        ' and recipient are reloaded in the same order as in Recipient_Click.
        If String.IsNullOrEmpty(txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(txtCompanyName.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            FillData()
        End If
    End Sub

#End Region

#Region " -- Void -- "

    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        ' Checking Void asks for confirmation. Yes deletes the transaction, rebuilds the lists,
        ' clears the tax fields and bChange, and disables both this control and the parent Save
        ' button.
        If chkIsVoid.Checked Then
            If MsgBox("Are you sure you want to delete this 1099Misc transaction?", vbCritical + vbYesNo, "1099Misc") = MsgBoxResult.Yes Then
                Delete()
                Dim _DataList As DataList = TryCast(Me.ParentForm, DataList)
                _DataList.CollectingRecipients()
                ResetTaxData()
                bChange = False
                _DataList.ucIrsForm1099misc.Enabled = False
                _DataList.btnSave.Enabled = False
            Else
                ' Unchecking raises CheckedChanged again, but Checked is then False, so no prompt
                ' or delete follows.
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If

    End Sub

#End Region
#Region " -- statecode -- "
    ''' <summary>
    ''' On each key release, the first matching row's StateID fills the second State ID box. With no
    ''' match, the box keeps its text. The lookup runs twice when a match exists.
    ''' </summary>
    Private Sub txtStateCode2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStateCode2.KeyUp

        Dim oStateCodeVM As New StateCodeVM

        If oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 Then
            txtStateId2.Text = oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim

        End If


    End Sub
    ''' <summary>
    ''' Same lookup as txtStateCode2_KeyUp, applied to the first state code and State ID pair.
    ''' </summary>
    Private Sub txtStateCode1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStateCode1.KeyUp
        Dim oStateCodeVM As New StateCodeVM

        If oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 Then
            txtStateId1.Text = oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim
        End If

    End Sub

    ''' <summary>
    ''' The CorrectMessage dialog opens only when the box ends up checked after the click, not when
    ''' it is being cleared.
    ''' </summary>
    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click

        If chkIsCorrected.Checked Then
            Dim _SearchCorrectedWindow As New CorrectMessage
            _SearchCorrectedWindow.ShowDialog(Me)
        End If

    End Sub

    Private Sub txtStateCode1_TextChanged(sender As Object, e As EventArgs) Handles txtStateCode1.TextChanged

    End Sub

    ''' <summary>
    ''' Runs only for a nonblank code. If the payer has no list entry for the code, the user is
    ''' told, the code is cleared, and the StateId form opens for this payer. A second lookup then
    ''' fills the State ID only when it is blank, so a typed ID is never overwritten.
    ''' </summary>
    Private Sub txtStateCode1_Leave(sender As Object, e As EventArgs) Handles txtStateCode1.Leave
        If txtStateCode1.Text.Trim <> "" Then
            Dim oStateCodeVM As New StateCodeVM
            If oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", vbInformation + vbOKOnly, "State ID List")
                txtStateCode1.Text = ""
                Dim f As New StateId(payerId)
                f.ShowDialog(Me)
                f.Dispose()
            End If
            If oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 Then
                If txtStateId1.Text.Trim = "" Then
                    txtStateId1.Text = oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only warns when a nonblank State ID differs from the listed one; the text is left as
    ''' entered. The non-short-circuit And evaluates the lookup even when the box is blank.
    ''' </summary>
    Private Sub txtStateId1_Leave(sender As Object, e As EventArgs) Handles txtStateId1.Leave
        Dim oStateCodeVM As New StateCodeVM
        If oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 Then

            If txtStateId1.Text.Trim <> "" And txtStateId1.Text.Trim <> oStateCodeVM.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim Then
                MsgBox("Please use the same State ID for this state.", vbExclamation, "State ID")
            End If

        End If


    End Sub

    ''' <summary>
    ''' Mirrors txtStateCode1_Leave for the second state code, including clearing the code and
    ''' opening the StateId form when there is no match.
    ''' </summary>
    Private Sub txtStateCode2_Leave(sender As Object, e As EventArgs) Handles txtStateCode2.Leave
        If txtStateCode2.Text.Trim <> "" Then

            Dim oStateCodeVM As New StateCodeVM
            If oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", vbInformation + vbOKOnly, "State ID List")
                txtStateCode2.Text = ""
                Dim f As New StateId(payerId)
                f.ShowDialog(Me)
                f.Dispose()
            End If

            If oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 Then
                If txtStateId2.Text.Trim = "" Then
                    txtStateId2.Text = oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Mirrors txtStateId1_Leave for the second pair: it warns on a mismatch but does not change
    ''' the entered ID.
    ''' </summary>
    Private Sub txtStateId2_Leave(sender As Object, e As EventArgs) Handles txtStateId2.Leave
        Dim oStateCodeVM As New StateCodeVM
        If oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 Then
            If txtStateId2.Text.Trim <> "" And txtStateId2.Text.Trim <> oStateCodeVM.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim Then
                MsgBox("Please use the same State ID for this state.", vbExclamation, "State ID")
            End If
        End If

    End Sub
#End Region
#End Region
End Class
