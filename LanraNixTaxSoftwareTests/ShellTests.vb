Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports LanraNix.TaxSoftware.UpdateCheck

''' <summary>
''' Updates, registration, the XL upgrade, editions, help and the FTE calculator, through
''' the main window and its dialogs against the vendor-server stand-in.
''' </summary>
Public Class ShellTests

    ''' <summary>
    ''' Folder of the running test binaries; help files, the Updates folder and the server path are
    ''' resolved from it.
    ''' </summary>
    Private Shared ReadOnly ExeDir As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Sub Exec(sql As String, ParamArray nameValues() As Object)
        ' Reads nameValues as name, value pairs: ("@Site", x) gives the one parameter @Site; with
        ' an odd count the last item is dropped by the integer division.
        Dim params = Enumerable.Range(0, nameValues.Length \ 2).Select(Function(i) New SqlParameter(CStr(nameValues(2 * i)), nameValues(2 * i + 1))).ToArray()
        DBUtils.ExecuteNonQuery(_BaseVM.ConnectionString, CommandType.Text, sql, params)
    End Sub

    Private Shared Function PartnerSite() As String
        ' Takes the first row's first column; tests save it before pointing the site elsewhere and
        ' write it back afterwards.
        Return _BaseVM.GetTable("SELECT PartnerSite FROM Preparer").Rows(0)(0).ToString()
    End Function

    ''' <summary>Shows the main window, lets it run for the given time, runs check and closes it; returns the dialogs shown.</summary>
    Private Shared Function StartHost(Optional seconds As Integer = 2, Optional check As Action(Of MdiHost, List(Of String)) = Nothing) As List(Of String)
        ' The host is made and disposed on the shared UI thread; closed gathers every modal dialog
        ' closed from start-up through check.
        Return UiThread.Run(Sub(closed)
                                Dim host As New MdiHost()
                                host.Show()
                                Dim until = Date.Now.AddSeconds(seconds)
                                ' Pumps messages for the whole period so start-up work and its
                                ' dialogs can run; the 20 ms sleep keeps the loop from spinning.
                                While Date.Now < until
                                    Application.DoEvents()
                                    Threading.Thread.Sleep(20)
                                End While
                                If check IsNot Nothing Then check(host, closed)
                                host.Dispose()
                            End Sub)
    End Function

    ''' <summary>The dialogs closed while action ran.</summary>
    Private Shared Function DialogsOf(closed As List(Of String), action As Action) As List(Of String)
        ' Counting first lets only the dialogs the action caused be returned, although closed
        ' already holds earlier ones.
        Dim before = closed.Count
        action()
        Return closed.Skip(before).ToList()
    End Function

    Private Shared Function Updater(content As Byte()) As String
        ' The name carries the MD5 of the content as upper-case hex without dashes, so a file
        ' named this way belongs to exactly these bytes.
        Using md5 = System.Security.Cryptography.MD5.Create()
            Return "LaserLink_9-0-0_" & BitConverter.ToString(md5.ComputeHash(content)).Replace("-", "") & ".msi"
        End Using
    End Function

    ''' <summary>
    ''' A second vendor-server stand-in (port 8463, 8443's certificate) with an updates folder of
    ''' its own; Preparer.PartnerSite points at it while the action runs.
    ''' </summary>
    Private Shared Sub WithUpdateServer(updateName As String, content As Byte(), action As Action)
        Dim certs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ".mono", "httplistener")
        For Each ext In {".cer", ".pvk"}
            ' Copied only when missing, so later runs reuse the files.
            If Not File.Exists(Path.Combine(certs, "8463" & ext)) Then File.Copy(Path.Combine(certs, "8443" & ext), Path.Combine(certs, "8463" & ext))
        Next
        Dim data = Path.Combine(Path.GetTempPath(), "shelltests-vendor")
        ' Deleted and remade on each call, so the served updates folder holds only the one file
        ' given.
        If Directory.Exists(data) Then Directory.Delete(data, True)
        Directory.CreateDirectory(Path.Combine(data, "updates"))
        File.WriteAllBytes(Path.Combine(data, "updates", updateName), content)
        ' Found four folders up from the test binaries; it runs under mono with its URL and data
        ' folder as arguments.
        Dim server = Path.GetFullPath(Path.Combine(ExeDir, "..", "..", "..", "stubs", "VendorServer", "bin", "Debug", "VendorServer.exe"))
        Dim site = PartnerSite()
        Using p = System.Diagnostics.Process.Start(New ProcessStartInfo("mono", """" & server & """ https://localhost:8463/ """ & data & """") With {.UseShellExecute = False})
            Try
                ' Gives the server time to start listening before the program is pointed at it.
                Threading.Thread.Sleep(1500)
                Exec("UPDATE Preparer SET PartnerSite = 'localhost:8463'")
                action()
            Finally
                ' Runs even when the action fails: the saved site is written back and the server
                ' stopped, so later tests see the usual site.
                Exec("UPDATE Preparer SET PartnerSite = @Site", "@Site", site)
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartUpOffersTheServersUpdateDownloadsItAndPromptsToInstall()
        ' 200,000 generated bytes; their hash names the file, so the download can be compared byte
        ' for byte.
        Dim content = Enumerable.Range(0, 200000).Select(Function(i) CByte(i Mod 251)).ToArray()
        Dim name = Updater(content)
        Dim updates = Path.Combine(ExeDir, "Updates")
        ' Removed first so the file can only come from the server, not from an earlier run.
        If Directory.Exists(updates) Then Directory.Delete(updates, True)
        Dim dialogs As List(Of String) = Nothing
        ' Eight seconds gives start-up time to check, download and prompt.
        WithUpdateServer(name, content, Sub() dialogs = StartHost(8))
        Assert.Contains("New version found", dialogs)
        Assert.Equal(content, File.ReadAllBytes(Path.Combine(updates, name)))
        Directory.Delete(updates, True)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesOffersADownloadedUpdateAndOtherwiseSaysLatest()
        Dim updates = Path.Combine(ExeDir, "Updates")
        If Directory.Exists(updates) Then Directory.Delete(updates, True)
        Dim content = {CByte(1), CByte(2), CByte(3)}
        Dim latest As List(Of String) = Nothing
        Dim offered = UiThread.Run(Sub(closed)
                                       Dim host As New MdiHost()
                                       host.Show()
                                       Application.DoEvents()
                                       Dim before = closed.Count
                                       host.mnuUpdate.PerformClick()
                                       ' With no Updates folder the first click must give one
                                       ' dialog that is not the offer.
                                       latest = closed.Skip(before).ToList()
                                       Directory.CreateDirectory(updates)
                                       ' A local file named by its content's hash is all the
                                       ' second click needs to make the offer.
                                       File.WriteAllBytes(Path.Combine(updates, Updater(content)), content)
                                       before = closed.Count
                                       host.mnuUpdate.PerformClick()
                                       ' Removes everything before the second click, so the
                                       ' returned list holds only what that click showed.
                                       closed.RemoveRange(0, before)
                                       host.Dispose()
                                   End Sub)
        Directory.Delete(updates, True)
        Assert.Single(latest)
        Assert.NotEqual("New version found", latest(0))
        Assert.Equal({"New version found"}, offered)
    End Sub

    <Fact>
    Public Sub UnreachableServerShowsNoConnectionAndRefusesPrinting()
        Dim site = PartnerSite()
        ' Nothing listens on port 1 here, so each connection attempt fails.
        Exec("UPDATE Preparer SET PartnerSite = 'localhost:1'")
        Dim printDialogs As List(Of String) = Nothing
        Try
            ' The print menu is tried after start-up; without a connection it must show only a
            ' Reminder.
            Dim dialogs = StartHost(1, Sub(host, closed) printDialogs = DialogsOf(closed, Sub() host.mnuTaxPrint.PerformClick()))
            Assert.Contains("No Internet Connection", dialogs)
            Assert.Equal({"Reminder"}, printDialogs)
            Assert.False(New MdiHostVM().HaveInternetConnection)
        Finally
            Exec("UPDATE Preparer SET PartnerSite = @Site", "@Site", site)
        End Try
        ' After the restore the check passes again, so the failure came from the changed site.
        Assert.True(New MdiHostVM().HaveInternetConnection)
    End Sub

    <Fact>
    Public Sub UnregisteredStartAsksForRegistrationWhichTheServerRefuses()
        Assert.Contains("Register Your Software", StartHost(1))
        Dim stillOpen As Boolean
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim form As New frmRegistration()
                                       form.Show()
                                       form.txtProductKey.Text = "ABCD-1234-EFGH-5678"
                                       form.cmdRegister.PerformClick()
                                       ' The form stays open after the refused key.
                                       stillOpen = Not form.IsDisposed
                                       form.Dispose()
                                   End Sub)
        Assert.Equal({"Register Your Software"}, dialogs)
        Assert.True(stillOpen)
        ' CheckRegistration returns text; "False" means not registered.
        Assert.Equal("False", New MdiHostVM().CheckRegistration())
        Dim vm As New RegistrationVM()
        Assert.False(vm.Register("ABCD-1234-EFGH-5678"))
        Assert.StartsWith("Registration refused", vm.Message)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAnEmptyKeyWithoutAsking()
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim form As New frmRegistration()
                                       form.Show()
                                       ' No key is typed; the only dialog is the one captioned
                                       ' like the form, and nothing else is shown.
                                       form.cmdRegister.PerformClick()
                                       form.Dispose()
                                   End Sub)
        Assert.Equal({"Register Your Software"}, dialogs)
    End Sub

    <Fact>
    Public Sub UpgradeToXLIsAnsweredUnpaidAndTheMenuStays()
        Dim upgradeStays As Boolean
        Dim dialogs As List(Of String) = Nothing
        StartHost(1, Sub(host, closed)
                         dialogs = DialogsOf(closed, Sub()
                                                         Dim form As New UpgradeVersion(New MdiHostVM(), host)
                                                         form.Show()
                                                         form.cmdUpgrade.PerformClick()
                                                         form.Dispose()
                                                     End Sub)
                         ' Read inside check, before the host is disposed.
                         upgradeStays = host.mnuUpgradeToXL.Available
                     End Sub)
        Assert.Equal({"Upgrade to XL Version"}, dialogs)
        Assert.True(upgradeStays)
        Assert.False(New MdiHostVM().CheckXLversion())
        Assert.False(New RegistrationVM().UpgradeToXL())
    End Sub

    <Theory>
    <InlineData(32, "LaserLink", True, True, False, True)>
    <InlineData(33, "TFP", False, True, False, False)>
    <InlineData(34, "2017 ACA Software by LanraNix", False, False, True, False)>
    Public Sub EachEditionShowsItsMenus(softwareId As Integer, title As String, has1099A As Boolean, hasW2 As Boolean, hasFte As Boolean, hasUpgrade As Boolean)
        Dim menus As Boolean() = Nothing
        ' Edition and title go into Setting before the host starts, so start-up shows that
        ' edition's menus.
        Exec("UPDATE Setting SET SoftwareId = @Id, SoftwareTitle = @Title", "@Id", softwareId, "@Title", title)
        Try
            ' Each entry is a menu's Available flag; the last compares the 1095-C popup with
            ' "edition is not 33", so True means it shows for every other edition and hides for
            ' 33.
            StartHost(1, Sub(host, closed) menus = {host.mnu1099A.Available, host.mnuW2.Available, host.FTECalculator.Available, host.mnuUpgradeToXL.Available,
                                            host.popup1095C.Available = (softwareId <> 33)})
        Finally
            ' Puts edition 32 back and reloads the settings so later tests run with it.
            Exec("UPDATE Setting SET SoftwareId = 32, SoftwareTitle = 'LaserLink'")
            _BaseVM.LoadSettings()
        End Try
        Assert.Equal({has1099A, hasW2, hasFte, hasUpgrade, True}, menus)
    End Sub

    <Fact>
    Public Sub HelpItemsOpenTheirFilesAndWindows()
        Dim vm As New MdiHostVM()
        ' These three are relative to the executable folder; the next three are checked as the
        ' paths they hold.
        For Each file In {vm.Helpfile, vm.HelpFileACA, vm.QuickHelp}
            Assert.True(IO.File.Exists(Path.Combine(ExeDir, file)), file)
        Next
        For Each file In {vm.VideoFile, vm.VideoFileACA, vm.ExtensionRequest}
            Assert.True(IO.File.Exists(file), file)
        Next
        Dim opened As New List(Of String)
        Dim instructions As New List(Of String)
        Try
            StartHost(1, Sub(host, closed)
                             ' The tutorial item opens the instructions window, which is closed
                             ' here after its caption is read.
                             host.mnuTutorial.PerformClick()
                             For Each f In Application.OpenForms.OfType(Of TutorialOnScreen)().Where(Function(t) t.Visible).ToList()
                                 opened.Add(f.Text)
                                 f.Close()
                             Next
                             Dim form As New Instructions()
                             form.Show()
                             instructions.AddRange(form.lstInstructions.Items.Cast(Of String)())
                             form.Dispose()
                             Dim about As New AboutSoftware()
                             about.Show()
                             opened.Add(about.lblTitle.Text)
                             about.Dispose()
                         End Sub)
            Assert.Equal({"On-Screen Instructions", "LaserLink"}, opened)
            Assert.True(New TutorialOnScreenVM().CheckTutorial())
            Assert.Contains("f8809.pdf", instructions)
        Finally
            ' The run leaves CheckTutorial true, so hasTutorials is set back to False for other
            ' tests.
            Exec("UPDATE Preparer SET hasTutorials = 'False'")
        End Try
    End Sub

    ''' <summary>
    ''' Adds one grid row per hours value, presses Calculate and returns the result label with the
    ''' dialogs closed meanwhile.
    ''' </summary>
    Private Shared Function Fte(ParamArray hours() As String) As (Result As String, Dialogs As List(Of String))
        Dim result = ""
        Dim dialogs = UiThread.Run(Sub(closed)
                                       Dim form As New FteCalculator()
                                       form.Show()
                                       For Each h In hours
                                           ' The first cell gets a fixed name and the second the
                                           ' hours text as given, unparsed.
                                           form.dgvHours.Rows.Add("Employee", h)
                                       Next
                                       form.cmdCalculate.PerformClick()
                                       result = form.lblResult.Text
                                       form.Dispose()
                                   End Sub)
        Return (result, dialogs)
    End Function

    <Fact>
    Public Sub FteCalculatorCountsFullTimeAndEquivalentsFromHours()
        Dim answer = Fte("160", "130", "60", "125")
        Assert.Empty(answer.Dialogs)
        ' Two full-time plus 1.50 equivalents makes the total 3.50; no dialog means the input was
        ' accepted.
        Assert.Equal("Full-time employees: 2" & vbCrLf & "Full-time equivalent employees: 1.50" & vbCrLf & "Total: 3.50", answer.Result)
    End Sub

    <Fact>
    Public Sub FteCalculatorRefusesEmptyOrNonNumericHours()
        ' No rows, an empty cell, a word and a negative number must each bring one FTE Calculator
        ' message and no total.
        For Each hours In {New String() {}, New String() {"40", ""}, New String() {"forty"}, New String() {"-5"}}
            Dim answer = Fte(hours)
            Assert.Equal({"FTE Calculator"}, answer.Dialogs)
            Assert.DoesNotContain("Total", answer.Result)
        Next
    End Sub

End Class
