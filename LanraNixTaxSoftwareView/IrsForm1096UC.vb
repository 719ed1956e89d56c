' Declares check boxes named after IRS information-return form types, each next to a panel, plus
' view-model references and form type, name and change-code fields for this user control.
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms.Controls.AddressControl
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.View.Efile
Imports LanraNix.TaxSoftware.View.Utils
Imports LanraNix.TaxSoftware.Enums

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class IrsForm1096UC
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these check boxes through Handles clauses.
    ''' </summary>
    Friend WithEvents IrsFormData5498ESA As CheckBox
    Friend WithEvents Panel53 As Panel
    Friend WithEvents IrsFormData5498QA As CheckBox
    Friend WithEvents Panel54 As Panel
    Friend WithEvents IrsFormData5498SA As CheckBox
    Friend WithEvents Panel55 As Panel
    Friend WithEvents IrsFormData1099QA As CheckBox
    Friend WithEvents Panel56 As Panel
    Friend WithEvents IrsFormData1099Q As CheckBox
    Friend WithEvents Panel57 As Panel
    Friend WithEvents IrsFormData1099PATR As CheckBox
    Friend WithEvents Panel58 As Panel
    Friend WithEvents IrsFormData1099OID As CheckBox
    Friend WithEvents Panel59 As Panel
    Friend WithEvents IrsFormData1099Misc As CheckBox
    Friend WithEvents Panel60 As Panel
    Friend WithEvents IrsFormData1099LTC As CheckBox
    Friend WithEvents Panel35 As Panel
    Friend WithEvents IrsFormData1099A As CheckBox

    ''' <summary>
    ''' A class-level Dim is private, like the fields below it.
    ''' </summary>
    Dim _currMdiHostVm As MdiHostVM
    Private _currentRecipientVm As RecipientVM
    Private BBEVM As BaseBusinessEntityVm
    ''' <summary>
    ''' These fields are public, so any caller can read or overwrite them.
    ''' </summary>
    Public GetFormType As String
    Public GetFormName As String

    ''' <summary>
    ''' Starts at zero until code assigns it.
    ''' </summary>
    Private _changeCode As Integer

End Class
