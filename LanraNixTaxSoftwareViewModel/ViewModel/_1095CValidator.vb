Namespace ViewModel
    ''' <summary>
    ''' A statement of coverage reports no amount.
    ''' </summary>
    Public Class _1095CValidator
        Inherits IrsFormFieldsValidator

        Protected Overrides ReadOnly Property RequiresAmount As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Namespace
