Imports System.Data.SqlClient

Namespace ViewModel
    ''' <summary>
    ''' The W-3C of one filer: each amount of the W-3C that the W-2C also holds (by name, or as
    ''' the sum of its state/local 1 and 2 columns) is the sum over the filer's finished W-2Cs of
    ''' the year corrected.
    ''' </summary>
    Public Class IrsFormW3cVM
        Inherits IrsFilerFormVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormDataW3c))
        End Sub

        Public Function SumW2c(ByVal filerId As Integer, ByVal yearCorrected As String) As DataTable
            Dim w2c = GetType(IrsFormDataW2c).GetProperties().Select(Function(p) p.Name).ToList()
            Dim sums As New List(Of String)
            For Each field In Fields.Where(Function(p) Nullable.GetUnderlyingType(p.PropertyType) Is GetType(Decimal))
                Dim name As String = field.Name
                Dim split As Integer = If(name.EndsWith("Reported"), name.Length - 8, name.Length - 7)
                Dim sources = {name, name.Insert(split, "1"), name.Insert(split, "2")}.Where(Function(n) w2c.Contains(n)).ToList()
                If sources.Count > 0 Then sums.Add("SUM(" & String.Join(" + ", sources.Select(Function(n) "COALESCE(w." & n & ", 0)")) & ") AS " & name)
            Next
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text,
                "SELECT COUNT(*) AS TotalFormCount, " & String.Join(", ", sums) & " FROM IrsFormDataW2c w INNER JOIN Recipient r ON r.Id = w.RecipientId " &
                "WHERE r.FilerId = @FilerId AND w.IsFinished = 'True' AND (@YearCorrected = '' OR w.YearCorrected = @YearCorrected)",
                New SqlParameter("@FilerId", filerId), New SqlParameter("@YearCorrected", If(yearCorrected, String.Empty))).Tables(0)
        End Function

    End Class
End Namespace
