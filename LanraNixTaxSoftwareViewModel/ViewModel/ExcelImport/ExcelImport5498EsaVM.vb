Namespace ViewModel
    Public Class ExcelImport5498EsaVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The form name selects the template columns and table written.
            MyBase.New(filer, "5498-ESA")
        End Sub
    End Class
End Namespace
