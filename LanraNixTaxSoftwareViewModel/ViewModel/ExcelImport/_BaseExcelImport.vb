Imports System.Globalization

Namespace ViewModel
    ''' <summary>
    ''' Imports one form type (or the recipients list) for a payer from a workbook whose header row
    ''' names the template columns (ExcelUtil.TemplateColumns). Rows that fail validation are kept
    ''' out and recorded in ErrorExcel; the others create or update recipients and add the forms.
    ''' </summary>
    Public Class _BaseExcelImport
        ''' <summary>
        ''' GetExcelData adds this column first in the sheet table; it is the key that ties error
        ''' rows back to sheet rows in DeleteExcelErrorData.
        ''' </summary>
        Public Const RowColumn As String = "Excel Row"
        ''' <summary>
        ''' Serves both as a form name and as the template whose column count marks where the
        ''' recipient columns end in every other template.
        ''' </summary>
        Public Const RecipientsList As String = "Recipients List"

        ''' <summary>
        ''' Shared by all instances: UpdateTaxForm overwrites it on each import, so it reports only
        ''' the most recent one.
        ''' </summary>
        Public Shared Property message As String = String.Empty
        ''' <summary>
        ''' Read only for W-2C, through Val, so empty or non-numeric text is stored as 0.
        ''' </summary>
        Public Property CorrectedYear As String

        Protected ReadOnly _filer As FilerVm
        Protected ReadOnly _formName As String
        ''' <summary>
        ''' Each entry is read as (0) sheet header, (1) database column, (2) kind code n, i, b or d,
        ''' with anything else meaning text; the first RecipientColumnCount entries must be the
        ''' recipient columns, because Take and Skip split the list there.
        ''' </summary>
        Private ReadOnly _columns As List(Of String())
        ''' <summary>
        ''' Filled by ValidateExcelData; GetImportErrorData, DeleteExcelErrorData and
        ''' SaveToErrorExcel all read it, so validation has to run before them.
        ''' </summary>
        Private ReadOnly _errors As New DataTable("Errors")
        ''' <summary>
        ''' Maps a digits-only TIN to a Recipient.Id; UpdateTaxForm looks rows up here, so Modify or
        ''' Update must run first on the same instance.
        ''' </summary>
        Private ReadOnly _recipientIds As New Dictionary(Of String, Integer)

        Public Sub New(ByVal filer As FilerVm, ByVal formName As String)
            _filer = filer
            _formName = formName
            _columns = Utilities.ExcelUtil.TemplateColumns(formName)
            _errors.Columns.Add("RowNumber", GetType(Integer))
            _errors.Columns.Add("RecipientTaxId")
            _errors.Columns.Add("RecipientName")
            _errors.Columns.Add("ErrorMessage")
        End Sub

        Private ReadOnly Property IsRecipientsList As Boolean
            Get
                Return _formName = RecipientsList
            End Get
        End Property

        ''' <summary>
        ''' Reads at most maxRows rows into dt; returns "" or what is wrong with the workbook.
        ''' </summary>
        Public Function GetExcelData(ByVal path As String, ByVal maxRows As Integer, ByRef dt As DataTable) As String
            Try
                dt = Utilities.ExcelUtil.ReadSheet(path, maxRows)
            Catch ex As Exception
                ' On any read failure the caller still gets a table, an empty one, along with the
                ' reason.
                dt = New DataTable
                Return "The file could not be read as an Excel workbook (.xlsx): " & ex.Message
            End Try
            ' Copied to a local because VB does not allow a ByRef parameter inside a lambda.
            Dim sheet = dt
            ' Only the header names (entry 0) are checked, so extra sheet columns are allowed and
            ' ignored.
            Dim missing = _columns.Where(Function(c) Not sheet.Columns.Contains(c(0))).Select(Function(c) c(0)).ToList
            If missing.Count > 0 Then Return "The worksheet does not match the " & _formName & " template. Missing columns: " & String.Join(", ", missing)
            If dt.Rows.Count = 0 Then Return "The worksheet holds no rows to import."
            dt.Columns.Add(RowColumn, GetType(Integer)).SetOrdinal(0)
            For i = 0 To dt.Rows.Count - 1
                ' i + 2 gives the first data row (i = 0) the number 2, the row under a header on
                ' row 1, so error row numbers match what the user sees.
                dt.Rows(i)(RowColumn) = i + 2
            Next
            Return String.Empty
        End Function

        ''' <summary>
        ''' Overwrite: removes the payer's forms of this type that are not e-filed.
        ''' </summary>
        Public Sub DeleteData()
            If IsRecipientsList Then Return
            ' Removes only this payer's rows with IsEFile = 0, so forms already e-filed survive an
            ' overwrite.
            Exec("DELETE t FROM " & FormTable(_formName) & " t JOIN Recipient r ON r.Id = t.RecipientId WHERE r.FilerId = @FilerId AND t.IsEFile = 0", "@FilerId", _filer.Id)
        End Sub

        Public Sub ValidateExcelData(ByVal dt As DataTable)
            ' Earlier results are cleared, so the list reflects only this sheet.
            _errors.Clear()
            For Each row As DataRow In dt.Rows
                Dim problems As New List(Of String)
                ' Non-digits are dropped first: "12-3456789" passes with 9 digits, while
                ' "123-45-678" fails with 8.
                Dim tin = Digits(Text(row, "Recipient TIN"))
                If tin.Length <> 9 Then problems.Add("Recipient TIN must have 9 digits.")
                ' One of the two names is enough.
                If Text(row, "Company Name") = String.Empty AndAlso Text(row, "Last Name") = String.Empty Then problems.Add("Company Name or Last Name is required.")
                If Text(row, "Address 1") = String.Empty Then problems.Add("Address 1 is required.")
                For Each c In _columns
                    Dim value = Text(row, c(0))
                    ' Every template column is checked, recipient ones included; blank cells pass,
                    ' and a kind-n cell holding "abc" adds "<header> is not a valid amount: abc".
                    If value <> String.Empty AndAlso TypedValue(value, c(2)) Is Nothing Then problems.Add(c(0) & " is not a valid " & TypeName(c(2)) & ": " & value)
                Next
                ' Gives one error row per failing sheet row, with its problems joined by spaces
                ' and the TIN stored as digits only.
                If problems.Count > 0 Then _errors.Rows.Add(row(RowColumn), tin, RowName(row), String.Join(" ", problems))
            Next
        End Sub

        Public Sub GetImportErrorData(ByRef dtError As DataTable)
            ' Hands out the same table object, so a later ValidateExcelData call clears what the
            ' caller holds.
            dtError = _errors
        End Sub

        Public Sub DeleteExcelErrorData(ByVal dt As DataTable)
            Dim bad = _errors.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("RowNumber"))).ToList
            ' Rows are matched by their Excel Row number, and the list is built before removal so
            ' the Rows collection is not changed while it is enumerated.
            For Each row In dt.Rows.Cast(Of DataRow).Where(Function(r) bad.Contains(CInt(r(RowColumn)))).ToList
                dt.Rows.Remove(row)
            Next
        End Sub

        ''' <summary>
        ''' Replaces the error list of this payer and form with the rows just refused.
        ''' </summary>
        Public Sub SaveToErrorExcel(ByVal dt As DataTable)
            ' Deleting first leaves only the latest refusals for this payer and form; a clean
            ' import leaves none recorded, and each TIN is stored encrypted.
            Exec("DELETE FROM ErrorExcel WHERE FilerId = @FilerId AND TaxForm = @TaxForm", "@FilerId", _filer.Id, "@TaxForm", _formName)
            For Each e As DataRow In _errors.Rows
                Exec("INSERT INTO ErrorExcel (FilerId, TaxForm, RowNumber, RecipientTaxId, RecipientName, ErrorMessage, ImportDate) VALUES (@FilerId, @TaxForm, @RowNumber, @RecipientTaxId, @RecipientName, @ErrorMessage, @ImportDate)",
                        "@FilerId", _filer.Id, "@TaxForm", _formName, "@RowNumber", e("RowNumber"), "@RecipientTaxId", Utilities.DataEncryption.Encrypt(e("RecipientTaxId").ToString),
                        "@RecipientName", e("RecipientName"), "@ErrorMessage", e("ErrorMessage"), "@ImportDate", Date.Now)
            Next
        End Sub

        ''' <summary>
        ''' Overwrite: recipients already on file (same TIN) take the sheet's details.
        ''' </summary>
        Public Sub Modify(ByVal dt As DataTable)
            SaveRecipients(dt, True)
        End Sub

        ''' <summary>
        ''' Add: recipients already on file are kept as they are.
        ''' </summary>
        Public Sub Update(ByVal dt As DataTable)
            SaveRecipients(dt, False)
        End Sub

        ''' <summary>
        ''' Loads the payer's recipients by TIN.
        ''' </summary>
        Public Sub PrepareData()
            ' Rebuilt from scratch; keys are the digits of the decrypted TaxId, so a stored
            ' "123-45-6789" matches a sheet "123456789", and when two recipients share those
            ' digits the last one read wins.
            _recipientIds.Clear()
            For Each r As DataRow In _BaseVM.GetTable("SELECT r.Id, b.TaxId FROM Recipient r JOIN BusinessEntity b ON b.Id = r.RecipientEntityId WHERE r.FilerId = @FilerId", "@FilerId", _filer.Id).Rows
                _recipientIds(Digits(Utilities.DataEncryption.Decrypt(r("TaxId").ToString))) = CInt(r("Id"))
            Next
        End Sub

        Public Sub UpdateTaxForm(ByVal dt As DataTable)
            ' For the recipients list the recipients are already saved, so only the count message
            ' is set.
            If IsRecipientsList Then
                message = dt.Rows.Count & " recipients imported."
                Return
            End If
            ' Form columns are the template entries after the recipient columns.
            Dim formColumns = _columns.Skip(RecipientColumnCount).ToList
            ' Fixed values on every new form: not e-filed, a fresh ClientId, and IsFinished as
            ' "True".
            Dim names = New List(Of String) From {"RecipientId", "IsEFile", "ClientId", "IsFinished"}
            names.AddRange(formColumns.Select(Function(c) c(1)))
            ' Checked once per call on the form table, so TaxYear is written only where that
            ' column exists.
            Dim hasTaxYear = _BaseVM.GetTable("SHOW COLUMNS FROM " & FormTable(_formName) & " LIKE 'TaxYear'").Rows.Count > 0
            If hasTaxYear Then names.Add("TaxYear")
            If _formName = "W-2C" Then names.Add("YearCorrected")
            ' A single parameterized INSERT is reused for every row; the values list below
            ' alternates parameter name and value in the same order.
            Dim sql = "INSERT INTO " & FormTable(_formName) & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n) "@" & n)) & ")"
            For Each row As DataRow In dt.Rows
                ' The indexer needs the TIN to be in _recipientIds; it is put there by
                ' SaveRecipients through Modify or Update.
                Dim values As New List(Of Object) From {"@RecipientId", _recipientIds(Digits(Text(row, "Recipient TIN"))), "@IsEFile", False,
                                                                "@ClientId", Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper(), "@IsFinished", "True"}
                For Each c In formColumns
                    Dim value = TypedValue(Text(row, c(0)), c(2))
                    values.Add("@" & c(1))
                    ' A blank or unreadable yes/no cell becomes False, while other blank cells
                    ' pass Nothing.
                    values.Add(If(value Is Nothing AndAlso c(2) = "b", False, value))
                Next
                If hasTaxYear Then values.AddRange({"@TaxYear", CInt(_BaseVM.SoftwareTaxYear)})
                ' Val("2019") gives 2019, and an empty CorrectedYear gives 0.
                If _formName = "W-2C" Then values.AddRange({"@YearCorrected", CInt(Val(CorrectedYear))})
                Exec(sql, values.ToArray)
            Next
            message = dt.Rows.Count & " " & _formName & " forms imported."
        End Sub

        Private ReadOnly Property RecipientColumnCount As Integer
            Get
                ' Every template is taken to start with these same columns, so this count is where
                ' the form columns begin.
                Return Utilities.ExcelUtil.TemplateColumns(RecipientsList).Count
            End Get
        End Property

        Private Sub SaveRecipients(ByVal dt As DataTable, ByVal overwrite As Boolean)
            ' Reloading first means TINs already on file go to the update branch rather than a
            ' second insert.
            PrepareData()
            Dim entityColumns = _columns.Take(RecipientColumnCount).ToList
            For Each row As DataRow In dt.Rows
                Dim tin = Digits(Text(row, "Recipient TIN"))
                ' A row without a company name is treated as a person, which sets how the TIN is
                ' formatted and which name field is filled.
                Dim isSsn = Text(row, "Company Name") = String.Empty
                ' A company is kept as the Recipient dialog keeps it: its name is the alternate name (EntityName2).
                Dim alternate = (Text(row, "Company Name") & " " & Text(row, "Name Line 2")).Trim
                Dim values As New List(Of Object)
                For Each c In entityColumns
                    values.Add("@" & c(1))
                    ' TaxId is formatted and encrypted; EntityName1 is the person's name, or empty
                    ' for a company; EntityName2 is the alternate name; every other column is the
                    ' sheet's trimmed text.
                    values.Add(If(c(1) = "TaxId", Utilities.DataEncryption.Encrypt(StringUtil.GetFormattedTaxId(tin, isSsn)), If(c(1) = "EntityName1", If(isSsn, RowName(row), String.Empty), If(c(1) = "EntityName2", alternate, Text(row, c(0))))))
                Next
                values.AddRange({"@IsTaxIdSSN", isSsn, "@EntityType", "Recipient", "@Description", RecipientVM.DescriptionOf(StringUtil.GetFormattedTaxId(tin, isSsn), If(isSsn, Text(row, "First Name"), Text(row, "Company Name")), Text(row, "Last Name"), Text(row, "Name Line 2"))})
                Dim names = entityColumns.Select(Function(c) c(1)).Concat({"IsTaxIdSSN", "EntityType", "Description"}).ToList
                ' A TIN repeated within one sheet is inserted at its first row and then added to
                ' _recipientIds, so its later rows only update, and only when overwriting.
                If _recipientIds.ContainsKey(tin) Then
                    If overwrite Then
                        Exec("UPDATE BusinessEntity b JOIN Recipient r ON r.RecipientEntityId = b.Id SET " & String.Join(", ", names.Select(Function(n) "b." & n & " = @" & n)) & " WHERE r.Id = @RecipientId",
                                values.Concat({"@RecipientId", _recipientIds(tin)}).ToArray)
                    End If
                Else
                    ' The batch ends with SELECT LAST_INSERT_ID(), so the scalar is the new
                    ' BusinessEntity id, which the Recipient row then links to this payer.
                    Dim entityId = Scalar("INSERT INTO BusinessEntity (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n) "@" & n)) & "); SELECT LAST_INSERT_ID();", values.ToArray)
                    _recipientIds(tin) = CInt(Scalar("INSERT INTO Recipient (RecipientEntityId, FilerId) VALUES (@EntityId, @FilerId); SELECT LAST_INSERT_ID();", "@EntityId", entityId, "@FilerId", _filer.Id))
                End If
            Next
        End Sub

        ''' <summary>
        ''' The error lists to choose from: all payers (FilerId 0), then each payer with recorded errors.
        ''' </summary>
        Public Shared Function GetErrorLists() As DataTable
            Dim dt = _BaseVM.GetTable("SELECT DISTINCT FilerId, P_NAME AS Name FROM vwExcelError ORDER BY P_NAME")
            Dim lists As New DataTable("Lists")
            lists.Columns.Add("FilerId", GetType(Integer))
            lists.Columns.Add("Name")
            ' The all-payers entry uses FilerId 0 and always comes first, even when no errors are
            ' recorded.
            lists.Rows.Add(0, "Error List - All Payers")
            For Each row As DataRow In dt.Rows
                lists.Rows.Add(row("FilerId"), "Error List - " & row("Name").ToString)
            Next
            Return lists
        End Function

        ''' <summary>
        ''' The recorded import errors of a payer (0: all), tax ids shown in clear.
        ''' </summary>
        Public Shared Function GetErrorList(ByVal filerId As Integer) As DataTable
            ' A filerId of 0 makes the first condition true, so every payer's rows are returned.
            Dim dt = _BaseVM.GetTable("SELECT P_NAME AS Payer, TaxForm AS Form, RowNumber AS `Row`, RecipientTaxId AS `Recipient TIN`, RecipientName AS Recipient, ErrorMessage AS Error, ImportDate AS Imported" &
                                      " FROM vwExcelError WHERE @FilerId = 0 OR FilerId = @FilerId ORDER BY P_NAME, TaxForm, RowNumber", "@FilerId", filerId)
            For Each row As DataRow In dt.Rows
                ' TINs are stored encrypted by SaveToErrorExcel and decrypted here for display.
                row("Recipient TIN") = Utilities.DataEncryption.Decrypt(row("Recipient TIN").ToString)
            Next
            dt.TableName = "Dt"
            Return dt
        End Function

        Private Shared Function Text(ByVal row As DataRow, ByVal column As String) As String
            ' A column missing from the sheet reads as "" instead of throwing, and values are
            ' trimmed.
            Return If(row.Table.Columns.Contains(column), row(column).ToString.Trim, String.Empty)
        End Function

        Private Shared Function Digits(ByVal value As String) As String
            Return New String(value.Where(Function(ch) Char.IsDigit(ch)).ToArray)
        End Function

        Private Shared Function RowName(ByVal row As DataRow) As String
            Dim company = Text(row, "Company Name")
            ' A company name wins; otherwise, for example, "Ann" and "Lee" give "Ann Lee", and a
            ' missing first name leaves just "Lee".
            Return If(company <> String.Empty, company, (Text(row, "First Name") & " " & Text(row, "Last Name")).Trim)
        End Function

        Private Shared Function TypeName(ByVal kind As String) As String
            Select Case kind
                Case "n" : Return "amount"
                Case "i" : Return "whole number"
                Case "b" : Return "yes/no value"
                Case "d" : Return "date"
            End Select
            ' Unknown codes, and an empty one, describe the column as text.
            Return "text"
        End Function

        ''' <summary>
        ''' The cell text as the column's type; Nothing when empty or not of that type.
        ''' </summary>
        Private Shared Function TypedValue(ByVal value As String, ByVal kind As String) As Object
            If value = String.Empty Then Return Nothing
            Select Case kind
                Case "n"
                    Dim d As Decimal
                    ' After "$" is removed, "$1,234.50" parses as 1234.50; NumberStyles.Number
                    ' does not accept parentheses, so "(5)" gives Nothing.
                    If Decimal.TryParse(value.Replace("$", String.Empty), NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return d
                    Return Nothing
                Case "i"
                    Dim i As Integer
                    ' Uses the current culture with integer style, so "1,000" fails.
                    If Integer.TryParse(value, i) Then Return i
                    Return Nothing
                Case "b"
                    Select Case value.ToUpperInvariant
                        ' Case is ignored; any other text, such as "maybe", gives Nothing and is
                        ' reported.
                        Case "Y", "YES", "X", "TRUE", "1" : Return True
                        Case "N", "NO", "FALSE", "0" : Return False
                    End Select
                    Return Nothing
                Case "d"
                    Dim d As Date
                    ' Invariant culture, so numeric dates are read month first.
                    If Date.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                    Return Nothing
            End Select
            ' Any other kind returns the text as it stands.
            Return value
        End Function
    End Class
End Namespace
