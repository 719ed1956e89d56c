' Declares the state of a Windows Forms form: one Boolean flag per tax form type, two integer
' counters, the MDI host and filer view models, and a read-only print object for each tax form
' type alongside a Crystal viewer view model.
#Region "Imports"
Imports System.ServiceModel
Imports LanraNix.TaxSoftware.EfileService
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums
Imports CryWinForms = LanraNix.TaxSoftware.View.CrystalViewer
Imports LanraNix.TaxSoftware.View.CommonDialogs
Imports LanraNix.Utilities
Imports LanraNix.TaxSoftware.EfileService.EfileSubmissionMonitorSvcRef
Imports LanraNix.Utilities.View.WinForms
Imports LanraNix.TaxSoftware.UpdateCheck
#End Region 'Imports

Partial Friend Class TaxPrint
    Inherits System.Windows.Forms.Form

    Dim _bList1 As Boolean
    Dim _bList2 As Boolean
    Dim _intTotal As Integer
    Dim _intCount As Integer
    ''' <summary>
    ''' Each flag names one form type, but they do not match the print objects below one to one: W3,
    ''' W3C, 1096, 1094B and 1094C have print objects and no flag, and the flag named 1099Msa sits
    ''' beside print objects named 1099Sa and 5498Sa.
    ''' </summary>
    Dim _bW2 As Boolean
    Dim _bW2C As Boolean
    Dim _bW2G As Boolean
    Dim _b1098 As Boolean
    Dim _b1098E As Boolean
    Dim _b1098T As Boolean
    Dim _b1099A As Boolean
    Dim _b1099B As Boolean
    Dim _b1099C As Boolean
    Dim _b1099Cap As Boolean
    Dim _b1099Div As Boolean
    Dim _b1099G As Boolean
    Dim _b1099Int As Boolean
    Dim _b1099Ltc As Boolean
    Dim _b1099Misc As Boolean
    Dim _b1099Msa As Boolean
    Dim _b1099Oid As Boolean
    Dim _b1099Patr As Boolean
    Dim _b1099Q As Boolean
    Dim _b1099R As Boolean
    Dim _b1099S As Boolean
    Dim _b3921 As Boolean
    Dim _b3922 As Boolean
    Dim _b5498 As Boolean
    Dim _b5498Esa As Boolean
    Dim _b5498Msa As Boolean
    Dim _b1095B As Boolean
    Dim _b1095C As Boolean
    Dim _bEfiled As Boolean 'true if done through EFile screen
    Dim _StrFormLink As String

    ''' <summary>
    ''' As ReadOnly fields, these can only be assigned in a field initializer or a constructor of
    ''' this class.
    ''' </summary>
    Private ReadOnly _currMdiHostVm As MdiHostVM
    Private ReadOnly _formType As String
    Private _taxFormTable As String
    ''' <summary>
    ''' Unlike the read-only host and form type, this field can be reassigned at any point in the
    ''' form's life.
    ''' </summary>
    Private _currFilerVm As FilerVm
    ''' <summary>
    ''' SelectedFiler is public, so code outside the form can assign it directly, while _currFilerVm
    ''' can only be set from inside the class.
    ''' </summary>
    Public SelectedFiler As FilerVm

    ''''''''''''''''''''''''Define form modules
    Private ReadOnly _viewer As CrystalViewerVM
    ''' <summary>
    ''' ReadOnly fixes only the reference after construction, so the print object it points to can
    ''' still change its own state.
    ''' </summary>
    Private ReadOnly _vm1098 As PrintTax1098
    Private ReadOnly _vm1098E As PrintTax1098e
    Private ReadOnly _vm1098T As PrintTax1098T
    Private ReadOnly _vm1099A As PrintTax1099a
    Private ReadOnly _vm1099B As PrintTax1099b
    Private ReadOnly _vm1099C As PrintTax1099c
    Private ReadOnly _vm1099Cap As PrintTax1099cap
    Private ReadOnly _vm1099Div As PrintTax1099div
    Private ReadOnly _vm1099G As PrintTax1099g
    Private ReadOnly _vm1099Int As PrintTax1099int
    Private ReadOnly _vm1099Ltc As PrintTax1099ltc
    Private ReadOnly _vm1099Misc As PrintTax1099Misc
    Private ReadOnly _vm1099OId As PrintTax1099Oid
    Private ReadOnly _vm1099Patr As PrintTax1099patr
    Private ReadOnly _vm1099Q As PrintTax1099q
    Private ReadOnly _vm1099R As PrintTax1099R
    Private ReadOnly _vm1099S As PrintTax1099S
    Private ReadOnly _vm1099Sa As PrintTax1099SA
    Private ReadOnly _vmW2G As PrintTaxW2g
    Private ReadOnly _vm3921 As PrintTax3921
    Private ReadOnly _vm3922 As PrintTax3922
    Private ReadOnly _vm5498 As PrintTax5498
    Private ReadOnly _vm5498Esa As PrintTax5498esa
    Private ReadOnly _vm5498Sa As PrintTax5498sa
    Private ReadOnly _vm1096 As PrintTax1096
    Private ReadOnly _vmw2 As PrintTaxW2
    Private ReadOnly _vmw3 As PrintTaxW3
    Private ReadOnly _vmw2C As PrintTaxW2C
    Private ReadOnly _vmw3C As PrintTaxW3C
    Private ReadOnly _vm1095B As PrintTax1095B
    Private ReadOnly _vm1095C As PrintTax1095C
    Private ReadOnly _vm1094B As PrintTax1094B
    Private ReadOnly _vm1094C As PrintTax1094C
    Private ReadOnly _vm As PrintTaxForms
    Private ReadOnly _testPrint As PopupMessage
    Private _changeflag As Boolean 'true when a change need to be saved
    ''''''''''''''''''''''''End of modules definition
End Class
