Imports System.Data.Odbc
Imports System.IO

Namespace ViewModel
    ''' <summary>
    ''' Prior-year import: reads the payers (table PAYER), recipients (PAYEE) and e-file account
    ''' (EFILE) of last year's Access file (w2016.mdb) through ODBC (MDBTools driver) and copies
    ''' them into the current database. While copying, the new entities carry "PY:" and their
    ''' prior-year id in Description (recipients find their payer by it); UpdateStateOrProvince clears it,
    ''' or for a recipient replaces it with the list line RecipientVM.DescriptionOf makes.
    ''' </summary>
    Partial Public Class RolloverDataVM
        Inherits BaseFormPopup

        Public Const PriorYearFile As String = "w2016.mdb"
        ''' <summary>
        ''' ODBC connection string of the prior-year file, {0} standing for its path.
        ''' </summary>
        Public Shared Property OdbcConnectionString As String = "Driver={{MDBTools}};DBQ={0};"
        Private _payers As New DataTable
        Private _recipients As New DataTable
        Private _efile As New DataTable

        Private Shared Function ReadTable(ByVal path As String, ByVal table As String) As DataTable
            Dim dt As New DataTable(table)
            Using conn As New OdbcConnection(String.Format(OdbcConnectionString, path)), da As New OdbcDataAdapter("SELECT * FROM " & table, conn)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Returns the status text, or "" when the file holds no payers that can be read.
        ''' </summary>
        Public Overrides Function LinkPreviousPayers(ByVal path As String, ByRef dt As DataTable) As String
            Try
                _payers = ReadTable(path, "PAYER")
            Catch ex As Exception
                dt = New DataTable
                Return String.Empty
            End Try
            _payers.Columns.Add("TaxIdAndName")
            _payers.Columns.Add("CompanyId")
            For Each row As DataRow In _payers.Rows
                row("TaxIdAndName") = row("FEDERALID").ToString & "  " & row("P_NAME").ToString
                row("CompanyId") = row("COMPFEDID").ToString
            Next
            dt = _payers
            Return _payers.Rows.Count & " payers found in " & IO.Path.GetFileName(path) & "."
        End Function

        Public Overrides Sub LinkPreviousRecipients(ByVal path As String, ByRef dt As DataTable)
            _recipients = ReadTable(path, "PAYEE")
            dt = _recipients
        End Sub

        Public Overrides Sub LinkPreviousEfile(ByVal path As String, ByRef dt As DataTable)
            Try
                _efile = ReadTable(path, "EFILE")
            Catch ex As OdbcException
                _efile = New DataTable
            End Try
            dt = _efile
        End Sub

        ''' <summary>
        ''' Puts the list columns first in the payer table.
        ''' </summary>
        Public Overrides Sub ArrangeColumns()
            _payers.Columns("TaxIdAndName").SetOrdinal(0)
            _payers.Columns("CompanyId").SetOrdinal(1)
        End Sub

        Public Overrides Sub ResetBusinessEntityDescription()
            Exec("UPDATE BusinessEntity SET Description = NULL WHERE Description LIKE 'PY:%'")
        End Sub

        Public Overrides Sub CreateBusinessEntityAllPayers()
            For Each row As DataRow In _payers.Rows
                CreatePayer(row)
            Next
        End Sub

        Public Overrides Sub CreateBusinessEntitySinglePayer(ByVal payerId As String)
            For Each row In _payers.Select("CompanyId = '" & payerId.Replace("'", "''") & "'")
                CreatePayer(row)
            Next
        End Sub

        Public Overrides Sub CreateBusinessEntityAllRecipients()
            For Each row As DataRow In _recipients.Rows
                CreateRecipient(row)
            Next
        End Sub

        Public Overrides Sub CreateBusinessEntityRecipientsOfOnePayer(ByVal payerId As String)
            For Each row As DataRow In _recipients.Rows
                If row("COMPFEDID").ToString = payerId Then CreateRecipient(row)
            Next
        End Sub

        Private Shared Function Cell(ByVal row As DataRow, ByVal column As String) As Object
            Return If(row.Table.Columns.Contains(column), row(column), DBNull.Value)
        End Function

        Private Shared Function NewEntity(ByVal description As String, ByVal taxId As String, ByVal name1 As Object, ByVal name2 As Object, ByVal row As DataRow, ByVal prefix As String, ParamArray more() As Object) As Integer
            Dim values As New List(Of Object) From {"@Description", description, "@TaxId", Utilities.DataEncryption.Encrypt(taxId), "@EntityName1", name1, "@EntityName2", name2,
                "@AddressStreetLine1", Cell(row, prefix & "ADDRLN1"), "@AddressStreetLine2", Cell(row, prefix & "ADDRLN2"), "@AddressCity", Cell(row, prefix & "CITY"),
                "@AddressStateOrProvince", Cell(row, prefix & "STATE"), "@AddressPostalCode", Cell(row, prefix & "ZIP"), "@Phone", Cell(row, "PHONE"), "@EMail", Cell(row, "EMAIL")}
            values.AddRange(more)
            Dim names = Enumerable.Range(0, values.Count \ 2).Select(Function(i) CStr(values(i * 2)).Substring(1)).ToList
            Return CInt(Scalar("INSERT INTO BusinessEntity (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n) "@" & n)) & "); SELECT LAST_INSERT_ID();", values.ToArray))
        End Function

        Private Sub CreatePayer(ByVal row As DataRow)
            Dim entityId = NewEntity("PY:" & row("COMPFEDID").ToString, StringUtil.GetFormattedTaxId(row("FEDERALID").ToString, False), row("P_NAME"), Cell(row, "P_NAME2"), row, "P_",
                                 "@IsTaxIdSSN", False, "@EntityType", "Filer")
            Exec("INSERT INTO Filer (FilerEntityId) VALUES (@EntityId)", "@EntityId", entityId)
        End Sub

        Private Sub CreateRecipient(ByVal row As DataRow)
            Dim filerId = Scalar("SELECT f.Id FROM Filer f JOIN BusinessEntity b ON b.Id = f.FilerEntityId WHERE b.Description = @Description", "@Description", "PY:" & row("COMPFEDID").ToString)
            If filerId Is Nothing Then Return
            Dim name = (row("R_FNAME").ToString & " " & row("R_LNAME").ToString).Trim
            Dim entityId = NewEntity("PY:R" & row("PERSID").ToString, StringUtil.GetFormattedTaxId(row("R_SSN").ToString, True), name, Cell(row, "R_NAME2"), row, "R_", "@PersNameFirst", row("R_FNAME"), "@PersNameMiddle", Cell(row, "R_MNAME").ToString(),
                                     "@PersNameLast", row("R_LNAME"), "@PersNameSuffix", Cell(row, "R_SUFFIX"), "@IsTaxIdSSN", True, "@EntityType", "Recipient")
            Exec("INSERT INTO Recipient (RecipientEntityId, FilerId) VALUES (@EntityId, @FilerId)", "@EntityId", entityId, "@FilerId", filerId)
        End Sub

        ''' <summary>
        ''' Takes last year's e-file account (USERID, EMAIL) when no account is set up this year.
        ''' </summary>
        Public Overrides Sub CreateEfileAccountforPreparer()
            If _efile.Rows.Count = 0 OrElse Not _efile.Columns.Contains("USERID") Then Return
            Dim row = _efile.Rows(0)
            Exec("UPDATE Preparer SET UserId = @UserId, PreparerEmail = @Email, IsUsed = 1 WHERE IsUsed IS NULL", "@UserId", row("USERID").ToString, "@Email", Cell(row, "EMAIL").ToString)
        End Sub

        ''' <summary>
        ''' Upper-cases the state codes of the entities just copied, describes the recipients and clears the other marks.
        ''' </summary>
        Public Overrides Sub UpdateStateOrProvince()
            Exec("UPDATE BusinessEntity SET AddressStateOrProvince = UPPER(TRIM(AddressStateOrProvince)) WHERE Description LIKE 'PY:%'")
            For Each row As DataRow In _BaseVM.GetTable("SELECT Id, TaxId, PersNameFirst, PersNameLast, EntityName2 FROM BusinessEntity WHERE Description LIKE 'PY:R%'").Rows
                Exec("UPDATE BusinessEntity SET Description = @Description WHERE Id = @Id", "@Description", RecipientVM.DescriptionOf(Utilities.DataEncryption.Decrypt(row("TaxId").ToString),
                     row("PersNameFirst").ToString, row("PersNameLast").ToString, row("EntityName2").ToString), "@Id", row("Id"))
            Next
            ResetBusinessEntityDescription()
        End Sub

        Public Overrides Sub ListOfRecipientsPerPayer(ByVal payerId As String, ByRef dt As DataTable)
            dt = _recipients.Clone
            For Each row As DataRow In _recipients.Rows
                If row("COMPFEDID").ToString = payerId Then dt.ImportRow(row)
            Next
        End Sub

        Public Function PayerTableExist() As Boolean
            Return CInt(Scalar("SELECT COUNT(*) FROM Filer")) > 0
        End Function

        ''' <summary>
        ''' True when a payer with the prior-year payer's TIN is already in the current database.
        ''' </summary>
        Public Overrides Function PayerExist(ByVal payerId As String) As Boolean
            Dim prior = _payers.Select("CompanyId = '" & payerId.Replace("'", "''") & "'")
            If prior.Length = 0 Then Return False
            Dim tin = prior(0)("FEDERALID").ToString
            Return _BaseVM.GetTable("SELECT b.TaxId FROM Filer f JOIN BusinessEntity b ON b.Id = f.FilerEntityId").Rows.Cast(Of DataRow).
                Any(Function(r) StringUtil.GetFormattedTaxId(Utilities.DataEncryption.Decrypt(r("TaxId").ToString), False) = StringUtil.GetFormattedTaxId(tin, False))
        End Function

        ''' <summary>
        ''' The prior-year file in the folder kept in Setting.PriorVersion_DirectoryName or beside the
        ''' program, or "Not Found".
        ''' </summary>
        Public Function DisplayPriorYearLocation() As String
            For Each folder In {If(Scalar("SELECT PriorVersion_DirectoryName FROM Setting LIMIT 1"), String.Empty).ToString, AppDomain.CurrentDomain.BaseDirectory}
                If folder <> String.Empty AndAlso File.Exists(Path.Combine(folder, PriorYearFile)) Then Return Path.Combine(folder, PriorYearFile)
            Next
            Return "Not Found"
        End Function

        ''' <summary>
        ''' Keeps the chosen file's folder and marks the prior-year import as dealt with, so the
        ''' start no longer offers it.
        ''' </summary>
        Public Sub UpdatePriorYearImportWhenExit(ByVal path As String)
            Exec("UPDATE Setting SET PriorVersion_DirectoryName = @Folder, Status = 'PriorYearImported'", "@Folder", If(path = String.Empty, String.Empty, IO.Path.GetDirectoryName(path)))
        End Sub

        ''' <summary>
        ''' At start: the prior-year file to offer, or "NoAction" once the import was dealt with or
        ''' when there is none.
        ''' </summary>
        Public Function CheckLastYearDataImport() As String
            If If(Scalar("SELECT Status FROM Setting LIMIT 1"), String.Empty).ToString = "PriorYearImported" Then Return "NoAction"
            Dim found = DisplayPriorYearLocation()
            Return If(found = "Not Found", "NoAction", found)
        End Function
    End Class
End Namespace
