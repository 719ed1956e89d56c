''' <summary>The e-file notice shown beside the printing window; Panel1 or Panel2 is made visible by the caller.</summary>
Public Class EfileMsg

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
