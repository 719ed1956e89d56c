Imports System.Configuration
Imports System.Data.SqlClient

Namespace ViewModel
    ''' <summary>
    ''' Runs parameterised SQL on the program's database through DBUtils. Parameters are passed as
    ''' name, value pairs.
    ''' </summary>
    Friend Module DbRun
        Friend ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
            End Get
        End Property

        Friend Function Query(ByVal sql As String, ParamArray nameValues() As Object) As DataTable
            Return DBUtils.ExecuteDataset(ConnectionString, CommandType.Text, sql, Params(nameValues)).Tables(0)
        End Function

        Friend Sub Execute(ByVal sql As String, ParamArray nameValues() As Object)
            DBUtils.ExecuteNonQuery(ConnectionString, CommandType.Text, sql, Params(nameValues))
        End Sub

        Friend Function Scalar(ByVal sql As String, ParamArray nameValues() As Object) As Object
            Dim dt = Query(sql, nameValues)
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
        End Function

        ''' <summary>
        ''' The data table of a form type as the screens name it: "1099-MISC" is IrsFormData1099MISC.
        ''' Only names made of letters and digits pass, since a table name cannot be a parameter.
        ''' </summary>
        Friend Function FormTable(ByVal formType As String) As String
            Dim name = "IrsFormData" & formType.Replace("-", String.Empty)
            If Not Text.RegularExpressions.Regex.IsMatch(name, "^[A-Za-z0-9]+$") Then Throw New ArgumentException("Unknown form " & formType)
            Return name
        End Function

        Private Function Params(ByVal nameValues() As Object) As SqlParameter()
            Dim list As New List(Of SqlParameter)
            For i = 0 To nameValues.Length - 1 Step 2
                list.Add(New SqlParameter(CStr(nameValues(i)), If(nameValues(i + 1), DBNull.Value)))
            Next
            Return list.ToArray
        End Function
    End Module
End Namespace
