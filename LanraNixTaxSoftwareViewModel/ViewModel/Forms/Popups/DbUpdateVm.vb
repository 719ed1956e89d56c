Imports System.IO
Imports System.Text.RegularExpressions

Namespace ViewModel.Forms.Popups

    ''' <summary>
    ''' Runs the database update script an update leaves at ConstantString.UpdateScriptFilePath/FileName
    ''' (batches separated by lines holding only GO), reports progress 0-100 and then removes the script.
    ''' </summary>
    Public Class DbUpdateVm
        Inherits _BaseVM

        Public Class ValueEventArgs
            Inherits EventArgs
            Public Property Value As Integer
        End Class

        Public Event ValueChanged(ByVal sender As Object, ByVal e As ValueEventArgs)

        Public Sub Update()
            Dim script = ConstantString.UpdateScriptFilePath & ConstantString.UpdateScriptFileName
            Dim batches = Regex.Split(File.ReadAllText(script), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).
                Where(Function(b) b.Trim() <> "").ToList()
            For i = 0 To batches.Count - 1
                DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, batches(i))
                RaiseEvent ValueChanged(Me, New ValueEventArgs With {.Value = CInt((i + 1) * 100 / batches.Count)})
            Next
            File.Delete(script)
        End Sub

    End Class

End Namespace
