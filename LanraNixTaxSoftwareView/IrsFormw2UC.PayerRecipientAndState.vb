' Wires the payer, recipient and state-code boxes of the W-2 user control to edit dialogs and
' lookups, then pushes the results back into the view model and the parent DataList grids.
' Clicking a recipient box opens a Filer dialog, either to add a recipient when the first name and
' city line are blank or to edit the current one. Afterwards the grids are reloaded and a row
' reselected, so _VM and the text boxes show the same record. Clicking a payer box edits the
' filer, then reloads either the payer alone, clearing the recipient and tax fields, or both
' through FillData. FillPayerData copies the first row of _BaseIrsFormVM.DtFiler into the view
' model and payer boxes, and payerId, set by SetNewViewModelByBtn, scopes every state-code lookup.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
Imports System.Windows.Forms


Partial Public Class IrsFormw2UC
    Inherits System.Windows.Forms.UserControl

#Region "Text Box Events"
    ''' <summary>
    ''' Row index of the ready-for-filing grid's current cell, taken when a recipient box is clicked
    ''' on a form that has a TransId; after the grids are refreshed the row at this position is
    ''' selected again and its recipient reloaded. Zero when the grid has no current cell.
    ''' </summary>
    Private _readyFillNum As Integer
    ''' <summary>
    ''' Row index of the not-ready grid's current cell, taken in the same way when TransId is empty;
    ''' zero when no cell is current.
    ''' </summary>
    Private _fillNum As Integer

    ''' <summary>
    ''' Shared handler for every recipient box. A blank form leads to creating a recipient;
    ''' otherwise the recipient in _VM.RecipientId is edited.
    ''' </summary>
    Private Sub Recipient_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
txtRecipientAddressCityStateZip.Click, txtRecipientAddressLine1.Click, txtRecipientAddressLine2.Click,
txtRecipientNameFirst.Click, txtRecipientNameLast.Click, txtRecipientNameMiddleInitial.Click,
txtRecipientNameSuffix.Click, txtRecipientSSN.Click

        ' Requires the host form to be a DataList, since every grid access below goes through
        ' objbutton.
        Dim objbutton As DataList = TryCast(ParentForm, DataList)
        ' TransId decides which grid's current position is remembered: empty uses the not-ready
        ' grid, non-empty the ready grid.
        If String.IsNullOrEmpty(_VM.TransId) Then
            If objbutton.dgvRecipFormsNotReadyForFiling.CurrentCell Is Nothing Then
                _fillNum = 0
            Else
                _fillNum = objbutton.dgvRecipFormsNotReadyForFiling.CurrentCell.RowIndex
            End If
        Else
            If objbutton.dgvRecipFormsReadyForFiling.CurrentCell Is Nothing Then
                _readyFillNum = 0
            Else
                _readyFillNum = objbutton.dgvRecipFormsReadyForFiling.CurrentCell.RowIndex
            End If
        End If
        ' A blank first name together with a blank city/state/zip line is taken to mean no
        ' recipient is loaded.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtRecipientAddressCityStateZip.Text) Then
            ' The dialog starts with checkSave set to "save" for its modal session.
            Dim myfiler As New Filer(Me._currMdiHostVm, _VM.CurrRecipientVm.ParentFilerVm, Nothing, Filer.EntityTypeEnum.Recipient) With {
                .checkSave = "save", ' check the button clicked , either save or return
                .StartPosition = FormStartPosition.CenterParent
            }

            ' Any result other than Cancel refreshes the recipient lists, clears the payer and
            ' recipient fields and disables this control.
            If myfiler.ShowDialog() <> DialogResult.Cancel Then
                TryCast(ParentForm, DataList).CollectingRecipients()
                ResetPayerAndRecipientData()
                Enabled = False
            End If
            ' After the dialog closes, checkSave is switched to "return" and SaveData is called
            ' once more; an empty message dictionary is treated as success.
            myfiler.checkSave = "return"
            Dim messagelist As Dictionary(Of String, String) = myfiler.SaveData()
            myfiler.Dispose()
            If messagelist.Count = 0 Then
                objbutton.CollectingRecipients()

                ' On success the first not-ready row is selected and made current at column 1, and
                ' the id in its cell 0 drives RecipientId, RetrieveRecipientData and FillData.
                If objbutton.dgvRecipFormsNotReadyForFiling.Rows.Count > 0 Then
                    objbutton.dgvRecipFormsNotReadyForFiling.Rows(0).Selected = True
                    Dim number As Object = objbutton.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value
                    _VM.RecipientId = CInt(objbutton.dgvRecipFormsNotReadyForFiling.SelectedRows(0).Cells(0).Value)
                    objbutton.dgvRecipFormsNotReadyForFiling.CurrentCell = objbutton.dgvRecipFormsNotReadyForFiling(1, 0)
                    _VM.RetrieveRecipientData(CInt(number), objbutton.SelectedFiler.Id)
                    Me.FillData()
                    Return
                End If
            End If
        Else
            ' Edit path: a fresh RecipientVM for _VM.RecipientId goes to the dialog in
            ' FW2Recipient mode; the dialog result is not checked, so payer and recipient are
            ' re-read and the form refilled every time.
            Dim recipientvm As New RecipientVM(_currMdiHostVm, _VM.CurrRecipientVm.ParentFilerVm, _VM.RecipientId)
            Dim myfiler2 As New Filer(_currMdiHostVm, _VM.CurrRecipientVm.ParentFilerVm, recipientvm, Filer.EntityTypeEnum.FW2Recipient)

            myfiler2.ShowDialog()
            myfiler2.Dispose()
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            Me.FillData()

            ' After CollectingRecipients, a form with a TransId reselects the ready row at
            ' _readyFillNum and reloads its recipient; e.g. if row 3 was current before the click,
            ' row 3 is selected and the id in its cell 0 is shown.
            objbutton.CollectingRecipients()
            If Not String.IsNullOrEmpty(_VM.TransId) Then
                objbutton.dgvRecipFormsReadyForFiling.Rows(_readyFillNum).Selected = True
                objbutton.dgvRecipFormsReadyForFiling.CurrentCell = objbutton.dgvRecipFormsReadyForFiling(1, _readyFillNum)
                Dim number As Object = objbutton.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value
                _VM.RecipientId = CInt(objbutton.dgvRecipFormsReadyForFiling.SelectedRows(0).Cells(0).Value)
                _VM.RetrieveRecipientData(CInt(number), objbutton.SelectedFiler.Id)
                Me.FillData()
            End If
        End If
    End Sub


    Private Sub Payer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtFilerAddressLine1.Click,
        txtFilerAddressLine2.Click, txtFilerAddressCityStateZip.Click, txtFilerName.Click, txtFilerPhone.Click,
        txtFilerEIN.Click
        ' The dialog gets a new FilerVm built from the current payer's id, and both combos are
        ' bound to enum description lists (Key as value, Value as display text) before GetData is
        ' called.
        Dim newFiler As New FilerVm(Me._currMdiHostVm, _VM.CurrRecipientVm.ParentFilerVm.Id)
        Dim myfiler As New Filer(Me._currMdiHostVm, newFiler, Nothing, Filer.EntityTypeEnum.FFiler)
        myfiler.cboKindOfPayer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfPayerEnum)()
        myfiler.cboKindOfPayer.DisplayMember = "Value"
        myfiler.cboKindOfPayer.ValueMember = "Key"
        myfiler.cboKindOfEmployer.DataSource = EnumUtil.GetListEnumDescriptions(Of KindOfEmployerEnum)()
        myfiler.cboKindOfEmployer.DisplayMember = "Value"
        myfiler.cboKindOfEmployer.ValueMember = "Key"

        myfiler.GetData()
        myfiler.StartPosition = FormStartPosition.CenterParent

        myfiler.ShowDialog(Me)
        myfiler.Dispose()
        ' Same blank-recipient test as Recipient_Click: with no recipient only the payer is
        ' refreshed and recipient and tax fields cleared; otherwise payer and recipient are
        ' re-read and the whole form refilled.
        If String.IsNullOrEmpty(Me.txtRecipientNameFirst.Text) AndAlso String.IsNullOrEmpty(Me.txtRecipientAddressCityStateZip.Text) Then
            SetNewViewModelByBtn(_VM.CurrRecipientVm.ParentFilerVm.Id)
        Else
            _VM.RetrievePayerData(_VM.CurrRecipientVm.ParentFilerVm.Id)
            _VM.RetrieveRecipientData(_VM.CurrRecipientVm.Id, _VM.CurrRecipientVm.ParentFilerVm.Id)
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Puts the form on the given payer with an empty recipient: stores payerId for state lookups,
    ''' reloads and shows the payer, clears recipient and tax fields, marks it unchanged and enables
    ''' it. filer is ByRef but only read.
    ''' </summary>
    Public Sub SetNewViewModelByBtn(ByRef filer As Integer)
        payerId = filer
        _VM.RetrievePayerData(filer)
        FillPayerData()
        ResetOnlyRecipientData()
        ResetTaxData()
        BChange = False
        Enabled = True
    End Sub

    ''' <summary>
    ''' Reads only row 0 of DtFiler; with no rows no text box changes, though an empty
    ''' CurrRecipientVm is still created when missing.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then _VM.CurrRecipientVm = New RecipientVM
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then _
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm

            ' TaxId is held encrypted in the table and decrypted before it reaches the view model
            ' and the EIN box.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString

            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()

            txtFilerEIN.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The name joins both parts with a space, so an empty EntityName2 leaves a trailing
            ' space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " &
                                _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.
                    EntityAddress = New AddressInfo()
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            ' The city line depends on StateOrProvince. With city Springfield, state IL and postal
            ' 62701 it reads "Springfield, IL, " then the GetCountry result and ", 62701"; with an
            ' empty state it becomes "Springfield,  " (two spaces) then the country and ", 62701".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince _
                                               & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince _
                                               & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            ' Kind of payer and kind of employer are kept as the stored strings, not converted to
            ' the enums the payer dialog lists.
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()

            ' CInt throws if filerId is empty or not numeric.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
    End Sub

    ''' <summary>
    ''' Clears only the recipient boxes; payer boxes and view model objects are left as they are.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()
        txtRecipientSSN.Text = String.Empty
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
    End Sub
#End Region


#Region "W2 Boxes"

#End Region


    ''' <summary>
    ''' Checking the box asks to delete the transaction; unchecking does nothing. Declining resets
    ''' the box, which raises this handler again with Checked false, so that second call exits
    ''' without action.
    ''' </summary>
    Private Sub cbIsVoid_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbIsVoid.CheckedChanged
        If cbIsVoid.Checked Then
            If MsgBox("Are you sure you want to delete this W-2 transaction?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "W-2") = MsgBoxResult.Yes Then
                Me.Delete()
                Dim dataListAlias As DataList = TryCast(Me.ParentForm, DataList)
                dataListAlias.CollectingRecipients()
                ResetTaxData()
                Me.BChange = False
                ' After deletion the W-2 control and the DataList Save button are both disabled.
                dataListAlias.ucIrsFormw2.Enabled = False
                dataListAlias.btnSave.Enabled = False
            Else
                cbIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the first state id on every key release as soon as the typed code matches a state for
    ''' this payer; a match overwrites any id already typed.
    ''' </summary>
    Private Sub txtStateCode1_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtStateCode1.KeyUp
        Dim objState As New StateCodeVM
        If objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 Then
            txtStateId1.Text = objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim
        End If

    End Sub
    ''' <summary>
    ''' Same as txtStateCode1_KeyUp for the second state row.
    ''' </summary>
    Private Sub txtStateCode2_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtStateCode2.KeyUp
        Dim objState As New StateCodeVM
        If objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 Then
            txtStateId2.Text = objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim
        End If
    End Sub

    ''' <summary>
    ''' When a non-blank code has no state id entry for this payer, the code is cleared and the
    ''' StateId dialog is opened for payerId so the list can be created.
    ''' </summary>
    Private Sub txtStateCode1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtStateCode1.Leave
        If Not (txtStateCode1.Text.Trim = "") Then
            Dim objState As New StateCodeVM
            If objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtStateCode1.Text = ""
                Dim objfrm As New StateId(payerId)
                objfrm.ShowDialog(Me)
                objfrm.Dispose()
            End If
            ' The lookup runs again on the box's current text, and the id is filled only when the
            ' id box is blank, so an id the user typed is kept.
            If objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 AndAlso txtStateId1.Text.Trim = "" Then
                txtStateId1.Text = objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim
            End If
        End If
    End Sub
    Private Sub txtStateId1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtStateId1.Leave
        Dim objState As New StateCodeVM
        ' Only warns when a non-blank id differs, after trimming, from the one stored for the
        ' code; the entered id stays. And evaluates both sides, but only after AndAlso has
        ' confirmed a row exists, so Rows(0) is always present.
        If objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows.Count > 0 AndAlso (Not (txtStateId1.Text.Trim = "") And Not (txtStateId1.Text.Trim = objState.GetStateByStateCode(txtStateCode1.Text, payerId).Rows(0)("StateID").ToString.Trim)) Then
            MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
        End If
    End Sub
    ''' <summary>
    ''' Counterpart of txtStateCode1_Leave for the second state row.
    ''' </summary>
    Private Sub txtStateCode2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtStateCode2.Leave
        If Not (txtStateCode2.Text.Trim = "") Then
            Dim objState As New StateCodeVM
            If objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtStateCode2.Text = ""
                Dim objfrm As New StateId(payerId)
                objfrm.ShowDialog(Me)
                objfrm.Dispose()
            End If
            If objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 AndAlso txtStateId2.Text.Trim = "" Then
                txtStateId2.Text = objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counterpart of txtStateId1_Leave for the second state row.
    ''' </summary>
    Private Sub txtStateId2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtStateId2.Leave
        Dim objState As New StateCodeVM
        If objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows.Count > 0 AndAlso (Not (txtStateId2.Text.Trim = "") And Not (txtStateId2.Text.Trim = objState.GetStateByStateCode(txtStateCode2.Text, payerId).Rows(0)("StateID").ToString.Trim)) Then
            MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
        End If
    End Sub
    Private Sub txtStateCode1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtStateCode1.TextChanged

    End Sub
End Class
