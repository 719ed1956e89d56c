' Handles input on a 1098 user control: auto-slashing of the origination date, voiding, amount
' formatting and the correction prompt. The KeyDown handler stores the last key in changeCode, and
' the TextChanged handler reads it so that slashes are not re-added while the user presses
' Backspace. Voiding deletes the record, refreshes the parent DataList, resets the form and
' disables editing there.
Partial Public Class IrsForm1098UC
    Inherits System.Windows.Forms.UserControl

    Private Sub dtpOrigination_KeyUp(sender As Object, e As EventArgs) Handles dtpOrigination.TextChanged
        If changeCode = Keys.Back Or String.IsNullOrEmpty(sender.text) Then
            Exit Sub
        Else
            dtpOrigination.ForeColor = Color.Black
            ' Counts only digits typed so far. For example, "12" becomes "12/" and "12/34" becomes
            ' "12/34/".
            If Replace(sender.text, "/", "").Length = 2 Or Replace(sender.text, "/", "").Length = 4 Then
                If sender.text.Substring(sender.text.Length - 1) = "/" = False Then
                    sender.Text += "/"
                    ' Setting Text moves the caret to the start, so it is put back at the end.
                    sender.SelectionStart = Len(sender.Text)
                End If
            End If
        End If
    End Sub

    Private Sub dtpOrigination_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpOrigination.KeyDown
        changeCode = e.KeyCode
    End Sub

    Private Sub dtpOrigination_Click(sender As Object, e As EventArgs) Handles dtpOrigination.Click
        ' "MM/DD/YYYY" is placeholder text, cleared on the first click so the user can type a
        ' date.
        If dtpOrigination.Text = "MM/DD/YYYY" Then
            dtpOrigination.Text = ""
            dtpOrigination.ForeColor = Color.Black
        Else
            dtpOrigination.ForeColor = Color.Black
        End If
    End Sub

    Private Sub chkIsVoid_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsVoid.CheckedChanged
        Dim parentList As DataList

        If chkIsVoid.Checked = True Then
            If MsgBox("Are you sure you want to delete this 1098 transaction?", vbCritical + vbYesNo, "1098") = vbYes Then
                Delete()
                parentList = TryCast(Me.ParentForm, DataList)
                parentList.CollectingRecipients()
                ResetTaxData()
                bChange = False
                parentList.IrsForm1098UC1.Enabled = False
                parentList.btnSave.Enabled = False
            Else
                ' Unchecking raises CheckedChanged again, but with Checked False nothing is done.
                chkIsVoid.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub txtFederalNum_TextChanged(sender As Object, e As EventArgs) Handles txtFederalNum.TextChanged

    End Sub

    Private Sub AmtBox2_Leave(sender As Object, e As EventArgs)

        Dim textBox = DirectCast(sender, TextBox)
        Dim toValidate = textBox.Text

        textBox.MaxLength = 16
        ' Commas are stripped before formatting, so a value already shown with separators is not
        ' parsed with them.
        toValidate = Replace(toValidate, ",", String.Empty)
        textBox.Text = ViewModel.ValidationList.FormatNumber(toValidate, True)
    End Sub

    Private Sub chkIsCorrected_Click(sender As Object, e As EventArgs) Handles chkIsCorrected.Click
        If chkIsCorrected.Checked = True Then
            Dim aboutForm As CorrectMessage = New CorrectMessage()
            ' Shown modally, owned by this control, only when the box ends up checked.
            aboutForm.ShowDialog(Me)
        End If
    End Sub
End Class
