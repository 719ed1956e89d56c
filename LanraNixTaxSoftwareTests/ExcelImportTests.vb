Imports System.IO
Imports ClosedXML.Excel

''' <summary>
''' Excel import of current-year forms: templates, the import steps in the order the
''' Import button runs them, Add and Overwrite, refused rows and the import error list.
''' </summary>
Public Class ExcelImportTests

    ''' <summary>Writes the form's template with the rows given as (header, value) pairs.</summary>
    Private Shared Function Workbook(form As String, ParamArray rows()() As String) As String
        ' The file name joins the form name, with its spaces removed, to a fresh GUID, so repeated
        ' calls and tests running at the same time never write the same file.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), form.Replace(" ", "") & Guid.NewGuid.ToString("N") & ".xlsx")
        ' The template is written first so that row 1 holds the headers; the loop below fills data
        ' rows from row 2 down.
        ExcelUtil.WriteTemplate(path, form)
        Using book As New XLWorkbook(path)
            Dim sheet = book.Worksheet(1)
            ' The first element of each template column is its header text, so a header's 0-based
            ' position in this list plus 1 gives its 1-based sheet column.
            Dim headers = ExcelUtil.TemplateColumns(form).Select(Function(c) c(0)).ToList
            For r = 0 To rows.Length - 1
                ' Each row array alternates header and value, so the loop steps by 2. Row r goes
                ' to sheet row r + 2 because the header occupies row 1.
                For i = 0 To rows(r).Length - 1 Step 2
                    sheet.Cell(r + 2, headers.IndexOf(rows(r)(i)) + 1).Value = rows(r)(i + 1)
                Next
            Next
            book.Save()
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Builds the (header, value) pairs for an individual recipient with fixed first name and
    ''' address. Any extra pairs, such as an amount column and its value, are appended after the
    ''' address.
    ''' </summary>
    Private Shared Function Person(tin As String, last As String, ParamArray more() As String) As String()
        Return {"Recipient TIN", tin, "First Name", "Pat", "Last Name", last, "Address 1", "1 Elm St", "City", "Troy", "State", "NY", "Zip", "12180", "Country", "US"}.Concat(more).ToArray
    End Function

    ''' <summary>Runs an import as cmdImport_Click does; returns (errors, imported).</summary>
    Private Shared Function Import(vm As _BaseExcelImport, path As String, overwrite As Boolean) As Integer()
        Dim dt As DataTable = Nothing
        ' An empty string from GetExcelData counts as success. The first test shows that a
        ' template for the wrong form returns a message containing "Missing columns" instead.
        Assert.Equal("", vm.GetExcelData(path, 100, dt))
        ' On Overwrite the payer's existing data is cleared before validation. The later test
        ' shows the 1099-MISC count falling from 2 to 1 after an overwrite of one row.
        If overwrite Then vm.DeleteData()
        vm.ValidateExcelData(dt)
        Dim errors As DataTable = Nothing
        ' The error table is read right after validation, so its row count is the number of
        ' refused rows. DeleteExcelErrorData then takes those rows out of dt, so dt.Rows.Count
        ' afterwards is the number imported. For example, four 1099-MISC rows with two bad ones
        ' give {2, 2}.
        vm.GetImportErrorData(errors)
        vm.DeleteExcelErrorData(dt)
        vm.SaveToErrorExcel(dt)
        ' Modify is used for Overwrite and Update for Add, which matches the branch taken at the
        ' DeleteData step.
        If overwrite Then vm.Modify(dt) Else vm.Update(dt)
        vm.PrepareData()
        vm.UpdateTaxForm(dt)
        Return {errors.Rows.Count, dt.Rows.Count}
    End Function

    ''' <summary>
    ''' Form rows are matched to the payer through their recipient, so the count covers only forms
    ''' of recipients whose FilerId is this payer.
    ''' </summary>
    Private Shared Function Count(table As String, payer As FilerVm) As Integer
        Return CInt(_BaseVM.GetTable("SELECT COUNT(*) FROM " & table & " t JOIN Recipient r ON r.Id = t.RecipientId WHERE r.FilerId = @F", "@F", payer.Id).Rows(0)(0))
    End Function

    <Fact>
    Public Sub TemplateHeaderNamesTheColumnsTheImportReads()
        ' With no rows given, the workbook holds only the template's header row.
        Dim path = Workbook("W-2")
        Using book As New XLWorkbook(path)
            Dim header = book.Worksheet(1).Row(1).CellsUsed().Select(Function(c) c.GetString()).ToList
            Assert.Equal(ExcelUtil.TemplateColumns("W-2").Select(Function(c) c(0)), header)
            Assert.Equal("Recipient TIN", header(0))
        End Using
        Dim dt As DataTable = Nothing
        ' A W-2 template handed to the 1099-INT importer must be rejected with a message naming
        ' missing columns.
        Assert.Contains("Missing columns", New ExcelImport1099IntVm(PayersTests.NewPayer("Wrong Template Payer")).GetExcelData(path, 10, dt))
    End Sub

    <Fact>
    Public Sub AddAndOverwriteImportTheGoodRowsAndListTheBadOne()
        Dim payer = PayersTests.NewPayer("Import Payer")
        ' A company row carries Company Name in place of first and last name. The assertion on
        ' EntityName2 below shows where that name is stored.
        Dim company = {"Recipient TIN", "46-7654321", "Company Name", "Sail Makers Inc", "Address 1", "1 Elm St", "City", "Troy", "State", "NY", "Zip", "12180", "Country", "US"}
        ' Three well-formed recipient rows are expected to give 0 errors and 3 imported.
        Assert.Equal({0, 3}, Import(New ExcelImportRecipient(payer), Workbook("Recipients List", Person("311-22-3333", "Listed"), Person("311-22-4444", "Also"), company), False))
        ' Each Description is the TIN followed by the name, and the list is expected in exactly
        ' this order.
        Assert.Equal({"46-7654321 Sail Makers Inc", "311-22-4444 Pat Also", "311-22-3333 Pat Listed"}, RecipientVM.GetRecipients(New MdiHostVM(), payer).Select(Function(r) r.Description))
        Assert.Equal("Sail Makers Inc", RecipientVM.GetRecipients(New MdiHostVM(), payer)(0).EntityName2)

        ' The data rows land on sheet rows 2 to 5. Row 3 has the too-short TIN "12345", and row 4
        ' has the non-numeric royalty "abc". Rows 2 and 5 are valid.
        Dim misc = Workbook("1099-MISC", Person("311-22-3333", "Listed", "Amt Rent", "100.50"), Person("12345", "Short", "Amt Rent", "5"),
                            Person("311-22-5555", "New", "Amt Royalties", "abc"), Person("311-22-6666", "Third", "Amt Rent", "7"))
        Assert.Equal({2, 2}, Import(New ExcelImport1099miscVM(payer), misc, False))
        Assert.Equal(2, Count("IrsFormData1099Misc", payer))
        ' The payer had 3 recipients before. Only the good new row for 311-22-6666 adds one,
        ' making 4, so refused rows create no recipient.
        Assert.Equal(4, RecipientVM.GetRecipients(New MdiHostVM(), payer).Count)
        ' The text "100.50" is stored as the decimal 100.5 on the form of the existing recipient
        ' matched by TIN.
        Assert.Equal(100.5D, CDec(_BaseVM.GetTable("SELECT t.AmtRent FROM IrsFormData1099Misc t JOIN Recipient r ON r.Id = t.RecipientId JOIN BusinessEntity b ON b.Id = r.RecipientEntityId WHERE r.FilerId = @F AND b.PersNameLast = 'Listed'", "@F", payer.Id).Rows(0)(0)))
        Dim errors = _BaseExcelImport.GetErrorList(payer.Id)
        ' The Row column holds sheet row numbers, so the two refused rows appear as "3" and "4",
        ' not as 0-based data indexes.
        Assert.Equal({"3", "4"}, errors.Rows.Cast(Of DataRow).Select(Function(r) r("Row").ToString))
        ' Rows(1) is the entry for sheet row 4, the row with the non-numeric royalty.
        Assert.Contains("Amt Royalties is not a valid amount", errors.Rows(1)("Error").ToString)
        Assert.Contains(_BaseExcelImport.GetErrorLists().Rows.Cast(Of DataRow), Function(r) CInt(r("FilerId")) = payer.Id)
        Dim shown As Integer
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Using window As New PayeesErr(New MdiHostVM())
                                           window.Show()
                                           ' Choosing the payer in cboList fills dgvErrors with
                                           ' that payer's two errors from the import above.
                                           window.cboList.SelectedValue = payer.Id
                                           shown = window.dgvErrors.Rows.Count
                                           window.cmdPrint.PerformClick()
                                       End Using
                                   End Sub)
        Assert.Equal(2, shown)
        ' Clicking Print is expected to add a string containing "Import Error List" to those
        ' returned by UiThread.Run.
        Assert.Contains("Import Error List", dialogs)

        ' Overwrite with one good row replaces the payer's two 1099-MISC forms, leaving a count of
        ' 1.
        Assert.Equal({0, 1}, Import(New ExcelImport1099miscVM(payer), Workbook("1099-MISC", Person("311-22-3333", "Listed", "Amt Rent", "9")), True))
        Assert.Equal(1, Count("IrsFormData1099Misc", payer))
        Assert.Equal({0, 1}, Import(New ExcelImportW2Vm(payer), Workbook("W-2", Person("311-22-4444", "Also", "Amt Wages", "50000")), False))
        Assert.Equal(1, Count("IrsFormDataW2", payer))
        ' After a clean 1099-MISC import, no 1099-MISC entries remain in this payer's error list,
        ' so the earlier errors for that form were replaced.
        Assert.Empty(_BaseExcelImport.GetErrorList(payer.Id).Rows.Cast(Of DataRow).Where(Function(r) r("Form").ToString = "1099-MISC"))
    End Sub

    <Fact>
    Public Sub TheDialogAsksForARecordCountAndResetsThePayersData()
        Dim payer = PayersTests.NewPayer("Reset Payer")
        Form1099MiscTests.SaveMisc(PayersTests.NewRecipient(payer, "Reset"), "20")
        Dim host As New MdiHostVM()
        ' GetFilers loads host.Filers, which the Single lookup below reads.
        host.GetFilers()
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Using dialog As New ExcelImport(host, host.Filers.Single(Function(f) f.Id = payer.Id))
                                           dialog.Show()
                                           dialog.cboTaxForm.SelectedItem = "1099-MISC"
                                           ' A non-numeric record count is typed before Import is
                                           ' clicked. The strings collected below are expected to
                                           ' show "Import Data" and then "Delete Data".
                                           dialog.txtExcelRecordCount.Text = "ten"
                                           dialog.cmdImport.PerformClick()
                                           dialog.cmdDBReset.PerformClick()
                                       End Using
                                   End Sub)
        Assert.Equal({"Import Data", "Delete Data"}, dialogs)
        ' After the reset, both the payer's 1099-MISC form and its recipient are gone.
        Assert.Equal(0, Count("IrsFormData1099Misc", payer))
        Assert.Empty(RecipientVM.GetRecipients(New MdiHostVM(), payer))
    End Sub

    <Fact>
    Public Sub ImportedFormsAreFinishedSoThe1096CountsThem()
        Dim payer = PayersTests.NewPayer("Finished Import Payer")
        Assert.Equal({0, 1}, Import(New ExcelImport1099IntVm(payer), Workbook("1099-INT", Person("311-22-7777", "Done", "Interest Income", "12")), False))
        ' An imported form must be counted in TotalFormCount by the 1096 view model, so the import
        ' leaves the form in the state the 1096 counts.
        Assert.Equal(1, CInt(New IrsForm1096VM(Nothing).RetrieveTaxData("IrsFormData1099Int", payer.Id.ToString, 2).Rows(0)("TotalFormCount")))
    End Sub
End Class
