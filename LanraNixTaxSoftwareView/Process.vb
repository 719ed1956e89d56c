' Process.Start(document or URL) in the View binds here. Mono on Linux cannot shell-execute
' anything but a program: after the direct start fails it finds xdg-open but returns the
' failure without running it. So a name the framework cannot start goes to xdg-open here;
' Windows, and every other Process member, stay the framework's.
Public Class Process
    Inherits System.Diagnostics.Process

    Public Overloads Shared Function Start(fileName As String) As System.Diagnostics.Process
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return System.Diagnostics.Process.Start(fileName)
        Dim target As String = If(fileName.Contains("://"), fileName, fileName.Replace("\"c, "/"c))
        Try
            Return System.Diagnostics.Process.Start(target)
        Catch ex As ComponentModel.Win32Exception
            If Not target.Contains("://") AndAlso Not IO.File.Exists(target) Then Throw New IO.FileNotFoundException(ex.Message, target)
        End Try
        Return System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & target & """") With {.UseShellExecute = False})
    End Function
End Class
