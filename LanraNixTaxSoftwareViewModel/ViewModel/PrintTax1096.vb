Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.RegularExpressions

Namespace ViewModel

    ''' <summary>
    ''' The 1096 transmittal of one form table: the number of the payer's finished forms, their federal tax
    ''' withheld and the total of their other amounts.
    ''' </summary>
    Public Class PrintTax1096
        Inherits PrintTaxBase

        ''' <summary>
        ''' Shared, so every PrintTax1096 instance sees the same table, and each RetrieveTaxData
        ''' call overwrites it.
        ''' </summary>
        Public Shared DtTax As New DataTable()

        Public Sub New(mdiHostVm As MdiHostVM)
            MyBase.New(mdiHostVm, "IrsFormData1096")
        End Sub

        Private Shared Function Totals(table As String, compId As Integer, corrected As Boolean, method As Integer) As DataTable
            ' Only finished forms of the filer with the requested correction state are counted.
            ' MethodFilter appends a clause for the filing method.
            Dim forms = Records(table, "WHERE r.FilerId = @c AND f.IsFinished = 'True' AND f.IsCorrected = @k" & MethodFilter(method), "@c", compId, "@k", corrected)
            Dim dt As New DataTable()
            dt.Columns.Add("FormType")
            dt.Columns.Add("TotalFormCount", GetType(Integer))
            dt.Columns.Add("FederalTaxWithheld", GetType(Decimal))
            dt.Columns.Add("TotalReportedAmount", GetType(Decimal))
            dt.Columns.Add("IsCorrected", GetType(Boolean))
            Dim withheld = 0D, reported = 0D
            For Each column As DataColumn In forms.Columns
                If Not IsAmount(column) Then Continue For
                ' Each amount column is summed over all the forms, with a NULL counting as 0.
                Dim sum = forms.AsEnumerable().Sum(Function(r) If(r(column) Is DBNull.Value, 0D, CDec(r(column))))
                ' This test comes first and is anchored at the start, so a name beginning Fed or
                ' AmtFed counts as withheld even when it also contains Withheld.
                If Regex.IsMatch(column.ColumnName, "^(Amt)?Fed", RegexOptions.IgnoreCase) Then
                    withheld += sum
                ElseIf Not Regex.IsMatch(column.ColumnName, "Withheld|TWH|State|Local", RegexOptions.IgnoreCase) Then
                    reported += sum
                End If
            Next
            ' There is always exactly one row, even with no forms (count 0, both sums 0), so
            ' callers can read Rows(0). FormType is the table name without its prefix:
            ' "IrsFormData1099Misc" becomes "1099Misc".
            dt.Rows.Add(table.Replace("IrsFormData", ""), forms.Rows.Count, withheld, reported, corrected)
            Return dt
        End Function

        Public Sub RetrieveTaxData(table As String, compId As Integer, corrected As Boolean, method As Integer)
            DtTax = Totals(table, compId, corrected, method)
        End Sub

        Public Sub Prepare1096ByFiler(compId As String, table As String, corrected As Integer)
            ' The filing method is fixed at 2 here, and any nonzero corrected counts as True.
            PrepareTransmittal(compId, Totals(table, CInt(compId), corrected <> 0, 2).Rows(0))
        End Sub

        Public Sub Prepare1096ByMethod(compId As String, table As String, method As Integer, corrected As Integer)
            ' This differs from Prepare1096ByFiler only in taking the filing method from the
            ' caller.
            PrepareTransmittal(compId, Totals(table, CInt(compId), corrected <> 0, method).Rows(0))
        End Sub

        Public Sub RevertTaxFormToUnFinished(table As String)
            ' The form table is given per call; it is not the IrsFormData1096 table handed to the
            ' constructor.
            RevertToUnfinished(table)
        End Sub

        Public Sub ConvertListOfFinishedTaxForm(table As String, recipId As String, transId As String)
            ' The table, recipient id and transaction id pass straight to the base
            ' ConvertToFinished.
            ConvertToFinished(table, recipId, transId)
        End Sub

        Public Sub ConvertAllToFinished(table As String)
            RestoreFinished(table)
        End Sub

        Public Sub Print1096Preprinted(rpt As ReportDocument, top As String, bottom As String, left As String)
            ' The position strings reach PrintPreprinted as given.
            PrintPreprinted(rpt, top, bottom, left)
        End Sub

    End Class

End Namespace
