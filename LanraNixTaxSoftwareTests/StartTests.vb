''' <summary>
''' Starts the main window on the shared UI thread, pumps its messages once and checks that the
''' File, Tax Form and Data menus are enabled, listing any dialogs closed meanwhile in the failure
''' message.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsWithItsMenusEnabled()
        Dim menusEnabled As Boolean
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim host = New MdiHost()
                                       host.Show()
                                       Application.DoEvents()
                                       menusEnabled = host.mnuFile.Enabled AndAlso host.mnuTaxForm.Enabled AndAlso host.mnuData.Enabled
                                       host.Dispose()
                                   End Sub)
        Assert.True(menusEnabled, "menus disabled; dialogs: " & String.Join(" | ", dialogs))
    End Sub
End Class
