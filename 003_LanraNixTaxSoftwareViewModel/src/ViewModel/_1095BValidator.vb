Namespace ViewModel
    ''' <summary>
    ''' A statement of coverage need report no amount.
    ''' </summary>
    Public Class _1095BValidator
        Inherits IrsFormFieldsValidator

        Protected Overrides ReadOnly Property RequiresAmount As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Namespace
