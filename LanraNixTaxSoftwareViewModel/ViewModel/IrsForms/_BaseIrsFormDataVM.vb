Imports System.Reflection

Namespace ViewModel

    ''' <summary>
    ''' A form view model whose table is named after the Model entity TEntity. On save a column
    ''' takes the value of the view model property of the same name, of that name without "Amt",
    ''' or of the property Renames names for it ("Column=Property,...").
    ''' </summary>
    Public MustInherit Class _BaseIrsFormDataVM(Of TEntity)
        Inherits _BaseIrsFormVM

        Private Shared ReadOnly _keptColumns As String() = {"Id", "RecipientId", "RecipientIrsFormDataId", "IrsForm1096Id", "TaxYear", "YEAR", "IsPrinted", "ClientId", "IsEFile", "IsFinished", "Recipient"}

        ''' <summary>
        ''' The form's own columns: all but the keys and the bookkeeping columns.
        ''' </summary>
        Public Shared ReadOnly Property ColumnNames As String() =
            GetType(TEntity).GetProperties().Select(Function(p) p.Name).Where(Function(n) Not _keptColumns.Contains(n)).ToArray()

        Public Sub New(ByVal recipientVm As RecipientVM)
            MyBase.New(recipientVm)
        End Sub

        Protected Overrides ReadOnly Property TaxTable As String
            Get
                Return GetType(TEntity).Name
            End Get
        End Property

        Protected Overridable ReadOnly Property Renames As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property SecondStateDataMessage As String
            Get
                Return "Fill in the second state only when this form reports tax withheld for a second state."
            End Get
        End Property

        ''' <summary>
        ''' The screens read the recipient's id from the "Id" column (CurrRecipientVm.Id).
        ''' </summary>
        Public Overrides Sub RetrieveRecipientData(ByVal recipientId As Integer, ByVal filerId As Integer)
            MyBase.RetrieveRecipientData(recipientId, filerId)
            RecipientIdAsId()
        End Sub

        Public Overrides Sub RetrieveTaxData(ByVal recipientId As Integer, ByVal filerId As Integer, ByVal transId As String)
            MyBase.RetrieveTaxData(recipientId, filerId, transId)
            RecipientIdAsId()
        End Sub

        Private Shared Sub RecipientIdAsId()
            DtTax.Columns("Id").ReadOnly = False
            For Each row As DataRow In DtTax.Rows
                row("Id") = row("RecipientId")
            Next
        End Sub

        ''' <summary>
        ''' Writes the form: a new row when TransId is empty, else the row with that ClientId.
        ''' Returns the errors, none when saved.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, Object)
            For Each p As PropertyInfo In GetType(TEntity).GetProperties().Where(Function(x) ColumnNames.Contains(x.Name))
                Dim found As Boolean
                Dim value As Object = BoxValue(p.Name, found)
                If found Then values(p.Name) = ToDbValue(value, p.PropertyType)
            Next
            Try
                If String.IsNullOrEmpty(TransId) Then
                    Dim newRow As New Dictionary(Of String, Object) From {
                        {"RecipientId", RecipientId}, {"TaxYear", SoftwareTaxYear}, {"YEAR", SoftwareTaxYear},
                        {"ClientId", Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()}, {"IsFinished", "True"}, {"IsPrinted", False}, {"IsEFile", False}}
                    For Each column In newRow.Where(Function(c) GetType(TEntity).GetProperty(c.Key) IsNot Nothing)
                        values(column.Key) = column.Value
                    Next
                    Id = 0
                Else
                    Id = CInt(GetTable("SELECT Id FROM " & TaxTable & " WHERE ClientId = @ClientId", "@ClientId", TransId).Rows(0)(0))
                End If
                Id = SaveRow(TaxTable, Id, values)
                If values.ContainsKey("ClientId") Then TransId = CStr(values("ClientId"))
            Catch ex As Exception
                Return New Dictionary(Of String, String) From {{"Database", ex.Message}}
            End Try
            Return New Dictionary(Of String, String)
        End Function

        ''' <summary>
        ''' The value for a column; found is False when the view model has none.
        ''' </summary>
        Protected Overridable Function BoxValue(ByVal column As String, ByRef found As Boolean) As Object
            Dim source As String = column
            For Each pair As String In Renames.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                If pair.Split("="c)(0) = column Then source = pair.Split("="c)(1)
            Next
            Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim vp As PropertyInfo = Me.GetType().GetProperty(source, flags)
            If vp Is Nothing AndAlso source.StartsWith("Amt") Then vp = Me.GetType().GetProperty(source.Substring(3), flags)
            found = vp IsNot Nothing
            Return If(found, vp.GetValue(Me), Nothing)
        End Function

        ''' <summary>
        ''' Converts a box's value to the column's type; a blank number or date is NULL.
        ''' </summary>
        Private Shared Function ToDbValue(ByVal value As Object, ByVal columnType As Type) As Object
            Dim t As Type = If(Nullable.GetUnderlyingType(columnType), columnType)
            Dim text As String = If(value Is Nothing, "", value.ToString().Trim())
            If t Is GetType(String) Then Return If(value Is Nothing, "", value.ToString())
            If t Is GetType(Boolean) Then Return text <> "" AndAlso CBool(value)
            If text = "" Then Return DBNull.Value
            If t Is GetType(Decimal) Then Return CDec(text.Replace(",", ""))
            If t Is GetType(Integer) Then Return CInt(text.Replace(",", ""))
            If t Is GetType(Date) Then Return CDate(text)
            Return value
        End Function

    End Class

End Namespace
