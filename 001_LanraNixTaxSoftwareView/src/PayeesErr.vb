Imports LanraNix.TaxSoftware.ViewModel

Public Class PayeesErr

    Private ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New(ByVal vm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = vm
    End Sub

    Private Sub PayeesErr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Throw New NotImplementedException("issue 13")
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
