Namespace ViewModel
    ''' <summary>
    ''' Writing SQL of the payer, recipient and form view models, beside _BaseVM.GetTable; values
    ''' go in as parameters (pairs of name and value).
    ''' </summary>
    Friend Module SqlText
        Friend Sub Exec(sql As String, ParamArray nameValues() As Object)
            DBUtils.ExecuteNonQuery(_BaseVM.ConnectionString, CommandType.Text, sql, _BaseVM.ToParameters(nameValues))
        End Sub

        ''' <summary>
        ''' Inserts a row (id 0, returning the new id) or updates row <paramref name="id"/> of
        ''' <paramref name="table"/> with the given column values.
        ''' </summary>
        Friend Function SaveRow(table As String, id As Integer, values As Dictionary(Of String, Object)) As Integer
            Dim nameValues = values.SelectMany(Function(kv) New Object() {"@" & kv.Key, kv.Value}).ToList()
            If id = 0 Then
                Return CInt(_BaseVM.GetTable(String.Format("INSERT INTO {0} ({1}) VALUES ({2}); SELECT LAST_INSERT_ID();", table,
                                              String.Join(", ", values.Keys), String.Join(", ", values.Keys.Select(Function(k) "@" & k))),
                                              nameValues.ToArray()).Rows(0)(0))
            End If
            nameValues.AddRange({"@Id", id})
            Exec(String.Format("UPDATE {0} SET {1} WHERE Id = @Id", table, String.Join(", ", values.Keys.Select(Function(k) k & " = @" & k))), nameValues.ToArray())
            Return id
        End Function
    End Module
End Namespace
