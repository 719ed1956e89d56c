Imports LanraNix.TaxSoftware.ViewModel

Public Class frmRegistration

    ''' <summary>
    ''' Sends the key to the vendor's registration service; without a connection to it, says so.
    ''' </summary>
    Private Sub cmdRegister_Click(sender As Object, e As EventArgs) Handles cmdRegister.Click
        ' Whitespace-only keys are rejected before any network check, and the same trimmed key is
        ' what gets sent below.
        If txtProductKey.Text.Trim() = "" Then
            MsgBox("Please enter your product key.", MsgBoxStyle.Exclamation, Text)
            Return
        End If
        ' The connection is checked first, so the registration call is never attempted offline.
        If Not New MdiHostVM().HaveInternetConnection Then
            Dim noConn As New NoConnection()
            noConn.ShowDialog()
            Return
        End If
        Dim vm As New RegistrationVM()
        If vm.Register(txtProductKey.Text.Trim()) Then
            MsgBox("Thank you for registering " & _BaseVM.SoftwareTitle & ".", MsgBoxStyle.Information, Text)
            ' The form closes only on success; on failure the key stays in the box for another
            ' try.
            Close()
        Else
            ' vm.Message follows the fixed text on its own line.
            MsgBox("Your software was not registered." & vbCrLf & vm.Message, MsgBoxStyle.Exclamation, Text)
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

End Class
