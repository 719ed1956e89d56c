Namespace ViewModel
    Public Class ExcelImport1099bVm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name chooses the template columns and target form table.
            MyBase.New(filer, "1099-B")
        End Sub
    End Class
End Namespace
