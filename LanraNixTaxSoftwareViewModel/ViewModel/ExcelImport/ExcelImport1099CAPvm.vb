Namespace ViewModel
    Public Class ExcelImport1099CAPvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Template columns and the target form table follow this name.
            MyBase.New(filer, "1099-CAP")
        End Sub
    End Class
End Namespace
