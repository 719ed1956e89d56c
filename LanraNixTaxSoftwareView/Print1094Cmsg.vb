Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Asked before page 1 (Part I and II) of a 1094-C prints: the company (RecipId) must have its 1094-C
''' filled in. msgResult is True when the user goes on.
''' </summary>
Public Class Print1094Cmsg

    Public RecipId As String
    Public msgResult As Boolean

    Public Sub New(ByVal currentMdiHostVm As MdiHostVM, ByVal owner As Form)
        InitializeComponent()
        Me.Owner = owner
    End Sub

    Private Sub cmdContinue_Click(sender As Object, e As EventArgs) Handles cmdContinue.Click
        msgResult = True
        Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        msgResult = False
        Close()
    End Sub

End Class
