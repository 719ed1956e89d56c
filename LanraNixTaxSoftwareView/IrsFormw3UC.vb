' Declares a partial WinForms user control's WithEvents check boxes and panels, plus private
' fields for two view models, a payer-kind string and three integer codes; no logic runs in this
' part.
Imports System.Drawing.Printing
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.UpdateCheck
Imports LanraNix.TaxSoftware.ViewModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsFormw3UC
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach each check box, and lets Handles
    ''' clauses subscribe to its events.
    ''' </summary>
    Friend WithEvents cbIs941 As CheckBox
    Friend WithEvents cbIs944 As CheckBox
    Friend WithEvents cbIs943 As CheckBox
    Friend WithEvents cbIsMilitary As CheckBox
    Friend WithEvents cbIsCT1 As CheckBox
    Friend WithEvents cbIsMedicare As CheckBox
    Friend WithEvents cbIsHshld As CheckBox
    Friend WithEvents cbIsNoneApply As CheckBox
    Friend WithEvents cbIs501c As CheckBox
    Friend WithEvents cbIsStateLocalNon501c As CheckBox
    Friend WithEvents cbIsStateLocal501c As CheckBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel24 As Panel
    Friend WithEvents Panel28 As Panel
    Friend WithEvents cbIsThirdPartySickPay As CheckBox
    Friend WithEvents cbIsFederal As CheckBox

#Region "Properties"
    ''' <summary>
    ''' The current host and recipient view models, held as the control's private state.
    ''' </summary>
    Private _currMdiHostVm As MdiHostVM
    Private _currentRecipientVm As RecipientVM
    Private _SelectedKindOfPayer As String

    ''' <summary>
    ''' These integer fields start at zero until assigned.
    ''' </summary>
    Private _changeCode As Integer
    Private _filer As Integer
    Private _NotEfileFiling As Integer

#End Region


End Class
