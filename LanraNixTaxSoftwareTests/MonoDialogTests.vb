''' <summary>
''' Opens the main window's backup and restore window from the menu, closes it with its own Close
''' button, and checks that the main window is enabled again; on failure the collected dialog
''' strings are shown.
''' </summary>
Public Class MonoDialogTests

    <Fact>
    Public Sub BackupRestoreEndedByItsCloseButtonEnablesTheMainWindowAgain()
        Dim enabled As Boolean
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim host = New MdiHost()
                                       host.Show()
                                       Application.DoEvents()
                                       ' The close click is queued before the menu click, so it
                                       ' runs on a later message pump after mnuBakRes has opened
                                       ' the BackupRestore window. Single expects exactly one such
                                       ' window to be open then.
                                       host.BeginInvoke(Sub() Application.OpenForms.OfType(Of BackupRestore)().Single().cmdClose.PerformClick())
                                       host.mnuBakRes.PerformClick()
                                       Application.DoEvents()
                                       enabled = host.Enabled
                                       host.Dispose()
                                   End Sub)
        Assert.True(enabled, "main window disabled; dialogs: " & String.Join(" | ", dialogs))
    End Sub
End Class
