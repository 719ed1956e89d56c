' Fills the payer section of a 1099-R entry control from the first row of the filer table and
' clears the recipient text boxes. It also limits what can be typed into the amount boxes, keeps
' the two distribution checkboxes from both being checked, and handles voiding a transaction. The
' two state boxes are checked against a per-payer state ID list through StateCodeVM, looked up by
' state code and payerId. Leaving a state box with a code that has no entry clears the box and
' opens the StateId dialog for that payer. The matching state ID fills the ID box, and a differing
' ID only gets a warning.
Imports System.Math
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm1099RUC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Creates any missing view-model objects on demand, so repeated calls reuse the same objects.
    ''' Only row 0 of DtFiler is read, and when the table has no rows nothing is changed. TaxId is
    ''' decrypted before it is stored and shown.
    ''' </summary>
    Private Sub FillPayerData()
        If _VM.CurrRecipientVm Is Nothing Then
            _VM.CurrRecipientVm = New RecipientVM()
        End If

        If _VM.DtFiler.Rows.Count > 0 Then
            If _VM.CurrRecipientVm.ParentFilerVm Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm = New LanraNix.TaxSoftware.ViewModel.FilerVm()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = Utilities.DataEncryption.Decrypt(_VM.DtFiler.Rows(0)("TaxId").ToString)
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _VM.DtFiler.Rows(0)("EntityName1").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _VM.DtFiler.Rows(0)("EntityName2").ToString
            txtFederalNum.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' The two name parts are joined with a space, so an empty EntityName2 leaves a
            ' trailing space in the box.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2
            If _VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New LanraNix.TaxSoftware.ViewModel.AddressInfo()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _VM.DtFiler.Rows(0)("AddressStreetLine1").ToString
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _VM.DtFiler.Rows(0)("AddressStreetLine2").ToString
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _VM.DtFiler.Rows(0)("AddressCountryCode").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _VM.DtFiler.Rows(0)("AddressCity").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _VM.DtFiler.Rows(0)("AddressStateOrProvince").ToString
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _VM.DtFiler.Rows(0)("AddressPostalCode").ToString
            ' With an empty state the pieces are still joined, using a space before the country.
            ' For example, "Toronto", "", "CA", "M5V" gives "Toronto,  CA, M5V". With a state,
            ' "Austin", "TX", "US", "78701" gives "Austin, TX, US, 78701".
            If (String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince)) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                " " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince &
                 ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If _VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New LanraNix.TaxSoftware.ViewModel.PhoneNumberVM()
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _VM.DtFiler.Rows(0)("Phone").ToString
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _VM.DtFiler.Rows(0)("CompKindOfPayer").ToString
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _VM.DtFiler.Rows(0)("CompKindOfEmployer").ToString
            ' CInt throws if the filerId column is empty or not numeric, and by then the earlier
            ' fields have already been assigned.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_VM.DtFiler.Rows(0)("filerId").ToString)

        End If
    End Sub

    ''' <summary>
    ''' Clears only the recipient name, TIN, address and company boxes. Payer, amount and state
    ''' fields keep their values.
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
    ''' <summary>
    ''' Shared by the seven amount boxes. Setting Handled drops the keystroke, so only digits,
    ''' backspace and periods reach the box. The number of periods is not limited here.
    ''' </summary>
    Private Sub IrsForm1099BUC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmtSecurities.KeyPress, txtAmtInsurance.KeyPress, txtAmtGrossDistribution.KeyPress, txtAmtTaxable.KeyPress, txtAmtFederalTax.KeyPress, txtAmtCapitalGain.KeyPress, txtAmtTotalContribution.KeyPress
        If Not Char.IsNumber(e.KeyChar) AndAlso e.KeyChar <> Chr(8) AndAlso e.KeyChar <> "." Then   ' Chr 8 Is BackSpace key
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Fires on user clicks only. Checking this box unchecks the total-distribution box, while
    ''' unchecking it changes nothing else. Assigning Checked back to itself leaves its state as it
    ''' was.
    ''' </summary>
    Private Sub IrsForm1099rUC_Deterclick(sender As Object, e As EventArgs) Handles chkIsNotDetermined.Click
        If chkIsNotDetermined.CheckState = CheckState.Checked Then
            chkIsNotDetermined.CheckState = CheckState.Checked
            chkIsTotalDistribution.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: checking total distribution unchecks the not-determined box.
    ''' </summary>
    Private Sub IrsForm1099rUC_Distclick(sender As Object, e As EventArgs) Handles chkIsTotalDistribution.Click
        If chkIsTotalDistribution.CheckState = CheckState.Checked Then
            chkIsTotalDistribution.CheckState = CheckState.Checked
            chkIsNotDetermined.CheckState = CheckState.Unchecked

        End If

    End Sub
    ''' <summary>
    ''' On Yes, the order is: delete the record, refresh the parent DataList's recipients, reset the
    ''' tax fields, clear bChange, then disable this control and the Save button. On No, unchecking
    ''' the box raises CheckedChanged again, but Checked is then False, so the prompt does not
    ''' repeat.
    ''' </summary>
    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        If chkIsVoid.Checked = True Then
            Dim x = MsgBox("Are you sure you want to delete this 1099R transaction?", vbCritical + vbYesNo, "1099R")
            If x = vbYes Then
                Delete()
                ' The parent form is expected to be a DataList; TryCast yields Nothing otherwise.
                Dim T = TryCast(Me.ParentForm, DataList)
                T.CollectingRecipients()
                ResetTaxData()
                bChange = False
                T.IrsForm1099RUC1.Enabled = False
                T.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub txtState1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtState1.KeyPress


    End Sub

    ''' <summary>
    ''' Runs on every key release. Whenever the typed text matches a code for this payer, the first
    ''' row's StateID overwrites whatever is in the ID box.
    ''' </summary>
    Private Sub txtState1_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState1.KeyUp
        Dim obj As New StateCodeVM
        If obj.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            txtStateIdNo1.Text = obj.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub

    Private Sub txtState2_KeyUp(sender As Object, e As KeyEventArgs) Handles txtState2.KeyUp
        Dim obj As New StateCodeVM
        If obj.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            txtStateIdNo2.Text = obj.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
        End If
    End Sub

    ''' <summary>
    ''' Shows the CorrectMessage dialog modally only when the click leaves the box checked.
    ''' </summary>
    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click
        If chkIsCorrected.Checked = True Then
            Dim win As New CorrectMessage
            win.ShowDialog(Me)
        End If

    End Sub


    Private Sub txtState1_TextChanged(sender As Object, e As EventArgs) Handles txtState1.TextChanged

    End Sub

    ''' <summary>
    ''' A blank or whitespace-only code skips all checks. An unknown code shows a message, empties
    ''' the box and opens the StateId dialog for payerId. The dialog is disposed after it closes.
    ''' </summary>
    Private Sub txtState1_Leave(sender As Object, e As EventArgs) Handles txtState1.Leave
        If txtState1.Text.Trim() <> "" Then
            Dim obj As New StateCodeVM
            If obj.GetStateByStateCode(txtState1.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", vbInformation, "State ID List")
                txtState1.Text = ""
                Dim Win As New StateId(payerId)
                Win.ShowDialog(Me)
                Win.Dispose()
            End If

            ' The lookup runs again on the current text. The ID box is filled only when it is
            ' empty, so an ID the user typed is kept.
            If obj.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
                If txtStateIdNo1.Text.Trim() = "" Then
                    txtStateIdNo1.Text = obj.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only warns when a non-blank ID differs from the stored one; the text is left as entered. If
    ''' the state code has no entry, nothing is checked.
    ''' </summary>
    Private Sub txtStateIdNo1_Leave(sender As Object, e As EventArgs) Handles txtStateIdNo1.Leave
        Dim obj As New StateCodeVM
        If obj.GetStateByStateCode(txtState1.Text, payerId).Rows.Count > 0 Then
            If txtStateIdNo1.Text.Trim() <> "" And txtStateIdNo1.Text.Trim() <> obj.GetStateByStateCode(txtState1.Text, payerId).Rows(0)("StateID").ToString().Trim() Then
                MsgBox("Please use the same State ID for this state.", vbExclamation, "State ID")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first state box, applied to txtState2 and txtStateIdNo2.
    ''' </summary>
    Private Sub txtState2_Leave(sender As Object, e As EventArgs) Handles txtState2.Leave
        If txtState2.Text.Trim() <> "" Then
            Dim obj As New StateCodeVM
            If obj.GetStateByStateCode(txtState2.Text, payerId).Rows.Count = 0 Then
                MsgBox("Please create State Id list for this payer in the State ID form.", vbInformation, "State ID List")
                txtState2.Text = ""
                Dim Win As New StateId(payerId)
                Win.ShowDialog(Me)
                Win.Dispose()
            End If

            ' Fills the second ID box only when it is empty, so a user-entered value is not
            ' replaced.
            If obj.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
                If txtStateIdNo2.Text.Trim() = "" Then
                    txtStateIdNo2.Text = obj.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same check as for the first ID box, comparing txtStateIdNo2 against the first row stored for
    ''' txtState2.
    ''' </summary>
    Private Sub txtStateId2_Leave(sender As Object, e As EventArgs) Handles txtStateIdNo2.Leave
        Dim obj As New StateCodeVM
        If obj.GetStateByStateCode(txtState2.Text, payerId).Rows.Count > 0 Then
            If txtStateIdNo2.Text.Trim() <> "" And txtStateIdNo2.Text.Trim() <> obj.GetStateByStateCode(txtState2.Text, payerId).Rows(0)("StateID").ToString().Trim() Then
                MsgBox("Please use the same State ID for this state.", vbExclamation, "State ID")
            End If

        End If
    End Sub

    Private Sub txtAmtGrossDistribution_TextChanged(sender As Object, e As EventArgs) Handles txtAmtGrossDistribution.TextChanged

    End Sub
End Class
