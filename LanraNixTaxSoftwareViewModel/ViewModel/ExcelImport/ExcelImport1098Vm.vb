Namespace ViewModel
    Public Class ExcelImport1098Vm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This name selects the template columns and the table written.
            MyBase.New(filer, "1098")
        End Sub
    End Class
End Namespace
