' Loads the payer block of a 1099-B entry control from the first filer row and manages the
' recipient, date and state boxes beside it. FillPayerData copies that row into the current
' recipient's parent filer view model and mirrors it into read-only text boxes. The date boxes
' share the changeCode field: KeyDown records the key and TextChanged reads it to decide whether
' to insert slashes. The state handlers check each typed state code against the payer's state ID
' list through StateCodeVM, keyed by payerId. Checking the void box deletes the transaction and
' disables editing on the parent DataList form.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.EfileService

Partial Public Class IrsForm1099BUC
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Builds any missing view-model objects (recipient, filer, address, phone) before assigning
    ''' them. Only Rows(0) of DtFiler is read. If DtFiler has no rows, nothing is changed and the
    ''' payer boxes keep their previous text.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm
            End If
            ' The stored tax ID is held encrypted, so it is decrypted before it is shown in
            ' txtFederalNum.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' Joins the two name parts with one space, so an empty EntityName2 leaves a trailing
            ' space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()


            ' With no state the line reads City, then an empty state and a space, for example
            ' "Paris,  " followed by the country name, a comma and the postal code. With a state,
            ' each part is comma-separated, for example "Austin, TX, " followed by the country, a
            ' comma and the postal code.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then

                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " _
                                      & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " _
                                  & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " _
                                      & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode

            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " _
                                    & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " _
                                    & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " _
                                    & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            ' Payer and employer kinds and the filer Id are kept on the view model only and are
            ' not shown in any box.
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.Id = _BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString()

        End If


    End Sub
    ''' <summary>
    ''' Clears only the recipient text boxes. Payer boxes and tax amounts are left as they are;
    ''' ResetTaxData handles the amounts separately.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()


        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtTaxpayerNo.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
        txtCompanyName.Text = String.Empty

    End Sub

#Region "Transmitter Code"
    ''' <summary>
    ''' Despite its name, this handler runs on TextChanged. It skips the auto-slash when the last
    ''' key recorded by KeyDown was 8 (Backspace), so deleting a slash does not put it straight
    ''' back.
    ''' </summary>
    Private Sub txtDateAcquired_KeyUp(sender As Object, e As EventArgs) Handles txtDateSold.TextChanged, txtDateAcquired.TextChanged
        If Not (changeCode = 8 Or String.IsNullOrEmpty(sender.text)) Then
            sender.ForeColor = Color.Black
            ' Counts digits without slashes. For example, "12" has length 2 and becomes "12/", and
            ' "12/31" has length 4 and becomes "12/31/".
            If Replace(sender.text, "/", "").Length = 2 Or Replace(sender.text, "/", "").Length = 4 Then
                ' Setting Text here raises TextChanged again. The new text ends in "/", so this
                ' check stops a second slash from being added.
                If sender.text.Substring(sender.text.Length() - 1) = "/" = False Then
                    sender.Text = sender.Text + "/"
                    ' Moves the caret to the end so typing continues after the inserted slash.
                    sender.SelectionStart = Len(sender.Text)
                End If
            End If
        End If
    End Sub
    Private Sub dtpOrigination_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDateSold.KeyDown, txtDateAcquired.KeyDown
        ' Stores the key code for the TextChanged handler, which reads changeCode to detect
        ' Backspace.
        changeCode = e.KeyCode
    End Sub
    Private Sub dtpOrigination_Click(sender As Object, e As EventArgs) Handles txtDateSold.Click, txtDateAcquired.Click
        ' The placeholder text is cleared on the first click. Later clicks only restore the black
        ' text colour on both date boxes.
        If sender.text = "MM/DD/YYYY" Then
            sender.text = ""
            sender.ForeColor = Color.Black
        Else
            txtDateSold.ForeColor = Color.Black
            txtDateAcquired.ForeColor = Color.Black
        End If
    End Sub
