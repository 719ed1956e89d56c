' Pending: owned by payers (FilerVm, RecipientVM); remove at merge.
Namespace ViewModel

    Public Class FilerVm
        Public Property Id As Integer
        Public Sub New()
        End Sub
        Public Sub New(ByVal mdiHostVm As MdiHostVM, ByVal id As Integer)
            Me.Id = id
        End Sub
    End Class

    Public Class RecipientVM
        Public Property Id As Integer
        Public Property ParentFilerVm As FilerVm
    End Class

End Namespace
