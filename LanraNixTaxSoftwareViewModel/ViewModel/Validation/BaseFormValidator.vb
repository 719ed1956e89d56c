Namespace ViewModel.Validation.FormValidation

    ''' <summary>
    ''' Base of the form validators: Valid(vm) returns the messages keyed by field; empty means valid.
    ''' </summary>
    Public MustInherit Class BaseFormValidator

        Protected ReadOnly Errors As New Dictionary(Of String, String)

        Protected Sub AddError(ByVal key As String, ByVal message As String)
            If Not Errors.ContainsKey(key) Then Errors.Add(key, message)
        End Sub

        Protected Shared Function IsBlank(ByVal value As String) As Boolean
            Return String.IsNullOrWhiteSpace(value)
        End Function

    End Class

End Namespace
