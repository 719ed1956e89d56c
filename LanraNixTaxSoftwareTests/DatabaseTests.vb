Imports System.Data.SqlClient

''' <summary>
''' The database: the procedures that carry rules, the totals views, the given SQL the
''' screens run through MdiHostVM, and DBUtils with DataEncryption. Each test uses payers of its own.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Only the first result table is returned; a procedure with several result sets needs
    ''' ExecuteDataset itself, as in the DBUtils test.
    ''' </summary>
    Private Shared Function Proc(name As String, ParamArray parameters() As SqlParameter) As DataTable
        Return DBUtils.ExecuteDataset(_BaseVM.ConnectionString, CommandType.StoredProcedure, name, parameters).Tables(0)
    End Function

    ' The callers fill slot 1 of a two-slot array and leave slot 0 Nothing.
    Private Shared Function Country(name As String, code As String) As DataTable
        Return Proc(name, {Nothing, New SqlParameter("@CountryCode", code)})
    End Function

    Private Shared Function Codes(table As DataTable) As List(Of String)
        ' Codes gives the Code column as strings, in row order.
        Return table.Rows.Cast(Of DataRow).Select(Function(r) r("Code").ToString()).ToList()
    End Function

    ''' <summary>
    ''' isFinished is passed as the text "True" or "False", while the void and e-file flags are
    ''' Booleans. The table and amount column are joined into the SQL, and UUID() gives each row its
    ''' own ClientId.
    ''' </summary>
    Private Shared Sub AddForm(table As String, amountColumn As String, recipientId As Integer, amount As Decimal, Optional isVoid As Boolean = False, Optional isFinished As String = "True", Optional isEFile As Boolean = False)
        _BaseVM.GetTable("INSERT INTO " & table & " (RecipientId, " & amountColumn & ", IsVoid, IsFinished, IsEFile, ClientId) VALUES (@R, @A, @V, @F, @E, UUID()); SELECT LAST_INSERT_ID()",
                         "@R", recipientId, "@A", amount, "@V", isVoid, "@F", isFinished, "@E", isEFile)
    End Sub

    Friend Shared Function Count(table As String, column As String, id As Integer) As Integer
        ' Count is Friend so the other test classes can count rows too.
        Return CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM " & table & " WHERE " & column & " = @Id", "@Id", id).Rows(0)(0))
    End Function

    Private Shared Function Cells(row As DataRow, ParamArray columns() As String) As String()
        Return columns.Select(Function(c) row(c).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub AcaCountryProceduresLeaveOutTheTerritoriesAndTakeOnlyTheUsAsAPayerCountry()
        Dim all = Proc("GetCountryCode"), aca = Proc("GetACACountryCode")
        For Each t In {all, aca}
            Assert.Equal({"Name", "Code"}, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Next
        ' Subset(all, aca) means every ACA code must also appear in the full list.
        Assert.Subset(New HashSet(Of String)(Codes(all)), New HashSet(Of String)(Codes(aca)))
        Assert.Contains("CA", Codes(aca))
        ' Each of the five territories is in the full list but not the ACA list; looking it up by
        ' code gives the same split.
        For Each territory In {"AS", "GU", "MP", "PR", "VI"}
            Assert.Contains(territory, Codes(all))
            Assert.DoesNotContain(territory, Codes(aca))
            Assert.Equal({territory}, Codes(Country("GetCountryName", territory)))
            Assert.Empty(Country("GetACACountryName", territory).Rows)
        Next
        Assert.Equal("Canada", Country("GetACACountryName", "CA").Rows(0)("Name"))
        ' GetACASelfCountryName takes only US, so Canada gives no row there even though the ACA
        ' list has it.
        Assert.Empty(Country("GetACASelfCountryName", "CA").Rows)
        Assert.Equal({"US"}, Codes(Country("GetACASelfCountryName", "US")))
        ' An unknown code gives an empty table, not an error.
        Assert.Empty(Country("GetCountryName", "ZZ").Rows)
    End Sub

    <Fact>
    Public Sub DeleteAllFormsByFilerRemovesThePayersRecipientsAndTheirFormsButNotAnotherPayers()
        ' A second payer with its own recipient and forms shows how far the delete reaches.
        Dim payer = PayersTests.NewPayer("Emptied Payer"), other = PayersTests.NewPayer("Untouched Payer")
        Dim gone = PayersTests.NewRecipient(payer, "Gone"), kept = PayersTests.NewRecipient(other, "Kept")
        For Each r In {gone, kept}
            ' Each recipient gets one form in each of the three tables the delete is checked
            ' against.
            AddForm("IrsFormDataW2", "AmtWages", r.Id, 10D)
            AddForm("IrsFormData1099Misc", "AmtRent", r.Id, 10D)
            AddForm("IrsFormData1095C", "ContributionAllMonths", r.Id, 10D)
        Next
        ' As ExcelImport calls it: three slots, the last Nothing.
        DBUtils.ExecuteNonQuery(_BaseVM.ConnectionString, CommandType.StoredProcedure, "DeleteAllFormsByFiler",
                                {New SqlParameter("@FilerId", payer.Id), New SqlParameter("@IsDelete", "0"), Nothing})
        For Each table In {"IrsFormDataW2", "IrsFormData1099Misc", "IrsFormData1095C"}
            ' For each table the pair {0, 1} means the emptied payer's recipient has no forms left
            ' while the other recipient keeps its one.
            Assert.Equal({0, 1}, {Count(table, "RecipientId", gone.Id), Count(table, "RecipientId", kept.Id)})
        Next
        Assert.Equal({0, 1}, {Count("Recipient", "FilerId", payer.Id), Count("Recipient", "FilerId", other.Id)})
        Assert.Equal({0, 1}, {Count("BusinessEntity", "Id", gone.BusinessEntityId), Count("BusinessEntity", "Id", kept.BusinessEntityId)})
        ' The payer's own Filer row and BusinessEntity survive; only its recipients and their
        ' forms are removed.
        Assert.Equal({1, 1}, {Count("Filer", "Id", payer.Id), Count("BusinessEntity", "Id", payer.BusinessEntityId)})
    End Sub

    <Fact>
    Public Sub TotalsViewsSumAndCountOnlyTheUnvoidedFormsOfEachPayer()
        Dim payer = PayersTests.NewPayer("Totals Payer"), other = PayersTests.NewPayer("Other Totals Payer")
        Dim a = PayersTests.NewRecipient(payer, "A"), b = PayersTests.NewRecipient(payer, "B"), c = PayersTests.NewRecipient(other, "C")
        For Each f In {("IrsFormDataW2", "AmtWages"), ("IrsFormData1099Misc", "AmtRent")}
            AddForm(f.Item1, f.Item2, a.Id, 100.25D)
            AddForm(f.Item1, f.Item2, b.Id, 200D)
            ' The voided 5000 must be left out. Payer A's 100.25 plus B's 200 gives 300.25 from 2
            ' forms.
            AddForm(f.Item1, f.Item2, b.Id, 5000D, isVoid:=True)
            AddForm(f.Item1, f.Item2, c.Id, 7D)
        Next
        ' totals takes the single view row for a payer id and returns its name, amount and form
        ' count as text.
        Dim totals = Function(view As String, amount As String, id As Integer) Cells(_BaseVM.GetTable("SELECT * FROM " & view & " WHERE Id = @Id", "@Id", id).Rows.Cast(Of DataRow).Single(), "P_NAME", amount, "CountOfCOMPFEDID")
        Assert.Equal({"Totals Payer", "300.25", "2"}, totals("vw_IrsFormW2Totals", "WAGES", payer.Id))
        ' Amounts come back with two decimals, so 7 reads 7.00.
        Assert.Equal({"Other Totals Payer", "7.00", "1"}, totals("vw_IrsFormW2Totals", "WAGES", other.Id))
        Assert.Equal({"Totals Payer", "300.25", "2"}, totals("vw_IrsForm1099miscTotals", "RENTS", payer.Id))
        Assert.Equal({"Other Totals Payer", "7.00", "1"}, totals("vw_IrsForm1099miscTotals", "RENTS", other.Id))
    End Sub

    <Fact>
    Public Sub DBUtilsSkipsNothingSlotsFillsEveryResultAndTaxIdsAreStoredEncrypted()
        ' CREATE OR REPLACE lets the test run again without dropping the procedure first.
        DBUtils.ExecuteNonQuery(_BaseVM.ConnectionString, CommandType.Text,
            "CREATE OR REPLACE PROCEDURE TestTwoCountries(IN Code1 VARCHAR(2), IN Code2 VARCHAR(2)) BEGIN SELECT Name FROM lkupCountry WHERE Code = Code1; SELECT Name FROM lkupCountry WHERE Code = Code2; END")
        ' The Nothing slots sit between the two parameters. The procedure's two SELECTs give two
        ' tables, one per code, in the order they run.
        Dim ds = DBUtils.ExecuteDataset(_BaseVM.ConnectionString, CommandType.StoredProcedure, "TestTwoCountries",
                                        {Nothing, New SqlParameter("@Code1", "CA"), Nothing, New SqlParameter("@Code2", "US")})
        Assert.Equal({"Canada", "United States"}, ds.Tables.Cast(Of DataTable).Select(Function(t) t.Rows(0)(0).ToString()))

        Assert.Equal("98-7654321", DataEncryption.Decrypt(DataEncryption.Encrypt("98-7654321")))
        Dim recipient = PayersTests.NewRecipient(PayersTests.NewPayer("Cipher Payer"), "Cipher")
        Dim stored = _BaseVM.GetTable("SELECT TaxId FROM BusinessEntity WHERE Id = @Id", "@Id", recipient.BusinessEntityId).Rows(0)(0).ToString()
        ' The last four digits are missing from the stored value, so the TaxId is not kept in
        ' clear text; decrypting it gives the formatted SSN back.
        Assert.DoesNotContain("6789", stored)
        Assert.Equal("212-45-6789", DataEncryption.Decrypt(stored))
    End Sub

    <Fact>
    Public Sub GivenTutorialSqlTurnsTheTutorialCheckOn()
        Dim host As New MdiHostVM()
        Try
            ' UpdateDetails runs the given SQL as is; the value 'TRUE' turns the tutorial check
            ' on.
            host.UpdateDetails("UPDATE Preparer SET hasTutorials = 'TRUE'")
            Assert.True(New TutorialOnScreenVM().CheckTutorial())
        Finally
            ' The flag is turned off in Finally so a failure cannot leave tutorials on for later
            ' tests; the check after it confirms that 'False' reads as off.
            host.UpdateDetails("UPDATE Preparer SET hasTutorials = 'False'")
        End Try
        Assert.False(New TutorialOnScreenVM().CheckTutorial())
    End Sub

    ' The given SQL concatenates the name parts, so a NULL middle name drops the row; the Filer
    ' dialog and the Excel import save an empty one.
    Private Shared Function DialogRecipient(payer As FilerVm, last As String) As RecipientVM
        Dim recipient = PayersTests.NewRecipient(payer, last)
        recipient.PersonNameMiddle = ""
        ' Update returns an empty collection when the save succeeds.
        Assert.Empty(recipient.Update())
        Return recipient
    End Function

    <Fact>
    Public Sub GivenReadyToFileSqlListsFinishedUnvoidedFormsOfThePayerOnly()
        Dim payer = PayersTests.NewPayer("Ready Payer"), other = PayersTests.NewPayer("Other Ready Payer")
        ' There is one recipient per case: ready, unfinished, voided, e-filed, and one under the
        ' other payer that must never be listed.
        Dim ready = DialogRecipient(payer, "Ready"), unfinished = DialogRecipient(payer, "Unfinished")
        Dim voided = DialogRecipient(payer, "Voided"), efiled = DialogRecipient(payer, "Efiled")
        Dim elsewhere = DialogRecipient(other, "Elsewhere")
        For Each f In {("IrsFormData1095C", "ContributionAllMonths"), ("IrsFormData1099Misc", "AmtRent")}
            AddForm(f.Item1, f.Item2, ready.Id, 1D)
            AddForm(f.Item1, f.Item2, unfinished.Id, 1D, isFinished:="False")
            AddForm(f.Item1, f.Item2, voided.Id, 1D, isVoid:=True)
            AddForm(f.Item1, f.Item2, elsewhere.Id, 1D)
        Next
        ' Only 1099-MISC gets an e-filed form, which separates mode 2, where it is listed, from
        ' mode 1, where it is not.
        AddForm("IrsFormData1099Misc", "AmtRent", efiled.Id, 1D, isEFile:=True)
        Dim aca As DataTable = Nothing, paper As DataTable = Nothing, all As DataTable = Nothing
        UiThread.Run(Sub(closed)
                         ' Both controls share one grid, and each call replaces its DataSource, so
                         ' the table is taken right after each call.
                         Using uc1094 As New IrsForm1094CUC With {.CurrentMdiHostVM = New MdiHostVM()}, uc1096 As New IrsForm1096UC With {.CurrentMdiHostVm = New MdiHostVM()}, dgv As New DataGridView
                             uc1094.PopulateFilledRecipientsChange(payer.Id, dgv)
                             aca = CType(dgv.DataSource, DataTable)
                             uc1096.PopulateFilledRecipientsChange(payer.Id, dgv, "IrsFormData1099Misc", 1)
                             paper = CType(dgv.DataSource, DataTable)
                             uc1096.PopulateFilledRecipientsChange(payer.Id, dgv, "IrsFormData1099Misc", 2)
                             all = CType(dgv.DataSource, DataTable)
                         End Using
                     End Sub)
        For Each t In {aca, paper}
            ' The row carries the decrypted TIN, the last name and the recipient id, and the other
            ' four recipients are filtered out.
            Assert.Equal({"212-45-6789", "Ready", ready.Id.ToString()}, Cells(t.Rows.Cast(Of DataRow).Single(), "RecipientTIN", "RecipientLastName", "RecipId"))
        Next
        ' Mode 2 also lists the e-filed recipient but still leaves out the unfinished and voided
        ' ones.
        Assert.Equal({"Efiled", "Ready"}, all.Rows.Cast(Of DataRow).Select(Function(r) r("RecipientLastName").ToString()).OrderBy(Function(n) n))
    End Sub

End Class
