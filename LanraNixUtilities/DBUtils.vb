Imports System.Data.SqlClient
Imports MySqlConnector

Namespace Utilities

    ''' <summary>
    ''' Runs stored procedures and SQL text on the program's MariaDB database. Callers pass
    ''' SqlClient parameters; each one's name and value is copied into a MySqlParameter, and empty
    ''' (Nothing) slots of the array are skipped.
    ''' </summary>
    Public NotInheritable Class DBUtils

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Every result set of the command becomes one table of the returned DataSet.
        ''' </summary>
        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As SqlParameter()) As DataSet
            Dim ds As New DataSet()
            Using connection As New MySqlConnection(connectionString)
                connection.Open()
                Using adapter As New MySqlDataAdapter(CreateCommand(connection, commandType, commandText, commandParameters))
                    adapter.Fill(ds)
                End Using
            End Using
            Return ds
        End Function

        Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As SqlParameter()) As Integer
            Using connection As New MySqlConnection(connectionString)
                connection.Open()
                Return CreateCommand(connection, commandType, commandText, commandParameters).ExecuteNonQuery()
            End Using
        End Function

        Private Shared Function CreateCommand(ByVal connection As MySqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As MySqlCommand
            Dim command As New MySqlCommand(commandText, connection) With {.CommandType = commandType}
            If commandParameters IsNot Nothing Then
                For Each p As SqlParameter In commandParameters
                    If p IsNot Nothing Then
                        command.Parameters.AddWithValue(p.ParameterName, If(p.Value, DBNull.Value))
                    End If
                Next
            End If
            Return command
        End Function

    End Class

End Namespace
