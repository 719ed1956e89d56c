''' <summary>
''' Lists validation messages (key: field, value: message) in a read-only box.
''' </summary>
Public Class MessagePresenter
    Inherits Form

    ''' <summary>
    ''' Only the dictionary values are shown, one per line. The field keys never appear, and an
    ''' empty dictionary leaves the box blank.
    ''' </summary>
    Public Sub New(ByVal messages As Dictionary(Of String, String))
        ClientSize = New Size(460, 260)
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Dim txt As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
            .Location = New Point(12, 12), .Size = New Size(436, 200),
            .Text = String.Join(Environment.NewLine, messages.Values)}
        ' DialogResult.OK closes the dialog when it was opened with ShowDialog, and AcceptButton
        ' makes Enter do the same.
        Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(373, 222)}
        Controls.Add(txt)
        Controls.Add(ok)
        AcceptButton = ok
    End Sub

End Class
