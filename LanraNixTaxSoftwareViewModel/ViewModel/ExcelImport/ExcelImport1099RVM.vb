Namespace ViewModel
    Public Class ExcelImport1099RVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Passing this name selects the template and the form table.
            MyBase.New(filer, "1099-R")
        End Sub
    End Class
End Namespace
