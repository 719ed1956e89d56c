' Designer-generated partial of a Windows Forms user control that declares its panels and one
' check box, and disposes its component container. It also holds view-model references and a few
' flags and counters used by the rest of the class.
Imports LanraNix.TaxSoftware.ViewModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class IrsForm1099PATRUC
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base control is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events.
    ''' </summary>
    Friend WithEvents Panel12 As Windows.Forms.Panel
    Friend WithEvents Panel13 As Windows.Forms.Panel
    Friend WithEvents Panel15 As Windows.Forms.Panel
    Friend WithEvents Panel18 As Windows.Forms.Panel
    Friend WithEvents Panel19 As Windows.Forms.Panel
    Friend WithEvents Panel7 As Windows.Forms.Panel
    Friend WithEvents Panel8 As Windows.Forms.Panel
    Friend WithEvents Panel17 As Windows.Forms.Panel
    Friend WithEvents Panel28 As Windows.Forms.Panel
    Friend WithEvents chkIsSecondTaxIdNotice As Windows.Forms.CheckBox

    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Public bChange As Boolean
    Private BBEVM As BaseBusinessEntityVm
    Private ReadyFillNum As Integer
    Private FillNum As Integer

#Region " Public "

    ''' <summary>
    ''' As a public field, any code holding the control can read or replace this view model
    ''' directly.
    ''' </summary>
    Public _VM As IrsForm1099PATRVM

#End Region

End Class