#End Region
#Region "State Code"
    Private Sub chkIsVoid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsVoid.CheckedChanged

        ' Only checking the box prompts. Unchecking, including the programmatic uncheck below,
        ' raises this event again but does nothing.
        If chkIsVoid.Checked = True Then
            Dim result As MsgBoxResult = MsgBox("Are you sure you want to delete this 1099B transaction?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "1099B")
            If result = MsgBoxResult.Yes Then
                Delete()
                ' After the delete, the parent form reloads its recipient list. The entry control
                ' and Save button are then disabled until something re-enables them, and bChange
                ' is cleared so the deleted record is not treated as having unsaved edits.
                Dim frm As DataList = TryCast(Me.ParentForm, DataList)
                frm.CollectingRecipients()
                ResetTaxData()
                bChange = False
                CType(frm, DataList).IrsForm1099BUC1.Enabled = False
                CType(frm, DataList).btnSave.Enabled = False


            Else
                ' Answering No reverts the checkbox, so the transaction stays unvoided.
                chkIsVoid.CheckState = CheckState.Unchecked
                Exit Sub
            End If
        End If
    End Sub
    Private Sub txtState2_Enter(sender As Object, e As EventArgs) Handles txtState2.Enter
        ' The message is shown only when both state 1 and its ID are already filled.
        If txtState1.Text.Trim <> "" AndAlso txtStateIdNo1.Text.Trim <> "" Then
            MsgBox(_VM.SecondStateDataMessage, MsgBoxStyle.Critical, "1099-B")
        End If
    End Sub
    Private Sub txtState1_Enter(sender As Object, e As EventArgs) Handles txtState1.Enter
    End Sub

    Private Sub txtState1_Leave(sender As Object, e As EventArgs) Handles txtState1.Leave
        If txtState1.Text.Trim <> "" Then
            ' If state not found on the list then bring up the state ID form
            Dim oStateCodeVM = New StateCodeVM
            ' Each lookup is a fresh query by state code and payerId. It runs again after the
            ' dialog, because the StateId dialog may have added the state.
            If oStateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count() = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState1.Text = ""
                ' The dialog is modal, so execution continues only after it closes. It is then
                ' disposed explicitly.
                Dim cls1099RForm = New StateId(payerId)
                cls1099RForm.ShowDialog(Me)
                cls1099RForm.Dispose()
            End If
            ' If the state is found then copy its state ID info
            If oStateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
                ' A state ID the user has already typed is kept; only an empty box is filled from
                ' the first matching row.
                If txtStateIdNo1.Text.Trim = "" Then
                    txtStateIdNo1.Text = oStateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString.Trim()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only warns when the ID differs from the stored one. The typed value is neither changed nor
    ''' cleared. An empty ID, or a state not on the list, skips the check.
    ''' </summary>
    Private Sub txtStateIdNo1_Leave(sender As Object, e As EventArgs) Handles txtStateIdNo1.Leave
        ' Check if same state id for the same state
        Dim oStateCodeVM = New StateCodeVM
        If oStateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            ' Both sides are trimmed before comparing, so surrounding spaces alone never trigger
            ' the warning.
            If txtStateIdNo1.Text.Trim <> "" And txtStateIdNo1.Text.Trim <> oStateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString.Trim() Then
                MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as txtState1_Leave, applied to the second state and its ID box.
    ''' </summary>
    Private Sub txtState2_Leave(sender As Object, e As EventArgs) Handles txtState2.Leave
        If txtState2.Text.Trim <> "" Then
            ' If state not found on the list then bring up the state ID form
            Dim oStateCodeVM = New StateCodeVM
            If oStateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count() = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState2.Text = ""
                Dim cls1099RForm = New StateId(payerId)
                cls1099RForm.ShowDialog(Me)
                cls1099RForm.Dispose()
            End If
            ' If the state is found then copy its state ID info
            If oStateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
                If txtStateIdNo2.Text.Trim = "" Then
                    txtStateIdNo2.Text = oStateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString.Trim()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same check as txtStateIdNo1_Leave, applied to the second state.
    ''' </summary>
    Private Sub txtStateId2_Leave(sender As Object, e As EventArgs) Handles txtStateIdNo2.Leave
        ' Check if same state id for the same state
        Dim oStateCodeVM = New StateCodeVM
        If oStateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            If txtStateIdNo2.Text.Trim <> "" And txtStateIdNo2.Text.Trim <> oStateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString.Trim() Then
                MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Subscribed but empty, so state codes are validated only when the box loses focus.
    ''' </summary>
    Private Sub txtState1_TextChanged(sender As Object, e As EventArgs) Handles txtState1.TextChanged
    End Sub

#End Region
End Class
