Imports LanraNix.TaxSoftware.ViewModel

Public Class UpgradeVersion

    Private ReadOnly _currMdiHostVm As MdiHostVM
    Private ReadOnly _host As Form

    Public Sub New(ByVal vm As MdiHostVM, ByVal host As Form)
        InitializeComponent()
        _currMdiHostVm = vm
        _host = host
    End Sub

    Private Sub cmdUpgrade_Click(sender As Object, e As EventArgs) Handles cmdUpgrade.Click
        Throw New NotImplementedException("issue 15")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

End Class
