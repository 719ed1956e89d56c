Namespace ViewModel
    Public Class PhoneNumberVM
        ''' <summary>
        ''' As typed, e.g. "(555) 123-4567".
        ''' </summary>
        Public Property Number As String
    End Class
End Namespace
