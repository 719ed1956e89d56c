' Pending: owned by core (_BaseVM, MdiHostVM) and payers (FilerVm); lets efile compile until merged.
Namespace ViewModel
    Public Class _BaseVM
        Public Shared Property SoftwareTitle As String = "2017 Tax Software"
        Public Shared Property BExit As Boolean
    End Class
    Public Class MdiHostVM
        Inherits _BaseVM
        Public Function CheckRegistration() As String
            Return "False"
        End Function
    End Class
    Public Class FilerVm
        Public Property Id As Integer
    End Class
End Namespace
