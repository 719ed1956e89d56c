Namespace ViewModel
    ''' <summary>
    ''' Reading helpers of the e-file, Excel import and prior-year view models, beside
    ''' _BaseVM.GetTable and SqlText.Exec.
    ''' </summary>
    Friend Module DbRun
        Friend Function Scalar(ByVal sql As String, ParamArray nameValues() As Object) As Object
            Dim dt = _BaseVM.GetTable(sql, nameValues)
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
    End Module
End Namespace
