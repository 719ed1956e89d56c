Imports System.Data.SqlClient
Imports System.Reflection

Namespace ViewModel
    ''' <summary>
    ''' A form kept once per filer (1094-B, 1094-C, W-3C): its Model entity's class name is the
    ''' table name, and Values holds each column's entry as typed, keyed by column name.
    ''' </summary>
    Public MustInherit Class IrsFilerFormVM
        Inherits _BaseIrsFormVM

        Public ReadOnly EntityType As Type
        Public Property FilerId As Integer
        Public ReadOnly Values As New Dictionary(Of String, Object)

        Protected Sub New(ByVal recipient As RecipientVM, ByVal entity As Type)
            CurrRecipientVm = recipient
            EntityType = entity
        End Sub

        Public ReadOnly Property Fields As List(Of PropertyInfo)
            Get
                Return EntityType.GetProperties().Where(Function(p) p.Name <> "Id" AndAlso p.Name <> "FilerId" AndAlso (p.PropertyType.IsValueType OrElse p.PropertyType Is GetType(String))).ToList()
            End Get
        End Property

        Public Overloads Function RetrieveTaxData(ByVal filerId As Integer) As DataTable
            Me.FilerId = filerId
            DtTax = DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, "SELECT * FROM " & EntityType.Name & " WHERE FilerId = @FilerId", New SqlParameter("@FilerId", filerId)).Tables(0)
            Return DtTax
        End Function

        Public Function TryColumnValue(ByVal column As String, ByRef value As Object) As Boolean
            Dim raw As Object = Nothing
            Values.TryGetValue(column, raw)
            Return IrsFormFieldsVM.TryConvert(EntityType.GetProperty(column).PropertyType, raw, value)
        End Function

        ''' <summary>
        ''' Replaces the filer's form with the entries held here.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            Dim errors As New Dictionary(Of String, String)
            Dim columns = Fields.Select(Function(p) p.Name).ToList()
            Dim params As New List(Of SqlParameter) From {New SqlParameter("@FilerId", FilerId)}
            For Each column In columns
                Dim value As Object = Nothing
                TryColumnValue(column, value)
                params.Add(New SqlParameter("@" & column, value))
            Next
            Try
                Id = CInt(DBUtils.ExecuteScalar(ConnectionString, CommandType.Text,
                    "DELETE FROM " & EntityType.Name & " WHERE FilerId = @FilerId; INSERT INTO " & EntityType.Name & " (FilerId" & String.Concat(columns.Select(Function(n) ", " & n)) &
                    ") VALUES (@FilerId" & String.Concat(columns.Select(Function(n) ", @" & n)) & "); SELECT LAST_INSERT_ID();", params.ToArray()))
            Catch ex As Exception
                errors.Add("[Database]", ex.Message)
            End Try
            Return errors
        End Function

        Public Overrides Sub Delete()
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM " & EntityType.Name & " WHERE FilerId = @FilerId", New SqlParameter("@FilerId", FilerId))
        End Sub

    End Class
End Namespace
