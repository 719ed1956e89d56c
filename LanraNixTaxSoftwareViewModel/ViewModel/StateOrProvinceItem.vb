Namespace ViewModel

    ''' <summary>
    ''' Plain holder of a state or province code and name, tagged with a country code.
    ''' </summary>
    Public Class StateOrProvinceItem
        Public Property CountryCode As String
        Public Property Code As String
        Public Property Name As String
    End Class

End Namespace
