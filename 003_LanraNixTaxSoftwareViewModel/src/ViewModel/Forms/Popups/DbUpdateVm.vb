Namespace ViewModel.Forms.Popups

    ''' <summary>
    ''' Runs the database update script that an update leaves behind and reports progress 0-100.
    ''' </summary>
    Public Class DbUpdateVm
        Inherits _BaseVM

        Public Class ValueEventArgs
            Inherits EventArgs
            Public Property Value As Integer
        End Class

        Public Event ValueChanged(ByVal sender As Object, ByVal e As ValueEventArgs)

        Public Sub Update()
            Throw New NotImplementedException("issue 14")
        End Sub

    End Class

End Namespace
