Namespace ViewModel
    Public Class ExcelImportw2cvm
        Inherits _BaseExcelImport

        Public Sub New(ByVal filer As FilerVm)
            ' W-2C also makes UpdateTaxForm store CorrectedYear in YearCorrected.
            MyBase.New(filer, "W-2C")
        End Sub
    End Class
End Namespace
