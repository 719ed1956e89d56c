Namespace ViewModel
    Public Class ExcelImport1099SaVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The template columns and form table follow from this name.
            MyBase.New(filer, "1099-SA")
        End Sub
    End Class
End Namespace
