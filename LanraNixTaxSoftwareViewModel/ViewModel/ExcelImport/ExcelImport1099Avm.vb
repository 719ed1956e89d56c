Namespace ViewModel
    Public Class ExcelImport1099Avm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The name given here picks the template and form table.
            MyBase.New(filer, "1099-A")
        End Sub
    End Class
End Namespace
