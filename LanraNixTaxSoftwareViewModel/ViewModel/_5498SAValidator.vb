Namespace ViewModel
    ''' <summary>
    ''' Adds no rules of its own and uses IrsFormFieldsValidator's checks unchanged.
    ''' </summary>
    Public Class _5498SAValidator
        Inherits IrsFormFieldsValidator
    End Class
End Namespace
