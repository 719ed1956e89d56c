Namespace ViewModel
    Public Class ExcelImport1095CVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The name chooses which template columns and form table apply.
            MyBase.New(filer, "1095-C")
        End Sub
    End Class
End Namespace
