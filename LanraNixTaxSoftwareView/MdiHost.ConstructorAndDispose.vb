' Holds the MDI host form's view model and settings fields, builds the form through the designer's
' InitializeComponent, and disposes its designer component container.
Imports LanraNix.TaxSoftware.UpdateCheck
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.Utilities
Imports System.IO
Imports System.Drawing.Printing


Partial Friend Class MdiHost
    Inherits System.Windows.Forms.Form

    Public CurrMdiHostVm As New ViewModel.MdiHostVM
    Private DefaultPrinter As String = String.Empty
    ''' <summary>
    ''' 24 × 60 × 60 × 1000 gives 86400000 milliseconds.
    ''' </summary>
    Private interval = 86400000 '  =  1 day  
    ''' <summary>
    ''' Shared, so the folder and file name are joined once for every instance.
    ''' </summary>
    Private Shared ReadOnly path As String = ConstantString.UpdateScriptFilePath + ConstantString.UpdateScriptFileName

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose, and only if the designer created a
        ' container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form runs on both paths to release its own resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
End Class
