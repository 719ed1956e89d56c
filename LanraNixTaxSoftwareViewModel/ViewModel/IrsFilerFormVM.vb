Imports System.Data.SqlClient
Imports System.Reflection

Namespace ViewModel
    ''' <summary>
    ''' A form kept once per filer (1094-B, 1094-C, W-3C): its Model entity's class name is the
    ''' table name, and Values holds each column's entry as typed, keyed by column name.
    ''' </summary>
    Public MustInherit Class IrsFilerFormVM
        Inherits _BaseIrsFormVM

        ''' <summary>
        ''' Its Name is used as the table name in every query.
        ''' </summary>
        Public ReadOnly EntityType As Type
        Public Property FilerId As Integer
        ''' <summary>
        ''' Holds raw entries that are converted only when saved.
        ''' </summary>
        Public ReadOnly Values As New Dictionary(Of String, Object)

        Protected Sub New(ByVal recipient As RecipientVM, ByVal entity As Type)
            CurrRecipientVm = recipient
            EntityType = entity
        End Sub

        Public ReadOnly Property Fields As List(Of PropertyInfo)
            Get
                ' Id and FilerId are set by the code, so only the other value-type and String
                ' properties count as fields.
                Return EntityType.GetProperties().Where(Function(p) p.Name <> "Id" AndAlso p.Name <> "FilerId" AndAlso (p.PropertyType.IsValueType OrElse p.PropertyType Is GetType(String))).ToList()
            End Get
        End Property

        Public Overloads Function RetrieveTaxData(ByVal filerId As Integer) As DataTable
            Me.FilerId = filerId
            ' Also records FilerId, which UpdateTaxData and Delete then use.
            DtTax = GetTable("SELECT * FROM " & EntityType.Name & " WHERE FilerId = @FilerId", "@FilerId", filerId)
            Return DtTax
        End Function

        Public Function TryColumnValue(ByVal column As String, ByRef value As Object) As Boolean
            Dim raw As Object = Nothing
            Values.TryGetValue(column, raw)
            ' A column with no entry converts from Nothing; the column has to be a property of
            ' EntityType, since GetProperty gives Nothing otherwise.
            Return IrsFormFieldsVM.TryConvert(EntityType.GetProperty(column).PropertyType, raw, value)
        End Function

        ''' <summary>
        ''' Writes the filer's form (its one row) with the entries held here.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            Dim errors As New Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, Object) From {{"FilerId", FilerId}}
            For Each field In Fields
                Dim value As Object = Nothing
                ' The Boolean result is ignored, and the field gets whatever TryConvert leaves in
                ' value.
                TryColumnValue(field.Name, value)
                values(field.Name) = value
            Next
            Try
                Dim existing As DataTable = GetTable("SELECT Id FROM " & EntityType.Name & " WHERE FilerId = @FilerId", "@FilerId", FilerId)
                ' The filer's existing row id makes SaveRow update that row, and 0 makes it
                ' insert, so each filer keeps one row.
                Id = SaveRow(EntityType.Name, If(existing.Rows.Count = 0, 0, CInt(existing.Rows(0)(0))), values)
            Catch ex As Exception
                ' A database failure comes back under the "[Database]" key instead of being
                ' thrown.
                errors.Add("[Database]", ex.Message)
            End Try
            Return errors
        End Function

        Public Overrides Sub Delete()
            ' Removes every row of this table for the filer.
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM " & EntityType.Name & " WHERE FilerId = @FilerId", New SqlParameter("@FilerId", FilerId))
        End Sub

    End Class
End Namespace
