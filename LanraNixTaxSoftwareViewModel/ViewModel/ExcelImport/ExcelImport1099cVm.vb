Namespace ViewModel
    Public Class ExcelImport1099cVm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Template and form table are looked up by this form name.
            MyBase.New(filer, "1099-C")
        End Sub
    End Class
End Namespace
