' Fills the payer block of the 1099-INT control from the filer table and handles the void,
' corrected and state boxes. Payer data moves from the first row of _BaseIrsFormVM.DtFiler into
' the view model's ParentFilerVm, and from there into the text boxes. Any nested objects that are
' missing are created along the way. The state boxes are checked against the payer's state ID list
' from StateCodeVM.GetStateByStateCode, looked up by payerId. Typing a known code fills its ID,
' leaving with an unknown code clears it and opens the StateId dialog, and leaving an ID box warns
' when the ID differs from the stored one.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsForm1099intUC
    Inherits System.Windows.Forms.UserControl

#Region "Fill Entity Data"

#Region "Fill Payer Data"

    ''' <summary>
    ''' Only row 0 of DtFiler is read. When the table is empty the payer boxes stay as they were,
    ''' though a blank RecipientVM is still created so later code can use CurrRecipientVm.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If

        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then

            ' ParentFilerVm, EntityAddress and Phone are each created only when absent, so the
            ' assignments below never reach through Nothing and existing objects are reused.
            If Me._VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If

            ' The TaxId column is decrypted before it is stored, so the view model and the box
            ' both hold the readable value.
            Me._VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString))
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString
            txtTaxpayerNo.Text = Me._VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with a space. An empty EntityName2 leaves a trailing
            ' space, for example "Acme Corp ".
            txtFilerName.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityName1 + " " + Me._VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()

            ' With City "Austin", state "TX" and postal "78701", the else branch gives "Austin,
            ' TX, <country>, 78701", where the country is the name GetCountry returns for the
            ' code. With an empty state, this branch gives "Austin,  <country>, 78701".
            If String.IsNullOrEmpty(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + " " + Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City + ", " + Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince + ", " + Me._VM.GetCountry(Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) + ", " + Me._VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If
            If Me._VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                Me._VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            End If
            Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            txtFilerPhone.Text = Me._VM.CurrRecipientVm.ParentFilerVm.Phone.Number

            ' The kind of payer and kind of employer are copied into the view model only; no box
            ' here shows them.
            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            Me._VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString

            ' The Id is assigned last. CInt throws if filerId is not integer text, and by then
            ' every other payer field has already been set.
            Me._VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Clears only the recipient name, TIN, address and company boxes. The payer boxes and amounts
    ''' are left untouched.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()

        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtFederalNum.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
        txtCompanyName.Text = String.Empty


    End Sub

#End Region

    Private Sub txtForeignOrUSpossession_TextChanged(sender As Object, e As EventArgs) Handles txtForeignOrUSpossession.TextChanged
    End Sub

    ''' <summary>
    ''' On Yes, the record is deleted before the parent reloads its recipients, so the list no
    ''' longer shows it. The form is then reset, the change flag is cleared, and the control and
    ''' Save are disabled. On No the box is unchecked. That change raises CheckedChanged again, but
    ''' Checked is now False, so no second prompt appears.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked Then
            If MsgBox("Are you sure you want to delete this 1099INT transaction?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "1098T") = MsgBoxResult.Yes Then
                Me.Delete()
                ' TryCast yields Nothing when the parent form is not a DataList.
                Dim pageParent = TryCast(ParentForm, DataList)
                pageParent.CollectingRecipients()
                Me.ResetTaxData()
                Me.bChange = False

                pageParent.IrsForm1099intUC1.Enabled = False
                pageParent.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub txtState2_TextChanged(sender As Object, e As EventArgs) Handles txtState2.TextChanged
    End Sub

    ''' <summary>
    ''' Shows the view model's message when focus enters the second state box while the first state
    ''' and its ID are both filled. It only informs the user; focus and input are not blocked.
    ''' </summary>
    Private Sub txtState2_Enter(sender As Object, e As EventArgs) Handles txtState2.Enter
        If txtState1.Text.Trim() <> "" Then
            If txtStateIDNo1.Text.Trim() <> "" Then
                MsgBox(_VM.SecondStateDataMessage(), MsgBoxStyle.Critical, "1099-INT")
            End If
        End If
    End Sub

    ''' <summary>
    ''' On each key release the typed code is looked up for this payer. When it matches, the ID box
    ''' is overwritten with the first row's trimmed StateID, which is queried a second time to read
    ''' it.
    ''' </summary>
    Private Sub txtState1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState1.KeyUp
        Dim vm As New StateCodeVM()
        If vm.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo1.Text = vm.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub
    Private Sub txtState2_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState2.KeyUp
        Dim vm As New StateCodeVM()
        If vm.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo2.Text = vm.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub
    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so the dialog opens only when a click leaves the
    ''' box checked, not when it is unchecked.
    ''' </summary>
    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click
        If chkIsCorrected.Checked = True Then
            Dim CorrectMessage As New CorrectMessage
            CorrectMessage.ShowDialog(Me)
        End If
    End Sub
    Private Sub txtState1_TextChanged(sender As Object, e As EventArgs) Handles txtState1.TextChanged
    End Sub

    ''' <summary>
    ''' An unknown code shows a message, clears the box and opens the modal StateId dialog for this
    ''' payer, which is disposed after it closes. The second lookup uses the box text as it stands
    ''' then and fills the ID only when the ID box is empty, so an ID the user typed is kept.
    ''' </summary>
    Private Sub txtState1_Leave(sender As Object, e As EventArgs) Handles txtState1.Leave
        If txtState1.Text.Trim() <> "" Then
            Dim vm As New StateCodeVM()
            If vm.GetStateByStateCode(txtState1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState1.Text = ""
                Dim stateId As New StateId(payerId)
                stateId.ShowDialog(Me)
                stateId.Dispose()
            End If
            If vm.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
                If txtStateIDNo1.Text.Trim() = "" Then
                    txtStateIDNo1.Text = vm.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares the trimmed ID with the stored StateID of the first state. A mismatch only warns
    ''' and keeps the entered value; an empty ID or an unknown state gives no message.
    ''' </summary>
    Private Sub txtStateIdNo1_Leave(sender As Object, e As EventArgs) Handles txtStateIDNo1.Leave

        Dim vm As New StateCodeVM()
        If vm.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            If txtStateIDNo1.Text.Trim() <> "" And txtStateIDNo1.Text.Trim() <> vm.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim() Then
                MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the first state box, applied to the second state and ID pair.
    ''' </summary>
    Private Sub txtState2_Leave(sender As Object, e As EventArgs) Handles txtState2.Leave
        If txtState2.Text.Trim() <> "" Then
            Dim vm As New StateCodeVM()
            If vm.GetStateByStateCode(txtState2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState2.Text = ""
                Dim stateId As New StateId(payerId)
                stateId.ShowDialog(Me)
                stateId.Dispose()
            End If
            If vm.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
                If txtStateIDNo2.Text.Trim() = "" Then
                    txtStateIDNo2.Text = vm.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same check as the first ID box, made against the stored StateID of the second
    ''' state.
    ''' </summary>
    Private Sub txtStateId2_Leave(sender As Object, e As EventArgs) Handles txtStateIDNo2.Leave

        Dim vm As New StateCodeVM()
        If vm.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            If txtStateIDNo2.Text.Trim() <> "" And txtStateIDNo2.Text.Trim() <> vm.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim() Then
                MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
            End If
        End If
    End Sub

End Class
