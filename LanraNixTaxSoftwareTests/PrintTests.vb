Imports System.IO

''' <summary>
''' Printing and previewing tax forms: the Tax Form Printing window, opened from the main
''' window's menu, prints to the PDF printer, previews in the report viewer, moves records between
''' its lists and saves alignments; Printer Setup and the tax copy instructions.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' PrintedText scans this folder for output, so the printer named "PDF" that the tests save
    ''' must write its files here.
    ''' </summary>
    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>A payer of a unique name with one recipient per last name, each with the form saved.</summary>
    Friend Shared Function NewPayerWithForms(form As String, ParamArray lasts() As String) As FilerVm
        ' Dropping the first eight digits of the clock ticks still leaves digits that change
        ' between runs. This keeps payers from earlier runs, whose PDFs stay in PdfDir, from
        ' matching this run's name.
        Dim payer = PayersTests.NewPayer(form & " Print " & Date.Now.Ticks.ToString().Substring(8))
        For Each last In lasts
            Dim recipient = PayersTests.NewRecipient(payer, last)
            ' Forms not named here get recipients with no form data saved.
            Select Case form
                Case "1099-MISC"
                    ' Two recipients at 1,234.50 each give the 2,469.00 total that the 1096 test
                    ' expects.
                    Form1099MiscTests.SaveMisc(recipient, "1,234.50")
                Case "W-2"
                    ' An empty result from UpdateTaxData means the save produced no messages. Two
                    ' W-2s at 40000 give the SumWages of 80000 that the W-3 test checks.
                    Assert.Empty(New IrsFormW2VM(Nothing) With {.RecipientId = recipient.Id, .Wages = "40000", .FedIncomeTWH = "4000"}.UpdateTaxData())
                Case "1095-C"
                    Dim vm As New IrsForm1095CVM(Nothing) With {.RecipientId = recipient.Id}
                    ' The 1095-C test checks that this coverage code appears in the printed text.
                    vm.Values("CoverageAllMonths") = "1E"
                    Assert.Empty(vm.UpdateTaxData())
            End Select
        Next
        Return payer
    End Function

    ''' <summary>
    ''' Runs the message loop on the calling UI thread so that events raised by clicks and text
    ''' changes get handled before the test reads the controls. The Do…Loop While form runs at least
    ''' one pass even when ms is zero.
    ''' </summary>
    Private Shared Sub Pump(ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Opens Tax Form Printing from the main window's menu and chooses the payer and the form.</summary>
    Private Shared Function Open(host As MdiHost, payer As FilerVm, form As String) As TaxPrint
        ' The menu click opens the window as an MDI child. Single then fails the test unless
        ' exactly one TaxPrint child exists.
        host.mnuTaxPrint.PerformClick()
        Pump(100)
        Dim window = host.MdiChildren.OfType(Of TaxPrint)().Single()
        ' If the name is missing, FindStringExact returns -1, which leaves no payer selected.
        window.cboPayer.SelectedIndex = window.cboPayer.FindStringExact(payer.EntityName1)
        ' Changing the form text fires the window's handlers, and the pump that follows lets them
        ' fill the lists before the test reads them.
        window.cboTaxForm.Text = form
        Pump(100)
        Return window
    End Function

    ''' <summary>Runs check on the Tax Form Printing window of the payer and form; returns the dialogs closed meanwhile.</summary>
    Private Shared Function WithWindow(payer As FilerVm, form As String, check As Action(Of TaxPrint)) As List(Of String)
        ' The closed list receives the titles of dialogs closed during the run, and that list
        ' becomes this function's result.
        Return UiThread.Run(Sub(closed)
                                Dim host = LanraNix.TaxSoftware.View.My.MyProject.Forms.MdiHost
                                host.Show()
                                Pump(100)
                                Dim window = Open(host, payer, form)
                                ' Clearing here drops any dialogs raised while the host and window
                                ' were opening, so the result holds only those raised by check.
                                closed.Clear()
                                Try
                                    check(window)
                                Finally
                                    ' The Finally block closes the window and disposes the host
                                    ' even when check throws. Each test therefore starts with a
                                    ' fresh default MdiHost instance.
                                    window.Close()
                                    host.Dispose()
                                End Try
                            End Sub)
    End Function

    ''' <summary>
    ''' The list must allow multiple selection, because every index is selected one by one.
    ''' </summary>
    Private Shared Sub SelectAll(list As ListBox)
        For i = 0 To list.Items.Count - 1
            list.SetSelected(i, True)
        Next
    End Sub

    ''' <summary>Selects every record of the top list, the paper and only the given copy, and clicks Print.</summary>
    Private Shared Sub PrintCopy(window As TaxPrint, laser As Boolean, copy As CheckBox)
        ' Selecting every record in the top list is what lets the print be accepted and move all
        ' of them to lstPrinted.
        SelectAll(window.lstPayees)
        If laser Then window.optLaser.Checked = True Else window.optPreprinted.Checked = True
        ' Comparing by reference leaves exactly the given copy box checked. For example, passing
        ' chkB unchecks A, C, D, 1 and 2.
        For Each c In {window.chkA, window.chkB, window.chkC, window.chkD, window.chk1, window.chk2}
            c.Checked = c Is copy
        Next
        window.cmdPrint.PerformClick()
    End Sub

    Private Shared Function ListTexts(list As ListBox) As String()
        ' The list items are DataRowView rows, and ListText holds the text each row shows.
        Return list.Items.Cast(Of DataRowView)().Select(Function(r) r("ListText").ToString()).ToArray()
    End Function

    ''' <summary>The text of the PDFs printed since the given time that hold the marker, waiting for CUPS to write them.</summary>
    Private Shared Function PrintedText(since As Date, marker As String, Optional count As Integer = 1) As String
        Dim found As New List(Of String)
        ' Polls for up to 20 seconds, because the printer writes its PDFs some time after the
        ' print call returns.
        Dim until = Date.Now.AddSeconds(20)
        Do
            ' Each pass rereads every matching file from scratch, so a file that was still
            ' incomplete on an earlier pass is counted again.
            found.Clear()
            ' The one-second margin allows for file timestamps that land just before since.
            ' Ordering by write time keeps the joined text in print order.
            For Each file In New DirectoryInfo(PdfDir).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= since.AddSeconds(-1)).OrderBy(Function(f) f.LastWriteTime)
                ' pdftotext writes the page text to standard output, given by "-", and -layout
                ' keeps the column layout of the page.
                Using p = System.Diagnostics.Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                    ' Standard output is read to the end before WaitForExit, so the process is not
                    ' left waiting on a full pipe.
                    Dim text = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If text.Contains(marker) Then found.Add(text)
                End Using
            Next
            ' Waiting for count matches lets a test that prints two forms wait for both PDFs.
            If found.Count >= count Then Exit Do
            Threading.Thread.Sleep(300)
        Loop While Date.Now < until
        ' Returns an empty string if nothing matched within the time limit, which then fails the
        ' test's Assert.Contains checks.
        Return String.Join(vbLf, found)
    End Function

    <Fact>
    Public Sub Misc2UpCopyBPrintsTheEnteredValuesAndMovesTheRecordsToPrinted()
        Dim payer = NewPayerWithForms("1099-MISC", "Ames", "Burr")
        ' Chooses the PDF printer so that the output lands in PdfDir.
        PrintTaxForms.SavePrinterName("PDF")
        ' Taken before printing, so PrintedText only considers files written from this point on.
        Dim since = Date.Now
        Dim lists As New List(Of String)
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         ' Records counts as "top list/printed list": two
                                                         ' saved forms start unprinted.
                                                         lists.Add(window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count)
                                                         PrintCopy(window, True, window.chkB)
                                                         lists.Add(window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count)
                                                     End Sub)
        ' A successful print moves both records from the top list to lstPrinted.
        Assert.Equal({"2/0", "0/2"}, lists)
        Assert.Empty(dialogs)
        Dim text = PrintedText(since, payer.EntityName1)
        ' The printed text carries the report's name, which shows that laser paper with copy B
        ' chose this report.
        Assert.Contains("rpt99misc_b_lazer", text)
        Assert.Contains("Ann Ames", text)
        Assert.Contains("Ann Burr", text)
        ' The value entered as "1,234.50" appears in the output without its thousands separator.
        Assert.Contains("1234.50", text)
    End Sub

    <Fact>
    Public Sub PrintWithNoRecipientSelectedIsRefused()
        Dim payer = NewPayerWithForms("1099-MISC", "Cole")
        For Each name In {"Sail Makers Inc", "Rope Works LLC"}
            ' These are company recipients with an EIN instead of an SSN. The "46-" prefix lets
            ' the sort check below pick them out of the list.
            Dim company As New RecipientVM(New MdiHostVM(), payer, 0) With {.TaxId = "46-7654321", .IsTaxIdSsn = False, .EntityName2 = name}
            company.EntityAddress = New AddressInfo With {.AddressLine1 = "1 Elm St", .City = "Troy", .StateOrProvince = "NY", .PostalCode = "12180", .CountryCode = "US"}
            Assert.Empty(company.Update())
            Form1099MiscTests.SaveMisc(company, "500")
        Next
        Dim lists = ""
        Dim sorted As String() = Nothing
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         window.cboSort.SelectedIndex = window.cboSort.FindStringExact("Company Name")
                                                         ' Takes the list texts in display order after
                                                         ' sorting by company name.
                                                         sorted = ListTexts(window.lstPayees).Where(Function(t) t.StartsWith("46-")).ToArray()
                                                         window.optLaser.Checked = True
                                                         window.chkB.Checked = True
                                                         ' Print is clicked with nothing selected in the top
                                                         ' list.
                                                         window.cmdPrint.PerformClick()
                                                         lists = window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count
                                                     End Sub)
        ' The refusal shows one "Print Tax Form" dialog and moves nothing, so all three records
        ' stay at 3/0.
        Assert.Equal({"Print Tax Form"}, dialogs)
        Assert.Equal("3/0", lists)
        ' Characters 12 to 51 of each list text hold the company name. Rope Works comes first even
        ' though Sail Makers was saved first, which shows the list is sorted by name.
        Assert.Equal({"Rope Works LLC", "Sail Makers Inc"}, sorted.Select(Function(t) t.Substring(12, 40).Trim()))
    End Sub

    <Fact>
    Public Sub W2ThenW3PrintTheWagesAndTheirSum()
        Dim payer = NewPayerWithForms("W-2", "Dunn", "Egan")
        PrintTaxForms.SavePrinterName("PDF")
        Dim since = Date.Now
        Dim shown As New List(Of String)
        Dim dialogs = WithWindow(payer, "W-2", Sub(window)
                                                   ' Preprinted paper with copy B, unlike the laser
                                                   ' paper in the 1099-MISC test.
                                                   PrintCopy(window, False, window.chkB)
                                                   shown.Add(window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count)
                                                   ' Choosing W-3 switches to the transmittal. Its
                                                   ' count and printed fields show the two W-2s just
                                                   ' printed, and Print is enabled.
                                                   window.cboTaxForm.Text = "W-3"
                                                   shown.AddRange({window.txtCount.Text, window.txtPrinted.Text, window.cmdPrint.Enabled.ToString()})
                                                   window.cmdPrint.PerformClick()
                                               End Sub)
        Assert.Equal({"0/2", "2", "2", "True"}, shown)
        Assert.Empty(dialogs)
        ' Waits for two PDFs, the W-2 and the W-3, before checking the text.
        Dim text = PrintedText(since, payer.EntityName1, 2)
        Assert.Contains("rptw2bpre", text)
        Assert.Contains("Ann Egan", text)
        Assert.Contains("AmtWages: 40000", text)
        Assert.Contains("rptw3pre", text)
        ' 80000 is the sum of the two W-2s at 40000 each.
        Assert.Contains("SumWages: 80000", text)
    End Sub

    <Fact>
    Public Sub Transmittal1096CountsAndTotalsThePrintedForms()
        Dim payer = NewPayerWithForms("1099-MISC", "Funk", "Gray")
        PrintTaxForms.SavePrinterName("PDF")
        Dim since = Date.Now
        Dim shown As New List(Of String)
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         SelectAll(window.lstPayees)
                                                         ' Moving both records to the printed list is what
                                                         ' the 1096 counts and totals are taken from.
                                                         window.cmdDown.PerformClick()
                                                         window.opt1096.CheckState = CheckState.Checked
                                                         shown.AddRange({window.txtCount.Text, window.txtAmt.Text, window.txtPrinted.Text, window.cmdPrint.Enabled.ToString()})
                                                         window.cmdPrint.PerformClick()
                                                     End Sub)
        ' 2,469.00 is two forms at 1,234.50 each.
        Assert.Equal({"2", "2,469.00", "2", "True"}, shown)
        ' Printing the 1096 raises one dialog titled "E-File".
        Assert.Equal({"E-File"}, dialogs)
        Dim text = PrintedText(since, payer.EntityName1)
        Assert.Contains("rpt1096", text)
        Assert.Contains("TotalFormCount: 2", text)
        Assert.Contains("TotalReportedAmount: 2469.00", text)
    End Sub

    <Fact>
    Public Sub Statement1095CEmployeeCopyPrintsLandscapeAndMovesToPrinted()
        Dim payer = NewPayerWithForms("1095-C", "Hale")
        PrintTaxForms.SavePrinterName("PDF")
        Dim since = Date.Now
        Dim lists = ""
        Dim dialogs = WithWindow(payer, "1095-C", Sub(window)
                                                      SelectAll(window.lstPayees)
                                                      window.optLaser.Checked = True
                                                      ' For the 1095-C, the copy is chosen with an option
                                                      ' button rather than the copy check boxes.
                                                      window.optB.Checked = True
                                                      window.optLandscape.Checked = True
                                                      window.cmdPrint.PerformClick()
                                                      lists = window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count
                                                  End Sub)
        ' The single 1095-C moves to the printed list, as the 1099 and W-2 records do.
        Assert.Equal("0/1", lists)
        Assert.Empty(dialogs)
        Dim text = PrintedText(since, payer.EntityName1)
        Assert.Contains("rpt95c_landscape_lazer", text)
        Assert.Contains("Ann Hale", text)
        Assert.Contains("CoverageAllMonths: 1E", text)
    End Sub

    <Fact>
    Public Sub ViewShowsTheSelectedRecordsWithTaxIdsDecryptedAndMovesNothing()
        Dim payer = NewPayerWithForms("1099-MISC", "Irwin", "Jones")
        Dim shown As New List(Of String)
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         ' Selects only the Jones record, so the viewer
                                                         ' should show Jones and not Irwin.
                                                         window.lstPayees.SetSelected(Array.FindIndex(ListTexts(window.lstPayees), Function(t) t.Contains("Jones")), True)
                                                         window.optLaser.Checked = True
                                                         window.chkB.Checked = True
                                                         window.btCallView.PerformClick()
                                                         ' The view opens a CrystalViewer form. The test
                                                         ' reads the one TextBox inside its report control as
                                                         ' the report's text.
                                                         Dim viewer = Application.OpenForms.OfType(Of CrystalViewer)().Single()
                                                         shown.AddRange({viewer.Text, viewer.CRviewer.Controls.OfType(Of TextBox)().Single().Text})
                                                         shown.Add(window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count)
                                                         viewer.Close()
                                                     End Sub)
        Assert.Equal("Tax Form Viewer - Copy B", shown(0))
        Assert.Contains("R_NAME: Ann Jones", shown(1))
        Assert.DoesNotContain("Ann Irwin", shown(1))
        ' Tax IDs appear in plain dashed form in the viewer's text.
        Assert.Contains("R_SSN: 212-45-6789", shown(1))
        Assert.Contains("FEDERALID: 12-3456789", shown(1))
        ' Viewing leaves both records in the top list.
        Assert.Equal("2/0", shown(2))
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub DownAndUpMoveTheSelectedRecordsAndRefuseAnEmptySelection()
        Dim payer = NewPayerWithForms("1099-MISC", "Kemp", "Lowe")
        Dim shown As New List(Of String)
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         ' The first Down click comes with nothing selected,
                                                         ' which raises the first "Print Tax Form" dialog.
                                                         window.cmdDown.PerformClick()
                                                         window.lstPayees.SetSelected(Array.FindIndex(ListTexts(window.lstPayees), Function(t) t.Contains("Kemp")), True)
                                                         window.cmdDown.PerformClick()
                                                         ' Only Kemp was selected, so only Kemp moves down.
                                                         shown.Add(String.Join(",", ListTexts(window.lstPrinted)))
                                                         ' The first Up click also comes with nothing
                                                         ' selected in the printed list, which raises the
                                                         ' second dialog.
                                                         window.cmdUp.PerformClick()
                                                         window.lstPrinted.SetSelected(0, True)
                                                         ' Moving Kemp back up restores the starting 2/0.
                                                         window.cmdUp.PerformClick()
                                                         shown.Add(window.lstPayees.Items.Count & "/" & window.lstPrinted.Items.Count)
                                                     End Sub)
        Assert.Equal({"Print Tax Form", "Print Tax Form"}, dialogs)
        Assert.Contains("Ann Kemp", shown(0))
        Assert.DoesNotContain("Lowe", shown(0))
        Assert.Equal("2/0", shown(1))
    End Sub

    <Fact>
    Public Sub Transmittal1094CUpReturnsThePrinted1095CToTheListItPrintsFrom()
        Dim payer = NewPayerWithForms("1095-C", "Mills")
        ' The recipient id is looked up from the database rather than taken from the payer helper.
        Dim recipId = RecipientVM.GetRecipients(New MdiHostVM(), payer).Single().Id
        ' Reads IsPrinted straight from the table. Its Boolean value turns into "True" or "False"
        ' through ToString.
        Dim printed = Function() _BaseVM.GetTable("SELECT IsPrinted FROM IrsFormData1095C WHERE RecipientId = @r", "@r", recipId).Rows(0)(0).ToString()
        ' This test works on the data classes alone and opens no window.
        Call New PrintTax1095C(Nothing).SetPrinted1095C(recipId.ToString(), "01")
        Assert.Equal("True", printed())
        ' The 1094-C class clears the flag that the 1095-C print set.
        Call New PrintTax1094C(Nothing).SetNotPrinted1094C(recipId.ToString(), "01")
        Assert.Equal("False", printed())
    End Sub

    <Fact>
    Public Sub AlignmentIsSavedPerFormAndShownWhenTheFormIsChosenAgain()
        Dim payer = NewPayerWithForms("1099-MISC", "Moss")
        Dim shown As New List(Of String)
        Dim w2cLeft = ""
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         window.cboLineUpDown.Text = "1.00 Line Up"
                                                         window.cboLeftRight.Text = "0.25 Column Right"
                                                         ' Applies the chosen shift and saves it for the
                                                         ' current form. The twip fields then show the
                                                         ' resulting offsets, which the test expects not to
                                                         ' be both zero.
                                                         window.cmdAlign.PerformClick()
                                                         shown.AddRange({window.txtTwipUpDown1.Text, window.txtTwipLeftRight.Text})
                                                         window.cboTaxForm.Text = "1099-INT"
                                                         ' Choosing another form and then coming back reloads
                                                         ' the saved alignment into the two combo boxes.
                                                         window.cboTaxForm.Text = "1099-MISC"
                                                         shown.AddRange({window.cboLineUpDown.Text, window.cboLeftRight.Text})
                                                         window.cboTaxForm.Text = "W-2C"
                                                         window.cboLeftRight.Text = "0.25 Column Right"
                                                         window.cmdAlign.PerformClick()
                                                         ' The shift of 870 against the 840 base means a
                                                         ' quarter column adds 30 twips here.
                                                         w2cLeft = window.txtTwipLeftRight.Text
                                                     End Sub)
        ' DisplayAlignment returns a semicolon-separated string that starts with the form, the
        ' vertical choice and the horizontal choice.
        Assert.StartsWith("1099-MISC;1.00 Line Up;0.25 Column Right;", New PrintTaxForms().DisplayAlignment("1099-MISC"))
        Assert.Equal({"1.00 Line Up", "0.25 Column Right"}, shown.Skip(2))
        Assert.NotEqual({"0", "0"}, shown.Take(2))
        ' W-2C shifts from the same column base as its default position (840 twips).
        Assert.Equal("870", w2cLeft)
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub PrinterSetupChoosesThePrinterAndPrintWarnsWhenNoneIsChosen()
        ' Clearing the saved printer name sets up the case where printing must warn.
        PrintTaxForms.SavePrinterName("")
        Dim shown As New List(Of String)
        ' Unlike WithWindow, this test drives the host's menus directly and opens no Tax Form
        ' Printing window.
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim host = LanraNix.TaxSoftware.View.My.MyProject.Forms.MdiHost
                                       host.Show()
                                       Pump(100)
                                       closed.Clear()
                                       host.mnuPrint.PerformClick()
                                       host.mnuTaxPrinter.PerformClick()
                                       Using dialog As New Printers()
                                           dialog.Show()
                                           ' OK is clicked before any printer is chosen, then
                                           ' clicked again after PDF is selected.
                                           dialog.cmdOK.PerformClick()
                                           dialog.lstPrinters.SelectedItem = "PDF"
                                           dialog.cmdOK.PerformClick()
                                           ' The dialog is hidden after a valid choice, so "False"
                                           ' is recorded.
                                           shown.Add(dialog.Visible.ToString())
                                       End Using
                                       host.mnuPrint.PerformClick()
                                       host.Dispose()
                                   End Sub)
        ' The test expects three dialogs titled "Printer Setup" across the steps above.
        Assert.Equal({"Printer Setup", "Printer Setup", "Printer Setup"}, dialogs)
        ' The choice made in the dialog is saved, so GetPrinterName returns "PDF".
        Assert.Equal("PDF", PrintTaxForms.GetPrinterName())
        Assert.Equal({"False"}, shown)
    End Sub

    <Fact>
    Public Sub PrintTaxCopyInstructionsPrintsTheFormsInstructionFile()
        Dim payer = NewPayerWithForms("1099-MISC", "Nash")
        PrintTaxForms.SavePrinterName("PDF")
        Dim since = Date.Now
        Dim shown As New List(Of String)
        Dim dialogs = WithWindow(payer, "1099-MISC", Sub(window)
                                                         window.optLaser.Checked = True
                                                         window.chkB.Checked = True
                                                         ' The instructions box is expected to be visible for
                                                         ' 1099-MISC on laser paper with copy B.
                                                         shown.Add(window.chkPrintInstructions.Visible.ToString())
                                                         window.chkPrintInstructions.Checked = True
                                                         ' No record is selected here, yet the print raises
                                                         ' no dialog.
                                                         window.cmdPrint.PerformClick()
                                                         ' After printing, the instructions box is unchecked
                                                         ' and the single record stays in the top list.
                                                         shown.Add(window.chkPrintInstructions.Checked.ToString() & " " & window.lstPayees.Items.Count)
                                                     End Sub)
        Assert.Equal({"True", "False 1"}, shown)
        Assert.Empty(dialogs)
        ' The marker here is the instruction file's name rather than the payer, because the
        ' instructions page does not carry the payer's name.
        Assert.Contains("(form file 1099misc.pdf)", PrintedText(since, "form file 1099misc.pdf"))
    End Sub

End Class
