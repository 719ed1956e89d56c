''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class CreateAccountStep3

End Class
