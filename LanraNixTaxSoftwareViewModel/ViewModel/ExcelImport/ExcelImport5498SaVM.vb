Namespace ViewModel
    Public Class ExcelImport5498SaVM
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' Template columns and the form table are chosen by this name.
            MyBase.New(filer, "5498-SA")
        End Sub
    End Class
End Namespace
