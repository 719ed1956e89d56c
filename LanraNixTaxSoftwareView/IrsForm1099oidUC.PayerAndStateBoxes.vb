' Fills the payer (filer) section of a 1099-OID entry control and handles the void checkbox and
' the two state/state-ID box pairs. FillPayerData copies the first row of the shared filer table
' into the current recipient's parent filer view model, creating any missing view-model objects
' first, and then shows those values in the payer text boxes. The state handlers query StateCodeVM
' by state code and the payerId field: key presses and leaving a state box fill in the stored
' state ID, and leaving an ID box warns when it differs from the stored one. Voiding deletes the
' record and then updates the parent DataList form.
Partial Public Class IrsForm1099oidUC
    Inherits System.Windows.Forms.UserControl

    Private Sub FillPayerData()

        ' Each missing object on the path to the filer's address and phone is created on demand,
        ' so the assignments below never dereference Nothing.
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New ViewModel.RecipientVM()
        End If

        ' Only row 0 of the shared filer table is read. When the table is empty, nothing is
        ' assigned and the payer text boxes keep whatever they already showed.
        If ViewModel._BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New ViewModel.FilerVm()
            End If

            ' The tax ID is stored encrypted in the table, so it is decrypted before it goes into
            ' the view model and the text box.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(Utilities.DataEncryption.Decrypt(ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString()))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()

            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New ViewModel.AddressInfo()
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            ' The two branches differ only in the separator after the state: a space when the
            ' state is empty, a comma otherwise. For example, city "Austin", state "TX" and postal
            ' code "78701" produce "Austin, TX, " followed by the GetCountry result for the
            ' country code, then ", 78701".
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) = True Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New ViewModel.PhoneNumberVM()
            End If

            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
            ' CInt throws if the filerId column holds an empty or non-numeric string.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(ViewModel._BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If

    End Sub

    ''' <summary>
    ''' Clears only the recipient name, TIN, address and company boxes, leaving the payer and amount
    ''' fields as they are.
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

    Private Sub chkIsVoid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsVoid.CheckedChanged

        ' Only a change to checked does anything. Setting the box back to unchecked in the No
        ' branch raises this event again, but that second call falls through without prompting.
        If chkIsVoid.Checked = True Then
            Dim result = MsgBox("Are you sure you want to delete this 1099OID transaction?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "1099OID")
            If result = MsgBoxResult.Yes Then
                ' Once the record is deleted, the parent DataList reloads its recipient list, the
                ' tax fields are cleared, and bChange is reset so no unsaved-change state remains.
                ' The control and its Save button are then disabled until another record is
                ' chosen.
                Delete()
                Dim frm As DataList
                frm = TryCast(Me.ParentForm, DataList)
                frm.CollectingRecipients()
                ResetTaxData()
                bChange = False
                frm.IrsForm1099oidUC1.Enabled = False
                frm.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every key release and overwrites the state ID box with the first stored ID for the
    ''' typed code and this payer. The lookup is run twice, once to test for rows and once to read
    ''' the value.
    ''' </summary>
    Private Sub txtState1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtState1.KeyUp
        Dim objState As New ViewModel.StateCodeVM
        If objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows.Count > 0 Then
            Me.txtStateIDNo1.Text = objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub
    Private Sub txtState2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtState2.KeyUp
        Dim objState As New ViewModel.StateCodeVM
        If objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows.Count > 0 Then
            Me.txtStateIDNo2.Text = objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub

    Private Sub txtState1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState1.TextChanged

    End Sub

    ''' <summary>
    ''' A blank state box is skipped. For an unknown code, the box is cleared and the StateId dialog
    ''' is shown modally for this payer, then disposed. The lookup is run again afterwards against
    ''' the current text.
    ''' </summary>
    Private Sub txtState1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState1.Leave
        If Not Me.txtState1.Text.Trim() = "" Then
            Dim objState As New ViewModel.StateCodeVM
            If objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", 64 + 0, "State ID List")
                Me.txtState1.Text = ""
                Dim objStateId As StateId = New StateId(payerId)
                objStateId.ShowDialog(Me)
                objStateId.Dispose()
            End If
            ' Fills the ID only when the ID box is blank, so an ID the user typed or one already
            ' set by KeyUp is left in place.
            If objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows.Count > 0 AndAlso Me.txtStateIDNo1.Text.Trim() = "" Then
                Me.txtStateIDNo1.Text = objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only warns. The differing ID stays in the box, and there is no warning when the ID is blank
    ''' or the state has no stored entry. The non-short-circuit And evaluates both comparisons, but
    ''' each is a plain string test.
    ''' </summary>
    Private Sub txtStateIdNo1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateIDNo1.Leave
        Dim objState As New ViewModel.StateCodeVM
        If objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows.Count > 0 AndAlso (Me.txtStateIDNo1.Text.Trim() <> "" And Me.txtStateIDNo1.Text.Trim() <> objState.GetStateByStateCode(Me.txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()) Then
            MsgBox("Please use the same State ID for this state.", 48 + 0, "State ID")
        End If
    End Sub
    ''' <summary>
    ''' Mirrors txtState1_Leave for the second state box and its ID box.
    ''' </summary>
    Private Sub txtState2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState2.Leave

        If Not Me.txtState2.Text.Trim() = "" Then
            Dim objState As New ViewModel.StateCodeVM
            If objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", 64 + 0, "State ID List")
                Me.txtState2.Text = ""
                Dim objStateId As StateId = New StateId(payerId)
                objStateId.ShowDialog(Me)
                objStateId.Dispose()
            End If
            If objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows.Count > 0 AndAlso Me.txtStateIDNo2.Text.Trim() = "" Then
                Me.txtStateIDNo2.Text = objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors txtStateIdNo1_Leave for the second state and ID pair: it warns when a nonblank ID
    ''' differs from the stored one.
    ''' </summary>
    Private Sub txtStateId2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateIDNo2.Leave
        Dim objState As New ViewModel.StateCodeVM
        If objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows.Count > 0 AndAlso (Me.txtStateIDNo2.Text.Trim() <> "" And Me.txtStateIDNo2.Text.Trim() <> objState.GetStateByStateCode(Me.txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()) Then
            MsgBox("Please use the same State ID for this state.", 48 + 0, "State ID")
        End If
    End Sub
End Class
