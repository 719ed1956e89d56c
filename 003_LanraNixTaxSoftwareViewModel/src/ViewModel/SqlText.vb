Namespace ViewModel
    Friend Module SqlText
        ''' <summary>
        ''' Inserts a row (id 0, returning the new id) or updates row <paramref name="id"/> of
        ''' <paramref name="table"/> with the given column values, as parameters.
        ''' </summary>
        Friend Function SaveRow(table As String, id As Integer, values As Dictionary(Of String, Object)) As Integer
            Dim nameValues = values.SelectMany(Function(kv) New Object() {"@" & kv.Key, kv.Value}).ToList()
            If id = 0 Then
                Return CInt(Query(String.Format("INSERT INTO {0} ({1}) VALUES ({2}); SELECT LAST_INSERT_ID();", table,
                                                String.Join(", ", values.Keys), String.Join(", ", values.Keys.Select(Function(k) "@" & k))),
                                  nameValues.ToArray()).Rows(0)(0))
            End If
            nameValues.AddRange({"@Id", id})
            Execute(String.Format("UPDATE {0} SET {1} WHERE Id = @Id", table, String.Join(", ", values.Keys.Select(Function(k) k & " = @" & k))), nameValues.ToArray())
            Return id
        End Function
    End Module
End Namespace
