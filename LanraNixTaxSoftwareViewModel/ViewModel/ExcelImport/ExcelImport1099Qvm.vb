Namespace ViewModel
    Public Class ExcelImport1099Qvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The base looks up columns and form table with this name.
            MyBase.New(filer, "1099-Q")
        End Sub
    End Class
End Namespace
