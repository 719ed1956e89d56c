' Designer-side half of a Windows Forms user control: it declares the panels, labels and two check
' boxes that make up the layout, plus private view-model references and two integer fields.
' Dispose releases the designer's component container, then hands off to the base UserControl.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.EFileService
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1098TUC
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the component container
        ' throws.
        Try
            ' components is never assigned in this file and may be Nothing. When disposing is
            ' False (finalizer path), other managed objects are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in the class handle these controls' events through Handles
    ''' clauses. Friend scope exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label24_0 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents chkIsCorrected As CheckBox
    Friend WithEvents chkIsVoid As CheckBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label24_17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label24_10 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents lblFormYear As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label24_8 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label24_12 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Label43 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents lblInstruction As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel4 As Panel

    ''' <summary>
    ''' These view-model references are not assigned here, so they stay Nothing until other code in
    ''' the class sets them.
    ''' </summary>
    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Private BBEVM As BaseBusinessEntityVm
    Private _DL As DataListVm
    ''' <summary>
    ''' ReadyFillNum and FillNum are not initialized here, so they start at zero.
    ''' </summary>
    Private ReadyFillNum As Integer
    Private FillNum As Integer
End Class
