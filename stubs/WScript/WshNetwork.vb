' Stand-in for the Windows Script Host object "WScript.Network": only SetDefaultPrinter, which makes a
' CUPS printer the user's default (lpoptions -d), the printer the program's prints then go to.
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("WScript.Network")>
Public Class WshNetwork

    Public Sub SetDefaultPrinter(printerName As String)
        If String.IsNullOrEmpty(printerName) Then Return
        Using lpoptions = Process.Start(New ProcessStartInfo("lpoptions", "-d """ & printerName & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            lpoptions.WaitForExit()
            If lpoptions.ExitCode <> 0 Then Throw New COMException("The RPC server is unavailable: no printer " & printerName)
        End Using
    End Sub

End Class
