Namespace ViewModel
    Public Class ExcelImport1099PATRvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name decides the template columns and the table written.
            MyBase.New(filer, "1099-PATR")
        End Sub
    End Class
End Namespace
