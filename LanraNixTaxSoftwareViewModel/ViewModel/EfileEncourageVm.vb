Namespace ViewModel

    Public Class EfileEncourageVm
        Inherits _BaseVM

        ''' <summary>
        ''' "Do not show this message again": MdiHostVM.CheckEfilePopUp reads the flag back.
        ''' </summary>
        Public Sub UpdateEfilePopUp()
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, "UPDATE Preparer SET IsEfilePromoted = 1")
        End Sub

    End Class

End Namespace
