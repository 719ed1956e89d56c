Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace ViewModel

    ''' <summary>
    ''' Work shared by the PrintTax* view models: the two recipient lists of one form table, the records
    ''' prepared for the next report (kept in Prepared until a print or preview takes them) and the printing.
    ''' A record is named by recipient id and transaction id, the two-digit position of the form among that
    ''' recipient's forms of the table.
    ''' </summary>
    Public MustInherit Class PrintTaxBase

        ''' <summary>
        ''' One table shared by every PrintTax* instance and every form type. Rows pile up from
        ''' Prepare, PrepareTransmittal and PrintOnSecondForm until TakePrepared copies it and
        ''' empties it, columns included. Columns are added when first needed, so records of a
        ''' different shape can be prepared after a print.
        ''' </summary>
        Friend Shared ReadOnly Prepared As New DataTable()
        ''' <summary>
        ''' Running totals keyed by amount column name, shared across all instances and form types.
        ''' Combined adds to them, and PrintTotal writes them into TOTALS rows and then empties
        ''' them.
        ''' </summary>
        Private Shared ReadOnly _sums As New Dictionary(Of String, Decimal)

        Protected ReadOnly _mdiHostVm As MdiHostVM
        ''' <summary>
        ''' The form table that Record, MarkPrinted and the listing use. Each subclass fixes it with
        ''' a literal name.
        ''' </summary>
        Protected ReadOnly _table As String

        Protected Sub New(mdiHostVm As MdiHostVM, table As String)
            _mdiHostVm = mdiHostVm
            _table = table
        End Sub

        ''' <summary>Filer and recipient columns under the names the report layouts use, then the form's own.</summary>
        Friend Shared Function FormSql(table As String) As String
            ' The aliased filer and recipient columns come first, followed by every form column
            ' (f.*). TransId starts empty here and Records fills it. R_NAME falls back to first
            ' plus last name when EntityName1 is null or empty. The table name goes through
            ' CheckTable because it cannot be passed as a parameter.
            Return "SELECT r.Id AS PERSID, '' AS TransId, fl.Id AS COMPFEDID, pb.TaxId AS FEDERALID, pb.EntityName1 AS P_NAME, pb.EntityName2 AS P_NAME2, " &
                "pb.AddressStreetLine1 AS P_ADDRLN1, pb.AddressStreetLine2 AS P_ADDRLN2, pb.AddressCity AS FilerCity, pb.AddressStateOrProvince AS FilerState, " &
                "pb.AddressPostalCode AS FilerZip, pb.Phone, rb.TaxId AS R_SSN, COALESCE(NULLIF(rb.EntityName1, ''), CONCAT_WS(' ', rb.PersNameFirst, rb.PersNameLast)) AS R_NAME, rb.EntityName2 AS R_NAME2, rb.PersNameFirst AS R_FNAME, " &
                "rb.PersNameMiddle AS R_MNAME, rb.PersNameLast AS R_LNAME, rb.PersNameSuffix AS R_SUFFIX, rb.AddressStreetLine1 AS RecAddress1, " &
                "rb.AddressStreetLine2 AS RecAddress2, rb.AddressCity AS RecCity, rb.AddressStateOrProvince AS RecState, rb.AddressPostalCode AS RecZip, f.* " &
                "FROM " & CheckTable(table) & " f JOIN Recipient r ON r.Id = f.RecipientId JOIN BusinessEntity rb ON rb.Id = r.RecipientEntityId " &
                "JOIN Filer fl ON fl.Id = r.FilerId JOIN BusinessEntity pb ON pb.Id = fl.FilerEntityId "
        End Function

        Friend Shared Function CheckTable(table As String) As String
            ' Only a name made of "IrsFormData" and one or more letters, digits or underscores
            ' passes. For example, "IrsFormData W2", with a space, throws ArgumentException
            ' carrying the rejected text.
            If Not Text.RegularExpressions.Regex.IsMatch(table, "^IrsFormData\w+$") Then Throw New ArgumentException(table)
            Return table
        End Function

        ''' <summary>The forms of a table in recipient order, each numbered within its recipient (TransId).</summary>
        Friend Shared Function Records(table As String, where As String, ParamArray nameValues() As Object) As DataTable
            ' The where text is appended as it is, so values must go in nameValues. Ordering by
            ' recipient and then form Id is needed: the numbering below relies on a recipient's
            ' rows being next to each other, and on a fixed order among them.
            Dim dt = _BaseVM.GetTable(FormSql(table) & where & " ORDER BY r.Id, f.Id", nameValues)
            Dim n = 0
            For i = 0 To dt.Rows.Count - 1
                ' The count restarts at 1 whenever PERSID changes. For example, recipients 7, 7, 9
                ' get 01, 02, 01.
                n = If(i > 0 AndAlso dt.Rows(i - 1)("PERSID").Equals(dt.Rows(i)("PERSID")), n + 1, 1)
                ' With "00", 1 becomes "01" and 12 stays "12". A 100th form of one recipient would
                ' read "100".
                dt.Rows(i)("TransId") = n.ToString("00")
            Next
            Return dt
        End Function

        ''' <summary>
        ''' When true, the listing keeps only forms whose IsCorrected equals the reprint argument.
        ''' The W-2 view models turn this condition off.
        ''' </summary>
        Protected Overridable ReadOnly Property HasCorrected As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The number is positional, so it moves if an earlier form of the same recipient is
        ''' removed.
        ''' </summary>
        Protected Function Record(recipId As String, transId As String) As DataRow
            Return FindRecord(_table, recipId, transId)
        End Function

        Friend Shared Function FindRecord(table As String, recipId As String, transId As String) As DataRow
            ' CInt throws on a non-numeric recipient id. Val reads the leading digits, so "2" and
            ' "02" both find "02". Empty or non-numeric text gives "00", which numbering never
            ' produces, so the result is Nothing.
            Return Records(table, "WHERE r.Id = @r", "@r", CInt(recipId)).Select("TransId = '" & Val(transId).ToString("00") & "'").FirstOrDefault()
        End Function

        ''' <summary>Binds the top list to the forms not printed and the bottom list to those printed.</summary>
        Public Sub PopulateRecipientsForPrinting(filerId As Integer, lstPayees As ListBox, lstPrinted As ListBox, formText As String, sortText As String,
                                                 searchText As String, reprint As Boolean, filingMethod As Integer, topWindow As Boolean)
            Dim where = "WHERE r.FilerId = @f"
            ' ListFilter is appended after this condition, and its value goes in as @x from
            ' FilterValue.
            If HasCorrected Then where &= " AND f.IsCorrected = @c"
            Dim dt = Records(_table, where & ListFilter, "@f", filerId, "@c", reprint, "@x", FilterValue)
            dt.Columns.Add("ListText")
            dt.Columns.Add("TIN")
            For Each row As DataRow In dt.Rows
                ' TIN holds the decrypted id, which the list line shows and the default sort uses.
                row("TIN") = DataEncryption.Decrypt(row("R_SSN").ToString())
                ' The line shows the TIN padded to 12 characters, the name padded to 40, then the
                ' two-digit number. The name falls back to R_NAME2 when R_NAME is blank. Longer
                ' values are not cut and push the later columns right.
                row("ListText") = String.Format("{0,-12}{1,-40}{2}", row("TIN"), If(row("R_NAME").ToString().Trim() = "", row("R_NAME2"), row("R_NAME")), row("TransId"))
            Next
            ' Text starting with "Search for " counts as no search, so every row stays.
            Dim search = If(searchText.StartsWith("Search for "), "", searchText)
            ' "First Name", "Last Name" and "Company Name" pick their columns; any other text
            ' sorts by TIN.
            Dim sort = If(sortText = "First Name", "R_FNAME", If(sortText = "Last Name", "R_LNAME", If(sortText = "Company Name", "R_NAME2", "TIN")))
            ' The search matches anywhere in the line, ignoring case, so it can find a row by TIN,
            ' name or form number.
            Dim rows = dt.AsEnumerable().Where(Function(r) search = "" OrElse r("ListText").ToString().IndexOf(search, StringComparison.OrdinalIgnoreCase) >= 0).
                OrderBy(Function(r) r(sort).ToString()).ToList()
            ' Forms not printed go to the top list and printed ones to the bottom list; IsTrue
            ' decides for each row.
            Bind(lstPayees, rows.Where(Function(r) Not IsTrue(r("IsPrinted"))))
            Bind(lstPrinted, rows.Where(Function(r) IsTrue(r("IsPrinted"))))
        End Sub

        ''' <summary>A further condition on the listed forms, with its value as @x.</summary>
        Protected Overridable ReadOnly Property ListFilter As String
            Get
                Return ""
            End Get
        End Property

        Protected FilterValue As Object

        Private Shared Sub Bind(lst As ListBox, rows As IEnumerable(Of DataRow))
            ' Each item keeps only PERSID as its value, so two forms of one recipient give the
            ' same value. Their number appears only in the text.
            Dim dt As New DataTable()
            dt.Columns.Add("PERSID")
            dt.Columns.Add("ListText")
            For Each r In rows
                dt.Rows.Add(r("PERSID"), r("ListText"))
            Next
            lst.DataSource = dt
            lst.DisplayMember = "ListText"
            lst.ValueMember = "PERSID"
            ' Clearing the selection leaves nothing selected after the list is rebound.
            lst.ClearSelected()
        End Sub

        Friend Shared Function IsTrue(value As Object) As Boolean
            ' True, "1" and any casing of "true" count as true. DBNull, Nothing, "0" and any other
            ' text count as false.
            Return value IsNot DBNull.Value AndAlso value IsNot Nothing AndAlso (value.ToString() = "1" OrElse String.Equals(value.ToString(), "True", StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Adds the record to Prepared; the placeholders "99999" add a void form or the totals form.</summary>
        Public Sub Prepare(compId As String, recipId As String, transId As String)
            ' The placeholder row has only R_NAME set and every other column DBNull. A TOTALS row
            ' gets its amounts later, from PrintTotal.
            If recipId = "99999" Then
                AddPrepared(Nothing).Item("R_NAME") = If(transId = New PrintTaxForms().ValueOfTransIdForTotals, "TOTALS", "VOID")
                Return
            End If
            Dim row = Record(recipId, transId)
            ' A missing form is skipped without an error.
            If row Is Nothing Then Return
            ' Ids are decrypted before they join Prepared, so the report receives plain values and
            ' PrintLast4Ssn can mask them.
            DecryptTaxIds(row)
            AddPrepared(row)
        End Sub

        ''' <summary>Decrypts the recipient's and the payer's tax ids of a record.</summary>
        Friend Shared Sub DecryptTaxIds(row As DataRow)
            ' The decrypted values replace the encrypted ones in the row itself.
            For Each column In {"R_SSN", "FEDERALID"}
                row(column) = DataEncryption.Decrypt(row(column).ToString())
            Next
        End Sub

        Friend Shared Function AddPrepared(row As DataRow) As DataRow
            If row IsNot Nothing Then
                For Each column As DataColumn In row.Table.Columns
                    ' Columns added by name alone are String columns. Rows prepared earlier keep
                    ' DBNull in any column they lacked.
                    If Not Prepared.Columns.Contains(column.ColumnName) Then Prepared.Columns.Add(column.ColumnName)
                Next
            ElseIf Not Prepared.Columns.Contains("R_NAME") Then
                ' A placeholder row needs only R_NAME, which Prepare and PrintTotal read.
                Prepared.Columns.Add("R_NAME")
            End If
            Dim added = Prepared.NewRow()
            If row IsNot Nothing Then
                For Each column As DataColumn In row.Table.Columns
                    ' Values are copied by column name, which the loop above guarantees exists in
                    ' Prepared.
                    added(column.ColumnName) = row(column)
                Next
            End If
            Prepared.Rows.Add(added)
            Return added
        End Function

        ''' <summary>An amount box: a decimal column that is not a number of shares.</summary>
        Friend Shared Function IsAmount(column As DataColumn) As Boolean
            ' A Decimal column counts as an amount unless its name starts with "Number". Columns
            ' of any other type never count.
            Return column.DataType Is GetType(Decimal) AndAlso Not column.ColumnName.StartsWith("Number")
        End Function

        ''' <summary>Adds the record's amounts to the totals the totals form shows.</summary>
        Public Sub Combined(compId As String, recipId As String, transId As String)
            ' Placeholder rows add nothing to the totals.
            If recipId = "99999" Then Return
            Dim row = Record(recipId, transId)
            If row Is Nothing Then Return
            For Each column As DataColumn In row.Table.Columns
                If IsAmount(column) AndAlso row(column) IsNot DBNull.Value Then
                    ' Null boxes are skipped. For example, amounts 100.50 and then 20 in one
                    ' column leave 120.50.
                    _sums(column.ColumnName) = If(_sums.ContainsKey(column.ColumnName), _sums(column.ColumnName), 0D) + CDec(row(column))
                End If
            Next
        End Sub

        Public Sub PrintTotal(compId As String, transId As String)
            ' Every row named TOTALS receives all the sums. Combined calls must come first, and
            ' the TOTALS row must already be prepared.
            For Each row As DataRow In Prepared.Rows
                If row("R_NAME").ToString() = "TOTALS" Then
                    For Each sum In _sums
                        If Not Prepared.Columns.Contains(sum.Key) Then Prepared.Columns.Add(sum.Key)
                        row(sum.Key) = sum.Value
                    Next
                End If
            Next
            ' The sums are cleared even when no TOTALS row exists, so they are then lost.
            _sums.Clear()
        End Sub

        ''' <summary>Masks the recipient tax ids of the prepared records to their last four digits.</summary>
        Public Sub PrintLast4Ssn()
            ' Does nothing until a record with R_SSN has been prepared.
            If Not Prepared.Columns.Contains("R_SSN") Then Return
            For Each row As DataRow In Prepared.Rows
                ' Dashes are removed first, so "123-45-6789" becomes "XXX-XX-6789". Ids shorter
                ' than four digits are left unchanged.
                Dim tin = row("R_SSN").ToString().Replace("-", "")
                If tin.Length >= 4 Then row("R_SSN") = "XXX-XX-" & tin.Substring(tin.Length - 4)
            Next
        End Sub

        ''' <summary>Puts a blank first form before the prepared records, so the record prints on the second form.</summary>
        Public Sub PrintOnSecondForm(compId As String)
            ' The blank row has every column DBNull. Only records prepared before this call move
            ' down one position.
            Prepared.Rows.InsertAt(Prepared.NewRow(), 0)
        End Sub

        ''' <summary>Hands the prepared records to the report; offsets are twips as text.</summary>
        Public Sub PrintPreprinted(rpt As ReportDocument, top As String, bottom As String, left As String, Optional flag As Boolean = False)
            ' The margins are changed on a copy and then written back with ApplyPageMargins. Val
            ' makes empty or non-numeric text 0.
            Dim margins = rpt.PrintOptions.PageMargins
            margins.topMargin = Val(top)
            margins.leftMargin = Val(left)
            rpt.PrintOptions.ApplyPageMargins(margins)
            ' The report layout must contain a section with this exact name.
            rpt.ReportDefinition.Sections("GroupFooterSection1").Height = Val(bottom)
            PrintLaserGenerated(rpt)
        End Sub

        Public Sub PrintLaserGenerated(rpt As ReportDocument)
            ' Prepared is emptied before printing, so if printing fails the prepared records are
            ' already gone. The arguments print one uncollated copy, and 0, 0 means all pages.
            rpt.SetDataSource(TakePrepared())
            rpt.PrintToPrinter(1, False, 0, 0)
        End Sub

        Friend Shared Function TakePrepared() As DataTable
            ' The copy goes to the caller. Removing the rows and the columns lets the next batch
            ' start with a new column shape.
            Dim dt = Prepared.Copy()
            Prepared.Clear()
            Prepared.Columns.Clear()
            Return dt
        End Function

        ''' <summary>The filer's name, address and tax id (decrypted) as a one-row table.</summary>
        Friend Shared Function FilerTable(compId As String) As DataTable
            ' CInt throws on a non-numeric id. An unknown filer gives an empty table.
            Dim dt = _BaseVM.GetTable("SELECT fl.Id AS COMPFEDID, pb.TaxId AS FEDERALID, pb.EntityName1 AS P_NAME, pb.EntityName2 AS P_NAME2, pb.AddressStreetLine1 AS P_ADDRLN1, " &
                "pb.AddressStreetLine2 AS P_ADDRLN2, pb.AddressCity AS FilerCity, pb.AddressStateOrProvince AS FilerState, pb.AddressPostalCode AS FilerZip, pb.Phone, " &
                "pb.Fax, pb.EMail, pb.CompContactName FROM Filer fl JOIN BusinessEntity pb ON pb.Id = fl.FilerEntityId WHERE fl.Id = @c", "@c", CInt(compId))
            For Each row As DataRow In dt.Rows
                row("FEDERALID") = DataEncryption.Decrypt(row("FEDERALID").ToString())
            Next
            Return dt
        End Function

        ''' <summary>Prepares one transmittal: the filer's row with the columns of the given rows added.</summary>
        Friend Shared Sub PrepareTransmittal(compId As String, ParamArray parts() As DataRow)
            ' Rows(0) throws when no filer matches. Later parts overwrite same-named columns set
            ' by the filer or by earlier parts, and Nothing parts are skipped.
            Dim row = AddPrepared(FilerTable(compId).Rows(0))
            For Each part In parts.Where(Function(p) p IsNot Nothing)
                For Each column As DataColumn In part.Table.Columns
                    If Not Prepared.Columns.Contains(column.ColumnName) Then Prepared.Columns.Add(column.ColumnName)
                    row(column.ColumnName) = part(column)
                Next
            Next
        End Sub

        ''' <summary>
        ''' The Ids taken by RevertToUnfinished for RestoreFinished. It holds one table's Ids at a
        ''' time: a second revert replaces the list.
        ''' </summary>
        Private Shared _finished As New List(Of Object)

        ''' <summary>Marks every form of the table unfinished, remembering those that were finished.</summary>
        Friend Shared Sub RevertToUnfinished(table As String)
            ' IsFinished is compared as the text 'True', which is also how these methods write it.
            _finished = _BaseVM.GetTable("SELECT Id FROM " & CheckTable(table) & " WHERE IsFinished = 'True'").AsEnumerable().Select(Function(r) r(0)).ToList()
            ' The table name was checked on the line above.
            Exec("UPDATE " & table & " SET IsFinished = 'False'")
        End Sub

        Friend Shared Sub ConvertToFinished(table As String, recipId As String, transId As String)
            Dim row = FindRecord(table, recipId, transId)
            ' The form is found by its position number, and then only that form's Id is updated.
            If row IsNot Nothing Then Exec("UPDATE " & table & " SET IsFinished = 'True' WHERE Id = @id", "@id", row("Id"))
        End Sub

        ''' <summary>Gives back the finished marks RevertToUnfinished took.</summary>
        Friend Shared Sub RestoreFinished(table As String)
            ' All forms are cleared first, so a form finished after the revert loses its mark
            ' unless it was remembered. The list is emptied afterwards, so a second restore only
            ' clears.
            Exec("UPDATE " & CheckTable(table) & " SET IsFinished = 'False'")
            For Each id In _finished
                Exec("UPDATE " & CheckTable(table) & " SET IsFinished = 'True' WHERE Id = @id", "@id", id)
            Next
            _finished.Clear()
        End Sub

        ''' <summary>Condition on the filing method: 1 e-filed, 0 on paper, else both.</summary>
        Friend Shared Function MethodFilter(method As Integer) As String
            ' For example, 1 keeps e-filed forms, 0 keeps paper forms, and 2 or -1 adds no
            ' condition.
            Return If(method = 1, " AND f.IsEFile = 1", If(method = 0, " AND f.IsEFile = 0", ""))
        End Function

        Public Sub SetPrinted(recipId As String, transId As String)
            MarkPrinted(recipId, transId, True)
        End Sub

        Public Sub SetNotPrinted(recipId As String, transId As String)
            MarkPrinted(recipId, transId, False)
        End Sub

        Private Sub MarkPrinted(recipId As String, transId As String, printed As Boolean)
            ' Placeholders have no stored row to flag.
            If recipId = "99999" Then Return
            Dim row = Record(recipId, transId)
            If row Is Nothing Then Return
            ' The update is keyed by the form's Id, so only the one form found by recipient and
            ' number changes.
            Exec("UPDATE " & _table & " SET IsPrinted = @p WHERE Id = @id", "@p", printed, "@id", row("Id"))
        End Sub

    End Class

End Namespace
