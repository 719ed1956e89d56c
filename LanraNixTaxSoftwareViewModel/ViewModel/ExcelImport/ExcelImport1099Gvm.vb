Namespace ViewModel
    Public Class ExcelImport1099Gvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The base class looks up template and table by this name.
            MyBase.New(filer, "1099-G")
        End Sub
    End Class
End Namespace
