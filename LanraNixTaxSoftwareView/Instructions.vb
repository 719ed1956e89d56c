Imports System.IO

''' <summary>
''' Lists the instruction documents in the Instructions folder next to the program and opens the chosen one.
''' </summary>
Public Class Instructions

    Private ReadOnly _folder As String = Path.Combine(My.Application.Info.DirectoryPath, "Instructions")

    Private Sub Instructions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Directory.Exists(_folder) Then
            lstInstructions.Items.AddRange(Directory.GetFiles(_folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        End If
    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click, lstInstructions.DoubleClick
        If lstInstructions.SelectedItem IsNot Nothing Then Process.Start(Path.Combine(_folder, lstInstructions.SelectedItem.ToString()))
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
