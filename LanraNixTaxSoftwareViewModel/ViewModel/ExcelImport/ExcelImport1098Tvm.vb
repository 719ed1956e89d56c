Namespace ViewModel
    Public Class ExcelImport1098Tvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The form name drives template lookup, form table and ErrorExcel rows.
            MyBase.New(filer, "1098-T")
        End Sub
    End Class
End Namespace
