''' <summary>
''' Row returned by sp_helpdiagramdefinition1.
''' </summary>
Public Class sp_helpdiagramdefinition1_Result
    Public Property version As Integer?
    Public Property definition As Byte()
End Class
