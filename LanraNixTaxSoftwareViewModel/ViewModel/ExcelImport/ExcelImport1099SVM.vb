Namespace ViewModel
    Public Class ExcelImport1099SVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This form name keys template columns, form table and error rows.
            MyBase.New(filer, "1099-S")
        End Sub
    End Class
End Namespace
