Public Class RollOverMsg

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, cmdClose.Click
        Close()
    End Sub

End Class
