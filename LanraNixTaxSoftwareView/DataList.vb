' Designer-side part of the DataList form: it declares the form's controls and fields, builds the
' controls in the constructor, and releases the component container on disposal.
Imports System.Runtime.CompilerServices
Imports System.Timers
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.View.Utility
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports Timer = System.Timers.Timer

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class DataList
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents IrsForm1094CUC1 As LanraNix.TaxSoftware.View.IrsForm1094CUC
    Friend WithEvents TaxIdAndEntityName As System.Windows.Forms.DataGridViewTextBoxColumn

    Private _CurrentMdiHostVm As MdiHostVM
    Private ReadOnly _vm As DataListVm

    Private _selectedRecipientId As Integer
    Private _selectedtransId As String
    ''' <summary>
    ''' Public fields, so other code reads and sets the filer and recipient name directly, with no
    ''' property logic.
    ''' </summary>
    Public CurrentFilerId As Integer
    Public selectdRecipName As String

#Region "Set Irsforms para"



#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist before anything uses
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from the finalizer, and is
        ' skipped when it is Nothing.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
