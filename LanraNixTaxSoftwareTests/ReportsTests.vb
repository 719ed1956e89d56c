''' <summary>
''' The Reports dialog: the master database, payer/recipient, summary and totals reports,
''' opened as the main window's Reports menu opens them and shown in the report viewer.
''' </summary>
Public Class ReportsTests

    ''' <summary>
    ''' Opens the Reports dialog on the report as the menu does, chooses the form and payer and clicks
    ''' View; returns the caption and text of the viewer (and, with toggle, its text after the
    ''' payee-list button) or the caption of a message shown instead. The viewer is modal, and
    ''' UiThread would close it unread, so this runs on a thread of its own whose timer reads and
    ''' closes what opens. Mono posts every await continuation to the thread that first made a
    ''' WindowsFormsSynchronizationContext, so UiThread makes one first.
    ''' </summary>
    Private Shared Function View(report As String, form As String, payer As FilerVm, Optional toggle As Boolean = False) As List(Of String)
        ' The action only creates the context on the shared UI thread; the captions this Run
        ' returns are dropped.
        UiThread.Run(Sub(closed)
                         Dim context As New WindowsFormsSynchronizationContext()
                     End Sub)
        ' Filled by the timer in the order it finds things: each modal form's caption, then for a
        ' viewer its text, and with toggle its text again after the button; the tests index into
        ' it by that order.
        Dim shown As New List(Of String)
        Dim failure As Exception = Nothing
        ' A new STA thread for each call, so the viewer's modal loop and the timer that ends it
        ' run apart from UiThread's worker and its own closing timer.
        Dim ui As New Threading.Thread(Sub()
                                           Try
                                               Dim vm As New MdiHostVM()
                                               vm.GetData()
                                               ' The 50 ms timer ticks inside the modal loop that
                                               ' the View click enters, so it can read the viewer
                                               ' before closing it; leaving the Using block
                                               ' disposes the timer and the window.
                                               Using window As New Reports(vm), timer As New Timer With {.Interval = 50}
                                                   AddHandler timer.Tick, Sub()
                                                                              ' ToList copies the open forms first because Close
                                                                              ' removes forms from the list during the loop; the
                                                                              ' Reports window is shown modeless, so only the
                                                                              ' viewer or a message is taken.
                                                                              For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                                                                  shown.Add(f.Text)
                                                                                  Dim viewer = TryCast(f, CrystalViewer)
                                                                                  If viewer IsNot Nothing Then
                                                                                      ' Single throws unless the viewer holds exactly one
                                                                                      ' TextBox; its text is what Records splits.
                                                                                      shown.Add(viewer.CRviewer.Controls.OfType(Of TextBox)().Single().Text)
                                                                                      ' The payee-list button changes the viewer's
                                                                                      ' content, so the second read records the text after
                                                                                      ' it.
                                                                                      If toggle Then viewer.btReport.PerformClick()
                                                                                      If toggle Then shown.Add(viewer.CRviewer.Controls.OfType(Of TextBox)().Single().Text)
                                                                                  End If
                                                                                  f.Close()
                                                                              Next
                                                                          End Sub
                                                   window.cboReports.Text = report
                                                   ' Calls the selection handler directly, so the
                                                   ' dialog is set up for the chosen report before it
                                                   ' is shown.
                                                   window.cboReports_SelectedValueChanged(Nothing, EventArgs.Empty)
                                                   window.Show()
                                                   window.cboForm.Text = form
                                                   ' The list holds other objects than the given payer,
                                                   ' so the entry is matched by Id; Single throws if
                                                   ' none or several match. With no payer the dialog
                                                   ' keeps its own selection.
                                                   If payer IsNot Nothing Then window.cboPayer.SelectedItem = window.cboPayer.Items.OfType(Of FilerVm)().Single(Function(f) f.Id = payer.Id)
                                                   ' Started just before the click because the click
                                                   ' does not return until the modal viewer or message
                                                   ' is closed.
                                                   timer.Start()
                                                   window.cmdView.PerformClick()
                                               End Using
                                           Catch ex As Exception
                                               ' Kept and rethrown after Join, since an exception
                                               ' on this thread would not reach the test otherwise.
                                               failure = ex
                                           End Try
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return shown
    End Function

    ''' <summary>The records of a viewer's text (after the report's name), each its "column: value" lines.</summary>
    Private Shared Function Records(text As String) As String()
        ' Carriage returns go first so CRLF text splits the same way. Example: "payerlist\n\nA:
        ' 1\nB: 2\n\nA: 3" splits into "payerlist", "A: 1\nB: 2" and "A: 3"; Skip(1) drops the
        ' report name and leaves two records.
        Return text.Replace(vbCr, "").Split({vbLf & vbLf}, StringSplitOptions.None).Skip(1).ToArray()
    End Function

    <Fact>
    Public Sub MasterDatabaseReportListsPayersAndTogglesToTheirRecipientsWithTaxIdsDecrypted()
        Dim payer = PrintTests.NewPayerWithForms("1099-MISC", "Oakes", "Pike")
        ' No payer, no form and toggle on, so shown holds the caption, the payer list, then the
        ' payee list.
        Dim shown = View("Master Database Report", "", Nothing, True)
        Assert.Equal("View Master Reports", shown(0))
        Assert.StartsWith("payerlist", shown(1))
        Dim record = Records(shown(1)).Single(Function(r) r.Contains("P_NAME: " & payer.EntityName1))
        ' The tax ID is checked in its readable dashed form, in the payer list here and in the
        ' payee list below.
        Assert.Contains("FEDERALID: 12-3456789", record)
        Assert.Contains("Recipients: 2", record)
        ' Recipient names must not appear in the payer list; they come only after the toggle.
        Assert.DoesNotContain("Ann Oakes", shown(1))
        Assert.StartsWith("payeelist", shown(2))
        Assert.Contains("R_NAME: Ann Oakes", shown(2))
        Assert.Contains("R_SSN: 212-45-6789", shown(2))
    End Sub

    <Fact>
    Public Sub PayerRecipientReportListsOnlyThePayersRecipients()
        Dim payer = PrintTests.NewPayerWithForms("1099-MISC", "Quinn", "Reed")
        ' A second payer with a recipient of its own that the report must leave out, hence exactly
        ' two records.
        PrintTests.NewPayerWithForms("1099-MISC", "Stone")
        Dim shown = View("Payer/Recipient Report", "", payer)
        Assert.Equal("View Payer/Recipient Reports", shown(0))
        Assert.StartsWith("payerinfo", shown(1))
        Assert.Equal(2, Records(shown(1)).Length)
        Assert.Contains("R_NAME: Ann Quinn", shown(1))
        Assert.Contains("R_NAME: Ann Reed", shown(1))
        Assert.Contains("R_SSN: 212-45-6789", shown(1))
    End Sub

    <Fact>
    Public Sub SummaryReportShowsEachFormOfThePayer()
        Dim payer = PrintTests.NewPayerWithForms("1099-MISC", "Todd", "Vale")
        Dim shown = View("Summary Report", "1099-MISC", payer)
        Assert.Equal("View Summary Reports", shown(0))
        Assert.StartsWith("info99misc", shown(1))
        ' One record per form, in the order the forms were made.
        Dim forms = Records(shown(1))
        Assert.Equal(2, forms.Length)
        Assert.Contains("R_NAME: Ann Todd", forms(0))
        Assert.Contains("R_NAME: Ann Vale", forms(1))
        ' Each form carries 1234.50 rent; the totals test below expects twice that.
        Assert.All(forms, Sub(f) Assert.Contains("AmtRent: 1234.50", f))
    End Sub

    <Fact>
    Public Sub TotalsReportSumsThePayersForms()
        Dim payer = PrintTests.NewPayerWithForms("1099-MISC", "Ward", "York")
        Dim shown = View("Totals Report", "1099-MISC", payer)
        Assert.Equal("View totals Reports", shown(0))
        Assert.StartsWith("info99misctotals", shown(1))
        ' The totals report gives a single record for the payer: the number of forms and each
        ' amount summed, here 1234.50 from each of two forms giving 2469.00.
        Dim total = Records(shown(1)).Single()
        Assert.Contains("P_NAME: " & payer.EntityName1, total)
        Assert.Contains("CountOfCOMPFEDID: 2", total)
        Assert.Contains("AmtRent: 2469.00", total)
    End Sub

    <Fact>
    Public Sub The1096AndTheTotalsReportOf1099IntCarryTheSumsOfItsAmounts()
        ' Substring(8) keeps the fast-changing low digits of the tick count, so each run makes a
        ' payer with a name of its own.
        Dim payer = PayersTests.NewPayer("1099-INT Totals " & Date.Now.Ticks.ToString().Substring(8))
        ' Three forms; an empty string adds nothing to the sums, and "1,000.10" checks that a
        ' thousands separator is accepted.
        For Each amounts In {({"1,000.10", "20", "300.25", "50", "7"}), ({"2000", "", "100", "25.50", ""}), ({"500.40", "10", "0.25", "4.50", ""})}
            Dim form As New IrsForm1099intVM(Nothing) With {.RecipientId = PayersTests.NewRecipient(payer, "Int").Id, .InterestIncome = amounts(0), .EarlyWithdrawal = amounts(1),
                .USSavingsAndTreas = amounts(2), .FederalIncome = amounts(3), .StateTaxWithheld1 = amounts(4), .State1 = "NY"}
            ' UpdateTaxData returns its messages; an empty list means the form was saved.
            Assert.Empty(form.UpdateTaxData())
        Next
        Dim transmittal As New PrintTax1096(New MdiHostVM())
        transmittal.RetrieveTaxData("IrsFormData1099Int", payer.Id, False, 2)
        Dim box = PrintTax1096.DtTax.Rows(0)
        ' Expected 1096 boxes: 3 forms, federal withholding 50 + 25.50 + 4.50 = 80, and reported
        ' amount 3931 = interest 3500.50 + early withdrawal 30 + savings and treasury 400.50.
        Assert.Equal(New Decimal() {3, 80D, 3931D}, {CDec(box("TotalFormCount")), CDec(box("FederalTaxWithheld")), CDec(box("TotalReportedAmount"))})
        ' Loaded without a window; StrWhere carries the payer Id and the rows land in the shared
        ' Dt table.
        Dim report As New CrystalViewerVM With {.StrReport = "Totals Report", .StrTaxForm = "1099-INT", .StrWhere = payer.Id.ToString()}
        report.LoadReport()
        Dim total = CrystalViewerVM.Dt.Rows.Cast(Of DataRow)().Single()
        ' Column sums: interest 1000.10 + 2000 + 500.40 = 3500.50, early withdrawal 20 + 0 + 10 =
        ' 30, savings 300.25 + 100 + 0.25 = 400.50, federal 80, and state 7 from the only form
        ' that has one.
        Assert.Equal(New Decimal() {3, 3500.5D, 30D, 400.5D, 80D, 7D},
                     {"CountOfCOMPFEDID", "InterestIncome", "EarlyWithdrawal", "USSavingsAndTreas", "FederalIncome", "StateTaxWithheld1"}.Select(Function(c) CDec(total(c))).ToArray())
    End Sub

    <Fact>
    Public Sub ReportWithoutDataShowsAnEmptyReportAndOneWithoutFormIsRefused()
        Dim payer = PrintTests.NewPayerWithForms("1099-MISC", "Zane")
        ' A form the payer has none of still opens the viewer, but its text is the report name
        ' alone; a totals report with no form chosen shows only a message captioned Reports.
        Assert.Equal({"View Summary Reports", "info99q"}, View("Summary Report", "1099-Q", payer))
        Assert.Equal({"Reports"}, View("Totals Report", "", payer))
    End Sub

    <Fact>
    Public Sub ReportsMenuItemsOpenTheReportsDialog()
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim host = LanraNix.TaxSoftware.View.My.MyProject.Forms.MdiHost
                                       host.Show()
                                       Application.DoEvents()
                                       ' Drops the dialogs from start-up, so only the four menu
                                       ' clicks are counted.
                                       closed.Clear()
                                       ' UiThread's timer records only modal forms, so one Reports
                                       ' caption per item shows that each click opened the dialog
                                       ' modally.
                                       For Each item In {host.mnuMaster, host.mnuPayerRecipients, host.mnuSummary, host.mnuTotals}
                                           item.PerformClick()
                                       Next
                                       host.Dispose()
                                   End Sub)
        Assert.Equal({"Reports", "Reports", "Reports", "Reports"}, dialogs)
    End Sub

End Class
