''' <summary>
''' Full-time employees and full-time equivalents for one month, as the ACA counts them: an
''' employee with 130 hours of service or more is full-time; the hours of the others, at most
''' 120 each, divided by 120 give the full-time equivalents.
''' </summary>
Public Class FteCalculator

    Private Sub cmdCalculate_Click(sender As Object, e As EventArgs) Handles cmdCalculate.Click
        Dim hours As New List(Of Decimal)
        For Each row As DataGridViewRow In dgvHours.Rows
            If row.IsNewRow Then Continue For
            Dim h As Decimal
            If Not Decimal.TryParse(Convert.ToString(row.Cells(colHours.Index).Value), h) OrElse h < 0 Then
                MsgBox("Please enter the hours of service in the month (a number, 0 or more) for each employee.", MsgBoxStyle.Exclamation, Text)
                dgvHours.CurrentCell = row.Cells(colHours.Index)
                Return
            End If
            hours.Add(h)
        Next
        If hours.Count = 0 Then
            MsgBox("Please enter the hours of service in the month for at least one employee.", MsgBoxStyle.Exclamation, Text)
            Return
        End If
        Dim fullTime = hours.Where(Function(h) h >= 130).Count()
        Dim equivalents = hours.Where(Function(h) h < 130).Sum(Function(h) Math.Min(h, 120D)) / 120D
        lblResult.Text = String.Format("Full-time employees: {0}" & vbCrLf & "Full-time equivalent employees: {1:0.00}" & vbCrLf & "Total: {2:0.00}", fullTime, equivalents, fullTime + equivalents)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
