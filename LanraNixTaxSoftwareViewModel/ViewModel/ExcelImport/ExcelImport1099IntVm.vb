Namespace ViewModel
    Public Class ExcelImport1099IntVm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This form name keys template columns, form table and error list.
            MyBase.New(filer, "1099-INT")
        End Sub
    End Class
End Namespace
