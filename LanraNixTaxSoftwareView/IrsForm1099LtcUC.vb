' Designer-generated half of a Windows Forms user control that declares three panels, fields for
' view models and integer counters, and releases its component container on disposal.
Imports LanraNix.TaxSoftware.ViewModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1099LtcUC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel

    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Private BBEVM As ViewModel.BaseBusinessEntityVm
    Private changeCode As Integer
    Private ReadyFillNum As Integer
    Private FillNum As Integer

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' The components container is released only on an explicit Dispose, not from the
            ' finalizer, and it stays Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
