' A dialog that edits one covered individual's name and reports how it closed through the public
' NotCancel field, which holds "Save", "Delete" or "Cancel". Each edit to either name enables Save
' and Delete only when both first and last names are non-blank. The closing handler then rewrites
' any close with an empty first name to "Cancel", except a delete.
Imports System.Windows.Forms

Public Class CoveredIndividual
    Private ReadOnly _currMdiHostVm As ViewModel.MdiHostVM
    Public NotCancel As String
    Public Sub New(ByVal currentMdiHostVm As ViewModel.MdiHostVM, ByVal LineNum As String, ByVal Formtype As String)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
        ' A Formtype of "1095B" gives the title "Form1095B".
        Me.Text = "Form" & Formtype
        lbLine.Text = "Line: " & LineNum
    End Sub

    Private Sub txtFirstName_TextChanged(sender As Object, e As System.EventArgs) Handles txtLastName.TextChanged, txtFirstName.TextChanged
        ' Trim makes names of only spaces count as empty.
        If Not String.IsNullOrEmpty(txtFirstName.Text.Trim()) And Not String.IsNullOrEmpty(txtLastName.Text.Trim()) Then
            Button3.Enabled = True
            Button1.Enabled = True
        Else
            Button3.Enabled = False
            Button1.Enabled = False
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        'delete
        Dim result As MsgBoxResult = MsgBox("Are you sure you want to delete this covered individual information?", MsgBoxStyle.YesNo, "1095B")

        If result = MsgBoxResult.Yes Then
            ' NotCancel is set before the names are cleared, so the closing check keeps "Delete"
            ' even though the first name is now empty.
            NotCancel = "Delete"
            txtFirstName.Text = String.Empty
            txtMiName.Text = String.Empty
            txtLastName.Text = String.Empty
            txtSuffix.Text = String.Empty
            Me.Close()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        'save
        NotCancel = "Save"
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        'cancel
        NotCancel = "Cancel"
        Me.Close()
    End Sub

    Private Sub Downloading_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closes without Save or Cancel, such as the title bar, reach here too.
        If String.IsNullOrEmpty(txtFirstName.Text) And NotCancel <> "Delete" Then
            NotCancel = "Cancel"
        End If
    End Sub
End Class
