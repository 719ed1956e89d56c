Namespace ViewModel
    ''' <summary>
    ''' The checks of a form whose fields come from its Model entity: every entry converts to its
    ''' column's type, no amount is negative, and a form that is not void reports an amount.
    ''' </summary>
    Public Class IrsFormFieldsValidator
        Inherits Validation.FormValidation.BaseFormValidator

        Protected Overridable ReadOnly Property RequiresAmount As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The first covered-individual line of the form: its columns L17_ onwards are shown as
        ''' the form's own line numbers.
        ''' </summary>
        Protected Overridable ReadOnly Property FirstCoveredLine As Integer
            Get
                Return 17
            End Get
        End Property

        Private Function Caption(ByVal column As String) As String
            Dim line = System.Text.RegularExpressions.Regex.Match(column, "^L(\d+)_(\w+)$")
            Return If(line.Success, "Line " & (CInt(line.Groups(1).Value) - 17 + FirstCoveredLine) & " " & line.Groups(2).Value, IrsFormFieldsVM.Caption(column))
        End Function

        Public Function Valid(ByVal vm As IrsFormFieldsVM) As Dictionary(Of String, String)
            Errors.Clear()
            Dim hasAmount As Boolean = False
            Dim amountFields As Integer = 0
            For Each field In vm.Fields
                Dim value As Object = Nothing
                If Not vm.TryColumnValue(field, value) Then
                    AddError(field.Name, Caption(field.Name) & " is not valid.")
                ElseIf TypeOf value Is Decimal Then
                    If CDec(value) < 0 Then AddError(field.Name, Caption(field.Name) & " cannot be negative.")
                    If CDec(value) <> 0 Then hasAmount = True
                End If
                If Nullable.GetUnderlyingType(field.PropertyType) Is GetType(Decimal) Then amountFields += 1
            Next
            If Errors.Count = 0 AndAlso RequiresAmount AndAlso amountFields > 0 AndAlso Not hasAmount AndAlso Not vm.IsVoid Then
                AddError("[Amount]", "Please enter at least one amount.")
            End If
            Return Errors
        End Function

    End Class
End Namespace
