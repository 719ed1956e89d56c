Namespace ViewModel
    Public Class ExcelImport5498VM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name keys the template columns, form table and errors.
            MyBase.New(filer, "5498")
        End Sub
    End Class
End Namespace
