Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' The W-3C of a payer: the totals of the payer's W-2Cs for the year corrected, summed again
''' when that year is changed.
''' </summary>
Public Class IrsFormW3cUC
    Inherits IrsFilerFormUC

    Public Sub New()
        MyBase.New(New IrsFormW3cVM(Nothing))
        AddHandler Boxes("YearCorrected").Leave, Sub() SumW2c()
    End Sub

    Public Overloads Sub SetViewModel(ByRef filer As Integer, ByVal fillingMethod As Integer)
        MyBase.SetViewModel(filer)
        Boxes("FILING").Text = If(fillingMethod = 0, "E-File", If(fillingMethod = 1, "Paper", "All"))
        SumW2c()
    End Sub

    Private Sub SumW2c()
        Dim sums As DataTable = CType(_VM, IrsFormW3cVM).SumW2c(_VM.FilerId, Boxes("YearCorrected").Text.Trim())
        For Each column As DataColumn In sums.Columns
            Dim value As Object = sums.Rows(0)(column)
            Boxes(column.ColumnName).Text = If(IsDBNull(value), String.Empty, If(column.ColumnName = "TotalFormCount", value.ToString(), CDec(value).ToString("#,##0.00")))
        Next
    End Sub

End Class
