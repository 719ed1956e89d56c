Namespace ViewModel
    Public Class ExcelImport1099DivVm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name selects which template columns and form table apply.
            MyBase.New(filer, "1099-DIV")
        End Sub
    End Class
End Namespace
