' Declares fields for a designer-generated Windows Forms user control: checkboxes, panels and a
' date picker, plus private view-model references and integer values the control keeps between
' calls.
Imports System.ServiceModel
Imports LanraNix.Common.View.Forms
Imports LanraNix.Common.Controls
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities

Imports LanraNix.TaxSoftware.Enums
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class IrsForm1099BUC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code elsewhere in the assembly reach these controls, and WithEvents lets methods
    ''' with a Handles clause receive their events.
    ''' </summary>
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents chkIsCollectibles As System.Windows.Forms.CheckBox
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents chkIsSecondTaxIdNoted As System.Windows.Forms.CheckBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents chkIsFATCA As System.Windows.Forms.CheckBox
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker

#Region " VARIABLE DECLARATION "

    ''' <summary>
    ''' None of these references is assigned here, so each stays Nothing until set.
    ''' </summary>
    Private _CurrMdiHostVM As MdiHostVM
    Private _CurrentRecipientVM As RecipientVM
    Private BBEVM As BaseBusinessEntityVm
    ''' <summary>
    ''' These Integer fields start at zero until some code assigns them.
    ''' </summary>
    Private changeCode As Integer
    Private ReadyFillNum As Integer
    Private FillNum As Integer
    Private payerId As Integer


#End Region
End Class
