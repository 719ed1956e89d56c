' Loads the payer's details for a W-2G entry into the view model and the payer text boxes. It also
' handles the void checkbox, amount formatting, and the state name and state ID boxes. Payer data
' is read from the first row of the shared filer table in _BaseIrsFormVM and copied into
' _VM.CurrRecipientVm.ParentFilerVm before it is shown. The state boxes look up the payer's state
' list through StateCodeVM using payerId, so payerId must be set before those events fire. Voiding
' calls back into the parent DataList form to refresh its recipients and disable the editor.
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Partial Public Class IrsFormW2gUC
    Inherits System.Windows.Forms.UserControl

#Region "Variable"

#End Region


#Region "Form Events"

    ''' <summary>
    ''' Only the first filer row is read. If the table is empty, nothing is copied, although a blank
    ''' RecipientVM may already have been created. Missing child objects are created on demand so
    ''' the assignments below never reach through a null parent.
    ''' </summary>
    Private Sub FillPayerData()

        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm()
            End If
            ' Each column's string form must be convertible by CBool or CInt. If it is not, the
            ' conversion throws and the rest of the copy is skipped.
            _VM.CurrRecipientVm.ParentFilerVm.IsTaxIdSsn = CBool(_BaseIrsFormVM.DtFiler.Rows(0)("IsTaxIdSSN").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.BusinessEntityId = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("Id").ToString())
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr((DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0)("TaxId").ToString())))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0)("EntityName2").ToString()
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStreetLine2").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0)("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0)("AddressPostalCode").ToString()
            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM()
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0)("Phone").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0)("CompKindOfEmployer").ToString()
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two names are joined with one space, so "North" and "Ltd" show as "North Ltd".
            ' An empty second name leaves a trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1.ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2.ToString()
            ' The state box is overwritten only when the column has a value, so an earlier entry
            ' survives an empty column.
            If (Not String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince)) Then
                txtFilerAddressState.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince
            End If
            ' City, country and postal code share one box, for example "Austin, US, 73301".
            txtFilerCityCodeCountry.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number.ToString()
            ' Id is set a second time, now from the filerId column. After this method, Id holds
            ' filerId while BusinessEntityId keeps the Id column value.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0)("filerId").ToString())
        End If
    End Sub

#End Region

#Region "Form Can Change Event"
    ''' <summary>
    ''' Clears only the recipient name, tax ID and address boxes; the payer and state boxes keep
    ''' their values.
    ''' </summary>
    Private Sub ResetOnlyRecipientData()
        txtRecipientNameFirst.Text = String.Empty
        txtRecipientNameMiddleInitial.Text = String.Empty
        txtRecipientNameLast.Text = String.Empty
        txtRecipientNameSuffix.Text = String.Empty
        txtWindowTaxId.Text = String.Empty
        txtRecipientAddressLine1.Text = String.Empty
        txtRecipientAddressLine2.Text = String.Empty
        txtRecipientAddressCityStateZip.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Answering No unchecks the box, which raises this handler again with Checked false, and that
    ''' call falls straight through.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked = True Then
            If MsgBox("Are you sure you want to delete this W-2G transaction?", CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo, MsgBoxStyle), "W2G") = MsgBoxResult.Yes Then
                Delete()
                ' After the delete, the parent list is refreshed, the tax boxes are reset and
                ' bChange is cleared so no pending-change flag remains; then the editor and its
                ' save button are disabled.
                Dim Parent = TryCast(ParentForm, DataList)
                Parent.CollectingRecipients()
                ResetTaxData()
                bChange = False
                Parent.IrsFormW2gUC1.Enabled = False
                Parent.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
            Exit Sub
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Commas are stripped before formatting, so "1,234.50" reaches ValidationList.FormatNumber as
    ''' "1234.50".
    ''' </summary>
    Private Sub AmtBox2_Leave(sender As System.Object, e As System.EventArgs)
        Dim AmtBox2 As TextBox = DirectCast(sender, TextBox)
        Dim strMaskNumber As String = AmtBox2.Text
        AmtBox2.MaxLength = 16
        Dim dtr As DateTime
        dtr.ToShortDateString()
        strMaskNumber = Replace(strMaskNumber, ",", "")
        AmtBox2.Text = ValidationList.FormatNumber(strMaskNumber, True)
    End Sub


    ''' <summary>
    ''' Runs on every key release and overwrites the state ID with the trimmed StateID of the first
    ''' matching row, so the ID follows the code as it is typed.
    ''' </summary>
    Private Sub txtStateName_KeyUp(sender As Object, e As KeyEventArgs) Handles txtStateName.KeyUp
        Dim StateCodeList As New StateCodeVM()
        If (StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows.Count > 0) Then
            txtStateId.Text = StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub


    Private Sub txtStateName_TextChanged(sender As Object, e As EventArgs) Handles txtStateName.TextChanged
    End Sub

    ''' <summary>
    ''' Unlike KeyUp, this fills the state ID only when the ID box is blank. An unknown code is
    ''' cleared, and the StateId dialog is shown modally for this payer so a list can be created.
    ''' </summary>
    Private Sub txtStateName_Leave(sender As Object, e As EventArgs) Handles txtStateName.Leave
        If (txtStateName.Text.Trim() <> "") Then
            Dim StateCodeList As New StateCodeVM()
            If (StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows.Count = 0) Then
                MsgBox("Please create State Id list for this payer in the State ID form.", MsgBoxStyle.Information, "State ID List")
                txtStateName.Text = ""
                Dim StateId As StateId = New StateId(payerId)
                StateId.ShowDialog(Me)
                StateId.Dispose()
            End If
            ' By this point an unknown code has been cleared, so this lookup uses the text now in
            ' the box, not the code that was typed.
            If (StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows.Count > 0) Then
                If (txtStateId.Text.Trim() = "") Then
                    txtStateId.Text = StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows(0)("StateID").ToString().Trim()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Warns when a non-blank ID differs from the stored StateID for the state; the typed value
    ''' stays in the box.
    ''' </summary>
    Private Sub txtStateId_Leave(sender As Object, e As EventArgs) Handles txtStateId.Leave
        Dim StateCodeList As New StateCodeVM()
        If (StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows.Count > 0) Then
            If (txtStateId.Text.Trim() <> "") And (txtStateId.Text.Trim() <> StateCodeList.GetStateByStateCode(txtStateName.Text, payerId).Rows(0)("StateID").ToString().Trim()) Then
                MsgBox("Please use the same State ID for this state.", MsgBoxStyle.Exclamation, "State ID")
                Return
            End If
        End If
    End Sub

End Class
