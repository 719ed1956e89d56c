' Declares the layout side of a partial UserControl class: the disposal override, the component
' container, the check boxes, labels and panels on the control's surface, and private fields
' holding view models and integer state. The control fields are declared WithEvents, so handlers
' in the same class can attach to them with Handles clauses. Dispose releases the component
' container first and then passes control to the base UserControl, which disposes the child
' controls and the window handle.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports System.ComponentModel
Imports System.Timers
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.Utilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1098UC
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class still cleans up if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing is True), not
            ' when running from a finalizer. It is skipped when no non-visual component ever
            ' created it, leaving it Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call is always reached and always receives the original disposing flag, so the
            ' base class disposes the controls in its Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These two check boxes and chkHasSameAddress are the only input controls declared here; every
    ''' other field in this list is a Label or a Panel.
    ''' </summary>
    Friend WithEvents chkIsCorrected As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsVoid As System.Windows.Forms.CheckBox
    Friend WithEvents lblInstruction As System.Windows.Forms.Label
    ''' <summary>
    ''' Names with suffixes such as Label24_17 are ordinary identifiers. The underscore carries no
    ''' meaning to the language.
    ''' </summary>
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label24_17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label24_5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label24_8 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panels act as containers that group labels and check boxes. Disposing a panel also disposes
    ''' the controls placed inside it.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkHasSameAddress As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. These view-model references start as
    ''' Nothing, so any code that reads them needs them assigned first.
    ''' </summary>
    Dim _CurrMdiHostVM As MdiHostVM
    Dim _CurrentRecipientVM As RecipientVM
    Dim BBEVM As BaseBusinessEntityVm
    ''' <summary>
    ''' These Integer fields start at 0 until some code assigns them.
    ''' </summary>
    Dim changeCode As Integer
    Dim ReadyFillNum As Integer
    Dim FillNum As Integer
End Class
