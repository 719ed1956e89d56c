' Fills and checks the payer (filer) and state sections of a 1099-DIV entry control, and handles
' its void and corrected check boxes. Payer data is read from the first filer row of the base
' form's view model into the current recipient's parent filer view model, then shown in the text
' boxes. State handlers look up the payer's saved state IDs through StateCodeVM, keyed by the
' state code typed and payerId. A missing state list sends the user to the StateId dialog. Voiding
' deletes the record and then updates the parent DataList form.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.WinForms
Imports LanraNix.Utilities.WinForms.Controllers

Partial Public Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Creates the recipient, filer, address and phone objects as needed, so later steps never
    ''' write into a Nothing reference.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If
        ' Only the first filer row is used. With no rows, the view model and payer boxes stay as
        ' they were.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If
            ' The stored tax ID is decrypted before it goes into the view model and the box, so
            ' both hold the readable value.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString

            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with one space. An empty second part leaves a trailing
            ' space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString

            ' When the state is empty, the text uses a space instead of a comma after the state
            ' slot. For example, City "Toronto", no state and postal "M5V" gives "Toronto,
            ' <country>, M5V". With state "ON" it gives "Toronto, ON, <country>, M5V".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " &
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " &
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If


            If (_VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            ' CInt raises an exception if filerId is blank or not numeric, after the other filer
            ' fields have already been set.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
    End Sub

    ''' <summary>
    ''' Clears only the recipient boxes. Payer, state and amount boxes keep their values.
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

    ''' <summary>
    ''' Acts only when the box becomes checked. On confirmation it deletes the record, refreshes the
    ''' parent's recipient list and clears the tax boxes. It then resets the change flag and
    ''' disables this control and the parent's Save button.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked Then
            If MsgBox("Are you sure you want to delete this 1099Div transaction?", vbCritical + vbYesNo, "1099Div") = vbYes Then
                Me.Delete()
                ' Expects the parent form to be a DataList, since its recipient list, embedded
                ' control and Save button are used below.
                Dim dfrm1099 As DataList = TryCast(Me.ParentForm, DataList)
                dfrm1099.CollectingRecipients()
                ResetTaxData()
                Me.bChange = False
                dfrm1099.IrsForm1099divUC1.Enabled = False
                dfrm1099.btnSave.Enabled = False
            Else
                ' Unchecking raises CheckedChanged again. That call does nothing because Checked
                ' is then False.
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the view model's second-state message whenever the user enters the second state box
    ''' while the first state and its ID are both filled.
    ''' </summary>
    Private Sub txtState2_Enter(sender As Object, e As EventArgs) Handles txtState2.Enter
        If txtState1.Text.Trim <> "" AndAlso txtStateIDNo1.Text.Trim <> "" Then
            MsgBox(_VM.SecondStateDataMessage(), MsgBoxStyle.Critical, "1099-DIV")
        End If
    End Sub

    ''' <summary>
    ''' Runs the lookup on every key press. A match overwrites the ID box, unlike the Leave handler,
    ''' which fills only a blank ID.
    ''' </summary>
    Private Sub txtState1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState1.KeyUp
        Dim StateCodeVM As StateCodeVM = New StateCodeVM()
        If StateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo1.Text = StateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim
        End If
    End Sub

    Private Sub txtState2_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState2.KeyUp
        Dim StateCodeVM As StateCodeVM = New StateCodeVM()
        If StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            txtStateIDNo2.Text = StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim
        End If
    End Sub

    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click
        If chkIsCorrected.Checked Then
            Dim objMsg As New CorrectMessage
            objMsg.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' When the state code has no saved entry for this payer, the user is told, the code is cleared
    ''' and the modal StateId dialog opens for the payer.
    ''' </summary>
    Private Sub txtState1_Leave(sender As Object, e As EventArgs) Handles txtState1.Leave
        If Not txtState1.Text.Trim = "" Then
            Dim StateCodeVM As StateCodeVM
            StateCodeVM = New StateCodeVM()
            If StateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState1.Text = ""
                Dim StateId As New StateId(payerId)
                StateId.ShowDialog(Me)
                StateId.Dispose()
            End If
            ' Re-queries with the current text, which is blank if the dialog path cleared it. An
            ' ID the user already typed is never replaced.
            If StateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
                If (txtStateIDNo1.Text.Trim = "") Then
                    txtStateIDNo1.Text = StateCodeVM.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first state's Leave handler, applied to the second state and ID boxes.
    ''' </summary>
    Private Sub txtState2_Leave(sender As Object, e As EventArgs) Handles txtState2.Leave
        If Not txtState2.Text.Trim = "" Then
            Dim StateCodeVM As StateCodeVM
            StateCodeVM = New StateCodeVM()
            If StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtState2.Text = ""
                Dim StateId As New StateId(payerId)
                StateId.ShowDialog(Me)
                StateId.Dispose()
            End If
            If StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
                If (txtStateIDNo2.Text.Trim = "") Then
                    txtStateIDNo2.Text = StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only warns when the typed ID differs from the saved one. The typed value is kept. For
    ''' example, saved "123" and typed "456" warns, while a blank box does not.
    ''' </summary>
    Private Sub txtStateId2_Leave(sender As Object, e As EventArgs) Handles txtStateIDNo2.Leave
        Dim StateCodeVM As StateCodeVM
        StateCodeVM = New StateCodeVM()
        If StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            If ((txtStateIDNo2.Text.Trim <> "") And (txtStateIDNo2.Text.Trim <> StateCodeVM.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim)) Then
                MsgBox("Please use the same State ID for this state.", vbExclamation + vbOKOnly, "State ID")
            End If
        End If
    End Sub
End Class
