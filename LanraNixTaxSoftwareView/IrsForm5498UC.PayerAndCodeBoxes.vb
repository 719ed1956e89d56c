' Loads the filer's details from the first row of the filer table into the current recipient's
' view model and the payer text boxes. It also handles voiding a 5498 record and checks the code
' and year boxes. Key filters narrow what can be typed into the code boxes, and Leave handlers
' recheck the whole value, since pasted text never passes through KeyPress. Each code box shows
' its help panel while in use and hides it on Leave.
Imports System.Text
Imports LanraNix.TaxSoftware.ViewModel

Partial Public Class IrsForm5498UC
    Inherits System.Windows.Forms.UserControl

    Private Sub FillPayerData()

        ' Nested view-model objects are created on demand, so the assignments below never run
        ' against Nothing, whatever state the control was in.
        If (_VM.CurrRecipientVm Is Nothing) Then
            _VM.CurrRecipientVm = New RecipientVM
        End If

        ' Only row 0 is read; with an empty filer table, the view model and payer boxes keep their
        ' previous contents.
        If _BaseIrsFormVM.DtFiler.Rows.Count > 0 Then

            If (_VM.CurrRecipientVm.ParentFilerVm Is Nothing) Then

                _VM.CurrRecipientVm.ParentFilerVm = New FilerVm

            End If
            ' TaxId is held in the table in encrypted form and is decrypted before it is stored on
            ' the view model and shown.
            _VM.CurrRecipientVm.ParentFilerVm.TaxId = CStr(LanraNix.Utilities.DataEncryption.Decrypt(_BaseIrsFormVM.DtFiler.Rows(0).Item("TaxId").ToString()))
            _VM.CurrRecipientVm.ParentFilerVm.EntityName1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName1").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityName2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("EntityName2").ToString()
            txtTaxpayerNo.Text = _VM.CurrRecipientVm.ParentFilerVm.TaxId
            ' Joined with a single space, so an empty EntityName2 leaves a trailing space.
            txtFilerName.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityName1 & " " & _VM.CurrRecipientVm.ParentFilerVm.EntityName2

            If (_VM.CurrRecipientVm.ParentFilerVm.EntityAddress Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm.EntityAddress = New AddressInfo
            End If

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine1").ToString()
            txtFilerAddressLine1.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine1
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2 = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStreetLine2").ToString()
            txtFilerAddressLine2.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.AddressLine2

            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCity").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressStateOrProvince").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressCountryCode").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode = _BaseIrsFormVM.DtFiler.Rows(0).Item("AddressPostalCode").ToString()
            ' With no state, the text reads "City, " plus a space before the country, e.g. City
            ' "Oslo" gives "Oslo,  Country, 0150". With a state, the state sits between two
            ' commas.
            If String.IsNullOrEmpty(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince) Then
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & " " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            Else
                txtFilerAddressCityStateZip.Text = _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.City & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.StateOrProvince & ", " & _VM.GetCountry(_VM.CurrRecipientVm.ParentFilerVm.EntityAddress.CountryCode) & ", " & _VM.CurrRecipientVm.ParentFilerVm.EntityAddress.PostalCode
            End If

            If (_VM.CurrRecipientVm.ParentFilerVm.Phone Is Nothing) Then
                _VM.CurrRecipientVm.ParentFilerVm.Phone = New PhoneNumberVM
            End If
            _VM.CurrRecipientVm.ParentFilerVm.Phone.Number = _BaseIrsFormVM.DtFiler.Rows(0).Item("Phone").ToString()
            txtFilerPhone.Text = _VM.CurrRecipientVm.ParentFilerVm.Phone.Number
            _VM.CurrRecipientVm.ParentFilerVm.KindOfPayer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfPayer").ToString()
            _VM.CurrRecipientVm.ParentFilerVm.KindOfEmployer = _BaseIrsFormVM.DtFiler.Rows(0).Item("CompKindOfEmployer").ToString()
            ' CInt throws an InvalidCastException if filerId holds non-numeric text, so this
            ' column must hold an integer.
            _VM.CurrRecipientVm.ParentFilerVm.Id = CInt(_BaseIrsFormVM.DtFiler.Rows(0).Item("filerId").ToString())

        End If

    End Sub

    ''' <summary>
    ''' Clears only the recipient boxes; payer boxes filled by FillPayerData stay as they are.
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
    End Sub

    Private Sub chkIsVoid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsVoid.CheckedChanged
        ' Unchecking does nothing here, so resetting the check box below raises this event again
        ' without a second prompt.
        If (chkIsVoid.Checked) Then
            If (MsgBox("Are you sure you want to delete this 5498 transaction?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "5498") = MsgBoxResult.Yes) Then
                Delete()
                ' The control must be hosted on a DataList form; otherwise f is Nothing and the
                ' next call fails.
                Dim f = TryCast(ParentForm, DataList)
                ' The recipient list is rebuilt after the delete so that the removed record no
                ' longer appears.
                f.CollectingRecipients()
                ResetTaxData()
                ' The change flag is cleared and Save disabled, because nothing is left to save
                ' once the record has been deleted.
                bChange = False
                f.btnSave.Enabled = False
            Else
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If

    End Sub

    Private Sub txtCodeRepayments_Click(sender As Object, e As EventArgs) Handles txtCodeRepayments.Click
        insRepayments.Visible = True
    End Sub

    Private Sub txtCodeRepayments_Leave(sender As Object, e As EventArgs) Handles txtCodeRepayments.Leave
        If (Not String.IsNullOrEmpty(txtCodeRepayments.Text)) Then
            ' The comparison uses UCase, so "qr" and "dd" are accepted as well.
            If (UCase(txtCodeRepayments.Text) <> "QR" And UCase(txtCodeRepayments.Text) <> "DD") Then
                MsgBox("Box 14b must be 'QR' or 'DD'.", ,"5498")
                ' Focus goes back to the box so the user can correct it, but the help panel below
                ' is still hidden.
                txtCodeRepayments.Focus()
            End If

        End If

        ' Hides the help panel shown by the Click handler.
        insRepayments.Visible = False

    End Sub

    Private Sub txtCodeAsset_Click(sender As Object, e As EventArgs) Handles txtCodeAsset.Click
        insAsset.Visible = True
    End Sub

    Private Sub txtCodeAsset_Leave(sender As Object, e As EventArgs) Handles txtCodeAsset.Leave

        If Not String.IsNullOrEmpty(txtCodeAsset.Text) Then

            ' A single character must be a letter from A to H in either case.
            If txtCodeAsset.Text.Length = 1 Then

                If System.Text.RegularExpressions.Regex.IsMatch(txtCodeAsset.Text, "[a-h]|[A-H]") = False Then
                    MsgBox("Code H cannot be present with any other codes.",, "5498")
                    txtCodeAsset.Focus()
                End If

            Else

                ' With two or more characters, the check passes only for two letters A to G.
                If System.Text.RegularExpressions.Regex.IsMatch(txtCodeAsset.Text, "^([a-g]|[A-G])([a-g]|[A-G])$") = False Then
                    MsgBox("Code H cannot be present with any other codes.",, "5498")
                    txtCodeAsset.Focus()
                End If

            End If

        End If

        insAsset.Visible = False

    End Sub

    Private Sub txtCodeRepayments_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodeRepayments.KeyPress
        ' Backspace is always let through so the user can delete characters; any other key outside
        ' Q, R and D (either case) is dropped by setting Handled.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If (e.KeyChar <> "Q" AndAlso e.KeyChar <> "R" AndAlso e.KeyChar <> "D" AndAlso e.KeyChar <> "D" AndAlso e.KeyChar <> "d" AndAlso e.KeyChar <> "q" AndAlso e.KeyChar <> "r") Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtCodeAsset_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodeAsset.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            ' Allows the letters A to H in either case; other keys are swallowed. Combination
            ' rules are checked later in txtCodeAsset_Leave.
            If (e.KeyChar <> "A" AndAlso e.KeyChar <> "B" AndAlso e.KeyChar <> "C" AndAlso e.KeyChar <> "D" AndAlso e.KeyChar <> "E" AndAlso e.KeyChar <> "F" AndAlso e.KeyChar <> "G" AndAlso e.KeyChar <> "H" AndAlso e.KeyChar <> "a" AndAlso e.KeyChar <> "b" AndAlso e.KeyChar <> "c" AndAlso e.KeyChar <> "d" AndAlso e.KeyChar <> "e" AndAlso e.KeyChar <> "f" AndAlso e.KeyChar <> "g" AndAlso e.KeyChar <> "h") Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtYearPostponed_Leave(sender As Object, e As EventArgs) Handles txtYearPostponed.Leave

        If (Not String.IsNullOrEmpty(txtYearPostponed.Text)) Then

            Dim cfy As Long

            ' Long.TryParse rejects text such as "20x5" or "2015.0", which then clears the box.
            Dim isNumeric = Long.TryParse(txtYearPostponed.Text, cfy)

            If isNumeric = False Then

                MsgBox("Invalid year format for Box 13b.",, "5498")
                txtYearPostponed.Text = String.Empty

            Else

                ' Years from 1900 to 2017 inclusive are kept, e.g. 1899 or 2018 is cleared after
                ' the message.
                If (cfy < 1900) Then

                    MsgBox("Box 13b must be after 1900.",, "5498")
                    txtYearPostponed.Text = String.Empty

                ElseIf (cfy > 2017) Then

                    MsgBox("Box 13b cannot be greater than current year.",, "5498")
                    txtYearPostponed.Text = String.Empty

                End If

            End If

        End If

    End Sub

End Class
