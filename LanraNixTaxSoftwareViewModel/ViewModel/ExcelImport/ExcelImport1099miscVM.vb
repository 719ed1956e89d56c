Namespace ViewModel
    Public Class ExcelImport1099miscVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The name given selects this importer's template and form table.
            MyBase.New(filer, "1099-MISC")
        End Sub
    End Class
End Namespace
