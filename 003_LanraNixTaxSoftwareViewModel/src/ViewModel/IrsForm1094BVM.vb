Imports System.Data.SqlClient

Namespace ViewModel
    ''' <summary>
    ''' The 1094-B transmittal, one per filer; line 5 counts the filer's finished 1095-Bs.
    ''' </summary>
    Public Class IrsForm1094BVM
        Inherits IrsFilerFormVM

        Public Sub New(ByVal recipient As RecipientVM)
            MyBase.New(recipient, GetType(IrsFormData1094B))
        End Sub

        Public Function Get1095BTotalNumber(ByVal filerId As Integer) As Integer
            Return CInt(DBUtils.ExecuteScalar(ConnectionString, CommandType.Text,
                "SELECT COUNT(*) FROM IrsFormData1095B irs INNER JOIN Recipient r ON r.Id = irs.RecipientId WHERE r.FilerId = @FilerId AND irs.IsVoid = 0 AND irs.IsFinished = 'True'",
                New SqlParameter("@FilerId", filerId)))
        End Function

    End Class
End Namespace
