''' <summary>
''' Row returned by sp_helpdiagramdefinition.
''' </summary>
Public Class sp_helpdiagramdefinition_Result
    Public Property version As Integer?
    Public Property definition As Byte()
End Class
