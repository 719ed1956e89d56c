Namespace ViewModel
    Public Class ExcelImport1098EVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Passing "1098-E" keys the template columns, form table and error entries.
            MyBase.New(filer, "1098-E")
        End Sub
    End Class
End Namespace
