Namespace ViewModel
    ''' <summary>
    ''' Every entry of a filer form converts to its column's type.
    ''' </summary>
    Public Class IrsFilerFormValidator
        Inherits Validation.FormValidation.BaseFormValidator

        Public Function Valid(ByVal vm As IrsFilerFormVM) As Dictionary(Of String, String)
            Errors.Clear()
            For Each column In vm.Values.Keys
                Dim value As Object = Nothing
                If Not vm.TryColumnValue(column, value) Then AddError(column, IrsFormFieldsVM.Caption(column) & " is not valid.")
            Next
            Return Errors
        End Function

    End Class
End Namespace
