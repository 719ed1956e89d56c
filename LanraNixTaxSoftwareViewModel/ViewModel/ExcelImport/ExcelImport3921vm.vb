Namespace ViewModel
    Public Class ExcelImport3921vm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name picks the template columns and the form table.
            MyBase.New(filer, "3921")
        End Sub
    End Class
End Namespace
