' Part of a Windows Forms user control that disposes its component container and declares its
' panels, four account-type check boxes, view-model references and three integer counters.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm5498UC
    Inherits System.Windows.Forms.UserControl

    'IrsForm5498UC overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only if the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base control is still disposed when releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel28 As Panel
    Friend WithEvents Panel29 As Panel
    ''' <summary>
    ''' Declared WithEvents so that handlers using Handles clauses stay attached when the field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents chkIsRothIRA As CheckBox
    Friend WithEvents chkIsSIMPLE As CheckBox
    Friend WithEvents chkIsSEP As CheckBox
    Friend WithEvents chkIsIRA As CheckBox
    Friend WithEvents Panel3 As Panel

    Dim _CurrMdiHostVM As LanraNix.TaxSoftware.ViewModel.MdiHostVM
    Dim _CurrentRecipientVM As RecipientVM
    Private BBEVM As BaseBusinessEntityVm
    Private changeCode As Integer
    Private ReadyFillNum As Integer
    Private FillNum As Integer

End Class
