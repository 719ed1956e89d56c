Namespace EfileService
    ''' <summary>
    ''' The e-file service's answer to an account look-up, sign-in or creation.
    ''' </summary>
    Public Class CreateOrGetAccountResponse
        Public Property AccountAlreadyExists As Boolean
        Public Property CorrectPassword As Boolean
        Public Property AccountCreated As Boolean
        Public Property UserId As String = String.Empty
        Public Property TokenPair As String = String.Empty
        Public Property PasswordResetLink As String = String.Empty
        Public Property FreeFilingCredits As String = String.Empty
    End Class
End Namespace
