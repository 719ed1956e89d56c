Namespace ViewModel
    ''' <summary>
    ''' Adds no rules of its own and uses IrsFormFieldsValidator's checks unchanged.
    ''' </summary>
    Public Class _1099SAValidator
        Inherits IrsFormFieldsValidator
    End Class
End Namespace
