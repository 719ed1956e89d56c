Namespace ViewModel
    ''' <summary>
    ''' The e-filed recipients of a form type, per payer.
    ''' </summary>
    Public Class EfileReportVm
        Private ReadOnly _forms As New EfileFormsVM

        Public Function GetFilterByFormType(ByVal formType As String) As DataTable
            Return _forms.GetFilterByFormType(formType, 1)
        End Function

        ''' <summary>
        ''' Builds a three-column table with one row per record the query returns for this form type
        ''' and payer, repeating formType on each row; when nothing matches, the table keeps its
        ''' columns and has no rows.
        ''' </summary>
        Public Function GetEmployeeEfileByFilter(ByVal formType As String, ByVal payerId As String) As DataTable
            Dim dt = _forms.GetEmployeeByFormType(formType, 1, payerId, "TIN")
            Dim list As New DataTable("Efile")
            list.Columns.Add("Recipient TIN")
            list.Columns.Add("Recipient Name")
            list.Columns.Add("Form")
            For Each row As DataRow In dt.Rows
                ' The columns were added without a type, so each value is held as text.
                list.Rows.Add(row("TaxId"), EfileFormsVM.RecipientName(row), formType)
            Next
            Return list
        End Function
    End Class
End Namespace
