Namespace ViewModel
    ''' <summary>
    ''' Every entry of a filer form converts to its column's type.
    ''' </summary>
    Public Class IrsFilerFormValidator

        Public Function Valid(ByVal vm As IrsFilerFormVM) As Dictionary(Of String, String)
            Dim errors As New Dictionary(Of String, String)
            For Each column In vm.Values.Keys
                Dim value As Object = Nothing
                If Not vm.TryColumnValue(column, value) Then errors.Add(column, column & " is not valid.")
            Next
            Return errors
        End Function

    End Class
End Namespace
