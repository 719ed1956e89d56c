''' <summary>
''' Row returned by sp_helpdiagramdefinition3.
''' </summary>
Public Class sp_helpdiagramdefinition3_Result
    Public Property version As Integer?
    Public Property definition As Byte()
End Class
