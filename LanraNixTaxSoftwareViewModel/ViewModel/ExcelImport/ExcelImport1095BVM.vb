Namespace ViewModel
    Public Class ExcelImport1095BVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name picks the template columns and the form table.
            MyBase.New(filer, "1095-B")
        End Sub
    End Class
End Namespace
