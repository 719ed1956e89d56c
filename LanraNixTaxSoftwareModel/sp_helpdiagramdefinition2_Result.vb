''' <summary>
''' Row returned by sp_helpdiagramdefinition2.
''' </summary>
Public Class sp_helpdiagramdefinition2_Result
    Public Property version As Integer?
    Public Property definition As Byte()
End Class
