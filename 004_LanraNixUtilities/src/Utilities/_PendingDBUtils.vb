' Pending: owned by the DB helper (004/DBUtils.vb, 004/DataEncryption.vb); remove at merge.
Imports System.Data.SqlClient

Namespace Utilities

    Public Class DBUtils
        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, Optional ByVal commandParameters As SqlParameter() = Nothing) As DataSet
            Throw New NotImplementedException("issue 3")
        End Function
        Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, Optional ByVal commandParameters As SqlParameter() = Nothing) As Integer
            Throw New NotImplementedException("issue 3")
        End Function
    End Class

    Public Class DataEncryption
        Public Shared Function Encrypt(ByVal text As String) As String
            Throw New NotImplementedException("issue 3")
        End Function
        Public Shared Function Decrypt(ByVal text As String) As String
            Throw New NotImplementedException("issue 3")
        End Function
        Public Shared Function CheckMd5(ByVal fullPath As String, ByVal md5 As String) As Boolean
            Throw New NotImplementedException("issue 3")
        End Function
    End Class

End Namespace
