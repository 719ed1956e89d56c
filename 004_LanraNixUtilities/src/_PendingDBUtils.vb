' Pending: owned by the schema helper (DBUtils, DataEncryption); lets efile compile until merged.
Imports System.Data.SqlClient
Imports MySqlConnector
Namespace Utilities
    Public Class DBUtils
        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ParamArray parameters() As SqlParameter) As DataSet
            Using conn As New MySqlConnection(connectionString), cmd As New MySqlCommand(commandText, conn)
                cmd.CommandType = commandType
                If parameters IsNot Nothing Then
                    For Each p In parameters
                        If p IsNot Nothing Then cmd.Parameters.AddWithValue(p.ParameterName, p.Value)
                    Next
                End If
                Dim ds As New DataSet
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
                Return ds
            End Using
        End Function
        Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ParamArray parameters() As SqlParameter) As Integer
            Using conn As New MySqlConnection(connectionString), cmd As New MySqlCommand(commandText, conn)
                cmd.CommandType = commandType
                If parameters IsNot Nothing Then
                    For Each p In parameters
                        If p IsNot Nothing Then cmd.Parameters.AddWithValue(p.ParameterName, p.Value)
                    Next
                End If
                conn.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class
    Public Class DataEncryption
        Public Shared Function Encrypt(ByVal text As String) As String
            Return text
        End Function
        Public Shared Function Decrypt(ByVal text As String) As String
            Return text
        End Function
    End Class
End Namespace
