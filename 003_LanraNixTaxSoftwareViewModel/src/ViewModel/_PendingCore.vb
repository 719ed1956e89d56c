' Pending: owned by core
Namespace ViewModel
    Public Class MdiHostVM
    End Class

    Public Class _BaseVM
        Public Shared Property SoftwareTaxYear As Integer = 2017
    End Class
End Namespace
