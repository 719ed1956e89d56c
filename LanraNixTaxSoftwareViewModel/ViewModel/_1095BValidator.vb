Namespace ViewModel
    ''' <summary>
    ''' A statement of coverage reports no amount; on 1095-B the covered individuals start at
    ''' line 23.
    ''' </summary>
    Public Class _1095BValidator
        Inherits IrsFormFieldsValidator

        Protected Overrides ReadOnly Property RequiresAmount As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides ReadOnly Property FirstCoveredLine As Integer
            Get
                Return 23
            End Get
        End Property
    End Class
End Namespace
