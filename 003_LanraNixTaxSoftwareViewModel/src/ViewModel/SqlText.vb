Imports System.Configuration
Imports System.Data.SqlClient

Namespace ViewModel
    ''' <summary>
    ''' New SQL of the payer, recipient and form view models, run through DBUtils with its values
    ''' as parameters.
    ''' </summary>
    Friend Module SqlText
        Friend ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
            End Get
        End Property

        Friend Function Param(name As String, value As Object) As SqlParameter
            Return New SqlParameter(name, If(value, DBNull.Value))
        End Function

        Friend Function Query(sql As String, ParamArray params() As SqlParameter) As DataTable
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, sql, params).Tables(0)
        End Function

        Friend Sub Exec(sql As String, ParamArray params() As SqlParameter)
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, sql, params)
        End Sub

        Friend Function Proc(name As String, ParamArray params() As SqlParameter) As DataTable
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.StoredProcedure, name, params).Tables(0)
        End Function

        ''' <summary>
        ''' Inserts a row (id 0, returning the new id) or updates row <paramref name="id"/> of
        ''' <paramref name="table"/> with the given column values.
        ''' </summary>
        Friend Function SaveRow(table As String, id As Integer, values As Dictionary(Of String, Object)) As Integer
            Dim ps = values.Select(Function(kv) Param("@" & kv.Key, kv.Value)).ToList()
            If id = 0 Then
                Dim sql = String.Format("INSERT INTO {0} ({1}) VALUES ({2}); SELECT LAST_INSERT_ID();", table,
                                        String.Join(", ", values.Keys), String.Join(", ", values.Keys.Select(Function(k) "@" & k)))
                Return CInt(Query(sql, ps.ToArray()).Rows(0)(0))
            End If
            ps.Add(Param("@Id", id))
            Exec(String.Format("UPDATE {0} SET {1} WHERE Id = @Id", table,
                               String.Join(", ", values.Keys.Select(Function(k) k & " = @" & k))), ps.ToArray())
            Return id
        End Function
    End Module
End Namespace
