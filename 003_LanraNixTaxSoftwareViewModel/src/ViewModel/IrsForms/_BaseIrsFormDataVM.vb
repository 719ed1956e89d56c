Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection

Namespace ViewModel

    ''' <summary>
    ''' A form view model whose data is one row of the table named after the Model entity TEntity,
    ''' found by its ClientId (the TransId). A column takes the value of the view model property of
    ''' the same name, of that name without "Amt", or of the property Renames names for it
    ''' ("Column=Property,...").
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
            CurrRecipientVm = recipientVm
        End Sub

        Public Property IsVoid As Boolean
        Public Property IsCorrected As Boolean
        Public Property AccountNumber As String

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

        Protected Shared ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString
            End Get
        End Property

        Private Shared ReadOnly Property Table As String
            Get
                Return GetType(TEntity).Name
            End Get
        End Property

        ''' <summary>
        ''' Fills DtTax with the recipient and adds the form row's columns to its first row.
        ''' </summary>
        Public Overrides Sub RetrieveTaxData(ByVal recipientId As Integer, ByVal filerId As Integer, ByVal transId As String)
            RetrieveRecipientData(recipientId, filerId)
            Dim form As DataTable = DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, "SELECT * FROM " & Table & " WHERE ClientId = @ClientId",
                                                           {New SqlParameter("@ClientId", transId)}).Tables(0)
            If form.Rows.Count = 0 OrElse DtTax.Rows.Count = 0 Then Return
            For Each col As DataColumn In form.Columns
                If col.ColumnName = "Id" OrElse col.ColumnName = "RecipientId" Then Continue For
                If Not DtTax.Columns.Contains(col.ColumnName) Then DtTax.Columns.Add(col.ColumnName, col.DataType)
                DtTax.Rows(0)(col.ColumnName) = form.Rows(0)(col)
            Next
        End Sub

        ''' <summary>
        ''' Writes the form: a new row when TransId is empty, else the row with that ClientId.
        ''' Returns the errors, none when saved.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            Dim cols As New List(Of String)
            Dim pars As New List(Of SqlParameter)
            For Each p As PropertyInfo In GetType(TEntity).GetProperties()
                If Not ColumnNames.Contains(p.Name) Then Continue For
                Dim found As Boolean
                Dim value As Object = BoxValue(p.Name, found)
                If Not found Then Continue For
                cols.Add(p.Name)
                pars.Add(New SqlParameter("@" & p.Name, ToDbValue(value, p.PropertyType)))
            Next
            Dim sql As String
            If String.IsNullOrEmpty(TransId) Then
                Dim fixedValues As New Dictionary(Of String, Object) From {
                    {"RecipientId", RecipientId}, {"TaxYear", _BaseVM.SoftwareTaxYear}, {"YEAR", _BaseVM.SoftwareTaxYear},
                    {"ClientId", Guid.NewGuid().ToString("N").Substring(0, 16)}, {"IsFinished", "True"}, {"IsPrinted", False}, {"IsEFile", False}}
                For Each fixedValue In fixedValues
                    If GetType(TEntity).GetProperty(fixedValue.Key) Is Nothing Then Continue For
                    cols.Add(fixedValue.Key)
                    pars.Add(New SqlParameter("@" & fixedValue.Key, fixedValue.Value))
                Next
                sql = "INSERT INTO " & Table & " (" & String.Join(", ", cols) & ") VALUES (@" & String.Join(", @", cols) & ")"
            Else
                sql = "UPDATE " & Table & " SET " & String.Join(", ", cols.Select(Function(c) c & " = @" & c)) & " WHERE ClientId = @TransId"
                pars.Add(New SqlParameter("@TransId", TransId))
            End If
            Dim errors As New Dictionary(Of String, String)
            Try
                DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, sql, pars.ToArray())
            Catch ex As Exception
                errors.Add("Database", ex.Message)
            End Try
            Return errors
        End Function

        Public Overrides Sub Delete()
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM " & Table & " WHERE ClientId = @ClientId",
                                    {New SqlParameter("@ClientId", TransId)})
        End Sub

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
