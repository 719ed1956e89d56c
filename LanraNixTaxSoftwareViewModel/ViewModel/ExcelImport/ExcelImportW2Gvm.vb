Namespace ViewModel
    Public Class ExcelImportW2Gvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The name picks this importer's template columns and form table.
            MyBase.New(filer, "W-2G")
        End Sub
    End Class
End Namespace
