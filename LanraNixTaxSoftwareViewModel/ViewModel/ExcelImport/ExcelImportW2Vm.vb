Namespace ViewModel
    Public Class ExcelImportW2Vm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' This form name selects the template columns and target table.
            MyBase.New(filer, "W-2")
        End Sub
    End Class
End Namespace
