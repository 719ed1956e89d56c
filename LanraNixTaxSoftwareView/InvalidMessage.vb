Imports LanraNix.TaxSoftware.ViewModel

Public Class InvalidMessage

    Private ReadOnly _currMdiHostVm As MdiHostVM
    ''' <summary>
    ''' Must be set by whoever opens this dialog before the link is clicked, because the link
    ''' handler passes it straight to Process.Start.
    ''' </summary>
    Public GetWebsite As String

    Public Sub New(ByVal vm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = vm
    End Sub

    Private Sub lnkReset_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkReset.LinkClicked
        ' Process.Start opens the address through the shell, which uses the system's default
        ' handler.
        Process.Start(GetWebsite)
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Close()
    End Sub

End Class
