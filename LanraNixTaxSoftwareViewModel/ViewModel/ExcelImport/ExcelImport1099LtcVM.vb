Namespace ViewModel
    Public Class ExcelImport1099LtcVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The name picks this importer's template columns and form table.
            MyBase.New(filer, "1099-LTC")
        End Sub
    End Class
End Namespace
