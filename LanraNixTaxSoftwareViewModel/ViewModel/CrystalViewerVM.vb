' Builds the tables the report viewer binds, chosen by StrReport. LoadReport puts the main data in
' the shared Dt, and for the master report it puts the recipient list in Dt2. Listings query
' Filer, Recipient and BusinessEntity directly. Summary, totals and e-file reports take rows from
' PrintTaxBase.Records for the table FormTables maps StrTaxForm to, and any other report takes
' what PrintTaxBase prepared. Because Dt and Dt2 are Shared, every instance sees the result of the
' last load.
Namespace ViewModel

    ''' <summary>
    ''' Fills the shared tables the report viewer shows: the prepared records of a tax-form preview, or a
    ''' listing (master, payer/recipient, summary and totals per form). Tax ids stay encrypted; the viewer
    ''' decrypts listings.
    ''' </summary>
    Public Class CrystalViewerVM

        ''' <summary>
        ''' Shared, so the viewer reads them without holding this instance; each LoadReport replaces
        ''' them.
        ''' </summary>
        Public Shared Dt As New DataTable()
        Public Shared Dt2 As New DataTable()

        Public Property StrTaxForm As String = ""
        Public Property StrCopy As String = ""
        Public Property StrPage As String = ""
        Public Property StrPrintLayout As String = ""
        Public Property StrContinuation As String = ""
        Public Property StrReport As String = ""
        ''' <summary>The payer id a listing is limited to; empty for all payers.</summary>
        Public Property StrWhere As String = ""
        Public Property StrSort As String = ""

        ''' <summary>The form table of each form name the reports offer.</summary>
        Public Shared ReadOnly FormTables As New Dictionary(Of String, String) From {
            {"W-2", "IrsFormDataW2"}, {"W-2G", "IrsFormDataW2g"}, {"1098", "IrsFormData1098"}, {"1098-E", "IrsFormData1098E"}, {"1098-T", "IrsFormData1098t"},
            {"1099-A", "IrsFormData1099A"}, {"1099-B", "IrsFormData1099b"}, {"1099-C", "IrsFormData1099c"}, {"1099-CAP", "IrsFormData1099Cap"},
            {"1099-DIV", "IrsFormData1099Div"}, {"1099-G", "IrsFormData1099G"}, {"1099-INT", "IrsFormData1099Int"}, {"1099-LTC", "IrsFormData1099Ltc"},
            {"1099-MISC", "IrsFormData1099Misc"}, {"1099-OID", "IrsFormData1099Oid"}, {"1099-PATR", "IrsFormData1099Patr"}, {"1099-Q", "IrsFormData1099Q"},
            {"1099-R", "IrsFormData1099R"}, {"1099-S", "IrsFormData1099S"}, {"1099-SA", "IrsFormData1099Sa"}, {"3921", "IrsFormData3921"},
            {"3922", "IrsFormData3922"}, {"5498", "IrsFormData5498"}, {"5498-ESA", "IrsFormData5498Esa"}, {"5498-SA", "IrsFormData5498Sa"},
            {"1095-B", "IrsFormData1095B"}, {"1095-C", "IrsFormData1095C"}}

        Public Sub LoadReport()
            ' Reset first so every report except the master one leaves Dt2 empty rather than
            ' holding an earlier report's rows.
            Dt2 = New DataTable()
            ' Only a numeric StrWhere adds the payer filter. For example, "12" gives " AND fl.Id =
            ' @c" with @c = 12, while "" leaves the clause out; Val then gives 0, which no clause
            ' uses.
            Dim payer = If(IsNumeric(StrWhere), " AND fl.Id = @c", "")
            Dim payerId = Val(StrWhere)
            Select Case StrReport
                Case "Master Database Report"
                    ' One row per payer, with a correlated count of its recipients, ordered by
                    ' payer name.
                    Dt = _BaseVM.GetTable("SELECT fl.Id AS COMPFEDID, pb.TaxId AS FEDERALID, pb.EntityName1 AS P_NAME, pb.EntityName2 AS P_NAME2, pb.AddressStreetLine1 AS P_ADDRLN1, " &
                        "pb.AddressCity AS FilerCity, pb.AddressStateOrProvince AS FilerState, pb.AddressPostalCode AS FilerZip, pb.Phone, " &
                        "(SELECT COUNT(*) FROM Recipient x WHERE x.FilerId = fl.Id) AS Recipients FROM Filer fl JOIN BusinessEntity pb ON pb.Id = fl.FilerEntityId ORDER BY pb.EntityName1")
                    ' This query has no WHERE, so the master report lists every payer's recipients
                    ' whatever StrWhere holds.
                    Dt2 = _BaseVM.GetTable(RecipientSql & " ORDER BY pb.EntityName1, R_NAME")
                    ' The viewer decrypts only R_SSN of the recipient list.
                    Dt2.Columns.Remove("FEDERALID")
                Case "Payer/Recipient Report", "Company/Employee Report"
                    ' "WHERE 1 = 1" lets the optional " AND ..." payer clause be appended without
                    ' a separate branch.
                    Dt = _BaseVM.GetTable(RecipientSql & " WHERE 1 = 1" & payer & " ORDER BY pb.EntityName1, R_NAME", "@c", payerId)
                Case "Summary Report"
                    ' A form name missing from FormTables makes the indexer throw; of the
                    ' form-based reports, only the Efile branch checks the key first.
                    Dt = PrintTaxBase.Records(FormTables(StrTaxForm), "WHERE 1 = 1" & payer, "@c", payerId)
                Case "Totals Report"
                    Dt = Totals(PrintTaxBase.Records(FormTables(StrTaxForm), "WHERE 1 = 1" & payer, "@c", payerId))
                Case "Efile"
                    ' For an unknown form the Efile branch binds an empty table instead of
                    ' querying.
                    Dt = If(FormTables.ContainsKey(StrTaxForm), PrintTaxBase.Records(FormTables(StrTaxForm), "WHERE f.IsEFile = 1" & payer, "@c", payerId), New DataTable())
                    ' Only e-file rows get their tax ids decrypted here; the listings pass them on
                    ' encrypted.
                    For Each row As DataRow In Dt.Rows
                        PrintTaxBase.DecryptTaxIds(row)
                    Next
                Case Else
                    ' Any other StrReport, including the form previews, takes whatever
                    ' PrintTaxBase last prepared.
                    Dt = PrintTaxBase.TakePrepared()
            End Select
            ' Named after the Select so that every branch's table, whether new or prepared,
            ' carries the same names.
            Dt.TableName = "Dt"
            Dt2.TableName = "Dt2"
        End Sub

        ''' <summary>
        ''' When EntityName1 is NULL or empty, R_NAME falls back to first and last name joined by a
        ''' space; CONCAT_WS skips NULL parts.
        ''' </summary>
        Private Const RecipientSql As String = "SELECT fl.Id AS COMPFEDID, pb.TaxId AS FEDERALID, pb.EntityName1 AS P_NAME, r.Id AS PERSID, rb.TaxId AS R_SSN, " &
            "COALESCE(NULLIF(rb.EntityName1, ''), CONCAT_WS(' ', rb.PersNameFirst, rb.PersNameLast)) AS R_NAME, rb.EntityName2 AS R_NAME2, rb.AddressStreetLine1 AS RecAddress1, rb.AddressCity AS RecCity, rb.AddressStateOrProvince AS RecState, " &
            "rb.AddressPostalCode AS RecZip FROM Recipient r JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId JOIN Filer fl ON fl.Id = r.FilerId " &
            "JOIN BusinessEntity pb ON pb.Id = fl.FilerEntityId"

        ''' <summary>One row per payer: its number of forms and the sum of each amount box.</summary>
        Private Shared Function Totals(forms As DataTable) As DataTable
            ' The payer columns stay untyped, and only the amount columns are typed Decimal.
            Dim dt As New DataTable()
            For Each name In {"COMPFEDID", "FEDERALID", "P_NAME", "CountOfCOMPFEDID"}
                dt.Columns.Add(name)
            Next
            ' PrintTaxBase.IsAmount decides which form columns count as amount boxes.
            Dim amounts = forms.Columns.Cast(Of DataColumn)().Where(AddressOf PrintTaxBase.IsAmount).ToList()
            For Each c In amounts
                dt.Columns.Add(c.ColumnName, GetType(Decimal))
            Next
            ' Groups by the payer id as text and takes the tax id and name from the group's first
            ' row. For example, three forms of payer 5 with box values 10, NULL and 2.5 give one
            ' row with count 3 and a sum of 12.5.
            For Each payer In forms.AsEnumerable().GroupBy(Function(r) r("COMPFEDID").ToString())
                Dim row = dt.Rows.Add(payer.Key, payer.First()("FEDERALID"), payer.First()("P_NAME"), payer.Count())
                For Each c In amounts
                    ' A DBNull box counts as zero, so it never makes the sum fail.
                    row(c.ColumnName) = payer.Sum(Function(r) If(r(c) Is DBNull.Value, 0D, CDec(r(c))))
                Next
            Next
            Return dt
        End Function

    End Class

End Namespace
