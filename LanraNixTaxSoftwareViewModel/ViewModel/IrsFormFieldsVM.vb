Imports System.Reflection

Namespace ViewModel
    ''' <summary>
    ''' A per-recipient form whose fields are the properties of its Model entity; the entity's
    ''' class name is the table name. Values holds the text of each field's box (a Boolean for a
    ''' check box), keyed by column name.
    ''' </summary>
    Public MustInherit Class IrsFormFieldsVM
        Inherits _BaseIrsFormVM

        Private Shared ReadOnly CommonColumns As String() = {"Id", "RecipientId", "RecipientIrsFormDataId", "IrsForm1096Id", "IsVoid", "IsCorrected", "TaxYear", "IsPrinted", "ClientId", "IsEFile", "IsFinished"}

        Public ReadOnly EntityType As Type
        Public ReadOnly InstructionFile As String
        Public ReadOnly Values As New Dictionary(Of String, Object)

        Protected Sub New(ByVal recipient As RecipientVM, ByVal entity As Type, ByVal instruction As String)
            CurrRecipientVm = recipient
            EntityType = entity
            InstructionFile = instruction
        End Sub

        Public ReadOnly Property TableName As String
            Get
                Return EntityType.Name
            End Get
        End Property

        ''' <summary>
        ''' The entity's own columns: value-typed or String properties other than the keys and flags
        ''' every form table shares.
        ''' </summary>
        Public ReadOnly Property Fields As List(Of PropertyInfo)
            Get
                Return EntityType.GetProperties().Where(Function(p) Not CommonColumns.Contains(p.Name) AndAlso (p.PropertyType.IsValueType OrElse p.PropertyType Is GetType(String))).ToList()
            End Get
        End Property

        Protected Overrides ReadOnly Property TaxTable As String
            Get
                Return EntityType.Name
            End Get
        End Property

        ''' <summary>
        ''' Inserts the form when it has no ClientId yet (the new row's Id becomes its ClientId),
        ''' otherwise updates it. A saved form is finished and ready for filing.
        ''' </summary>
        Public Overrides Function UpdateTaxData() As Dictionary(Of String, String)
            Dim errors As New Dictionary(Of String, String)
            Dim values As New Dictionary(Of String, Object) From {{"RecipientId", RecipientId}, {"IsVoid", IsVoid}, {"IsCorrected", IsCorrected}, {"IsFinished", "True"}}
            For Each field In Fields
                Dim value As Object = Nothing
                TryColumnValue(field, value)
                values(field.Name) = value
            Next
            Try
                If String.IsNullOrEmpty(TransId) Then
                    values("TaxYear") = SoftwareTaxYear
                    Id = SaveRow(TaxTable, 0, values)
                    TransId = CStr(Id)
                    SaveRow(TaxTable, Id, New Dictionary(Of String, Object) From {{"ClientId", TransId}})
                Else
                    Id = CInt(GetTable("SELECT Id FROM " & TaxTable & " WHERE ClientId = @ClientId", "@ClientId", TransId).Rows(0)(0))
                    SaveRow(TaxTable, Id, values)
                End If
            Catch ex As Exception
                errors.Add("[Database]", ex.Message)
            End Try
            Return errors
        End Function

        ''' <summary>
        ''' A column name as words: "AmtFairMarket" gives "Amt Fair Market".
        ''' </summary>
        Public Shared Function Caption(ByVal column As String) As String
            Return System.Text.RegularExpressions.Regex.Replace(column, "(?<=[a-z0-9])(?=[A-Z])", " ")
        End Function

        Public Function TryColumnValue(ByVal field As PropertyInfo, ByRef value As Object) As Boolean
            Dim raw As Object = Nothing
            Values.TryGetValue(field.Name, raw)
            Return TryConvert(field.PropertyType, raw, value)
        End Function

        ''' <summary>
        ''' Gives a box's entry (text, or a Boolean for a check box) in the column's type, DBNull
        ''' when blank; False when the text does not convert.
        ''' </summary>
        Public Shared Function TryConvert(ByVal columnType As Type, ByVal raw As Object, ByRef value As Object) As Boolean
            Dim kind As Type = If(Nullable.GetUnderlyingType(columnType), columnType)
            Dim text As String = Convert.ToString(raw).Trim().Replace(",", String.Empty)
            value = DBNull.Value
            If kind Is GetType(Boolean) Then
                value = If(TypeOf raw Is Boolean, raw, If(text = String.Empty, If(kind Is columnType, CObj(False), DBNull.Value), CObj(CBool(text))))
            ElseIf kind Is GetType(String) Then
                value = Convert.ToString(raw).Trim()
            ElseIf text <> String.Empty Then
                Try
                    value = If(kind Is GetType(Date), CObj(CDate(text)), Convert.ChangeType(text, kind))
                Catch ex As Exception
                    value = DBNull.Value
                    Return False
                End Try
            ElseIf kind Is columnType Then
                value = Activator.CreateInstance(kind)
            End If
            Return True
        End Function

    End Class
End Namespace
