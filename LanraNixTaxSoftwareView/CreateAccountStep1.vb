''' <summary>
''' Declares an empty class that holds no fields, methods or state.
''' </summary>
Public Class CreateAccountStep1

End Class
