Namespace ViewModel
    Public Class ExcelImport3922vm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' The base class keys template and table by this name.
            MyBase.New(filer, "3922")
        End Sub
    End Class
End Namespace
