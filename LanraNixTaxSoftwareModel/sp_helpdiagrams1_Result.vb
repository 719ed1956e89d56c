''' <summary>
''' Row returned by sp_helpdiagrams1.
''' </summary>
Public Class sp_helpdiagrams1_Result
    Public Property Database As String
    Public Property Name As String
    Public Property ID As Integer
    Public Property Owner As String
    Public Property OwnerID As Integer
End Class
