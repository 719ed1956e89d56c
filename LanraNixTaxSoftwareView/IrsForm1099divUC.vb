' Designer-side partial of a user control that declares a panel, view-model references and integer
' counters, and cleans up designer components on disposal.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.UpdateCheck
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1099divUC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel30 As Panel

    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Private BBEVM As BaseBusinessEntityVm
    Dim ReadyFillNum As Integer
    Dim FillNum As Integer
    Dim payerId As Integer

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only when disposing is True, meaning an explicit Dispose
            ' call, and only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
