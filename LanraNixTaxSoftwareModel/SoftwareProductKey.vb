''' <summary>
''' Holds one record: an integer Id and four unvalidated string properties, with no behavior.
''' </summary>
Public Class SoftwareProductKey
    Public Property Id As Integer
    Public Property CodeNumber As String
    Public Property PartnerName As String
    Public Property PartnerSite As String
    Public Property SoftwareTitle As String

End Class
