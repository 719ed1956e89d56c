Namespace ViewModel
    Public Class ExcelImport1099OidVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Template columns and form table are both chosen by this name.
            MyBase.New(filer, "1099-OID")
        End Sub
    End Class
End Namespace
