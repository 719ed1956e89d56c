' Shows a correction notice form that keeps the host view model it is given and opens a web page
' when its link is clicked.
Imports System.Windows.Forms
Public Class CorrectionFormNotice

    Private ReadOnly _currMdiHostVm As ViewModel.MdiHostVM
    Public Sub New(ByVal currentMdiHostVm As ViewModel.MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starting a URL hands it to the system's default browser.
        Process.Start("https://support.example/hc/en-us/articles/210239426")
    End Sub


End Class
