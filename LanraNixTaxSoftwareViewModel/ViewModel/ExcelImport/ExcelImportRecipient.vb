Namespace ViewModel
    Public Class ExcelImportRecipient
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' With this name, DeleteData does nothing and UpdateTaxForm writes no forms: only
            ' recipients are saved.
            MyBase.New(filer, "Recipients List")
        End Sub
    End Class
End Namespace
