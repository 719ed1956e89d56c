''' <summary>
''' Closes the form when its cmdClose button is clicked.
''' </summary>
Public Class NoConnection

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
