''' <summary>
''' Declares another empty class, likewise without any fields, methods or state.
''' </summary>
Public Class CreateAccountStep2

End Class
