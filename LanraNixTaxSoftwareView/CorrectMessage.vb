''' <summary>
''' Shown when a form is marked CORRECTED: what a corrected form must hold.
''' </summary>
Public Class CorrectMessage
    Inherits Form

    ''' <summary>
    ''' Builds the dialog in code: the text fills the window above a bottom-docked OK button whose
    ''' DialogResult closes a modal showing, and AcceptButton lets Enter do the same.
    ''' </summary>
    Public Sub New()
        Dim message As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12),
            .Text = "A corrected form replaces the one filed before. Enter every box as it should have been reported, " &
                    "not only the boxes that change. A box reported before that should now be empty is entered as 0.00."}
        Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Text = "Corrected form"
        ClientSize = New Size(380, 150)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        AcceptButton = ok
        Controls.Add(message)
        Controls.Add(ok)
    End Sub

End Class
