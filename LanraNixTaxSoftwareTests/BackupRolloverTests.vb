Imports System.Data.Odbc
Imports System.IO
Imports LanraNix.TaxSoftware.ViewModel.Forms.Popups

''' <summary>
''' Backup and restore, the database update at start and the prior-year import.
''' </summary>
Public Class BackupRolloverTests

    <Fact>
    Public Sub ARestoredBackupUndoesALaterChange()
        Dim payer = PayersTests.NewPayer("Backed Up Payer")
        Dim vm As New BackupRestoreVm
        ' A GUID in the file name keeps repeated runs from overwriting each other's backup in the
        ' shared temp folder.
        Dim file = Path.Combine(Path.GetTempPath(), "TaxSoftware_" & Guid.NewGuid.ToString("N") & ".bak")
        Assert.StartsWith("The database was backed up", vm.BackupLocalDb(file))
        ' The backup is read as plain text and lower-cased, which shows it is a SQL dump that
        ' re-inserts BusinessEntity rows whatever case the dump writer uses.
        Assert.Contains("insert into `businessentity`", IO.File.ReadAllText(file).ToLowerInvariant)
        ' The rename goes straight to the table through the payer's Filer row, so only the restore
        ' can bring the old name back. The trailing SELECT 1 ends the batch with a result set for
        ' GetTable to read.
        _BaseVM.GetTable("UPDATE BusinessEntity b JOIN Filer f ON f.FilerEntityId = b.Id SET b.EntityName1 = 'Changed' WHERE f.Id = @F; SELECT 1", "@F", payer.Id)
        ' The text returned here is only checked for being non-empty; whether the restore worked
        ' is judged by the name read back on the next line.
        Assert.NotEqual("", vm.RestoreLocalDb(file))
        ' A new FilerVm reads the row from the database again, so the name it shows comes from the
        ' restored data and not from the payer object made before the backup.
        Assert.Equal("Backed Up Payer", New FilerVm(New MdiHostVM(), payer.Id).EntityName1)
        ' A path that does not exist gives an empty string rather than an exception, which is how
        ' a caller tells that nothing was restored.
        Assert.Equal("", vm.RestoreLocalDb(file & ".missing"))
    End Sub

    <Fact>
    Public Sub AnUpdateScriptIsRunAtStartWithProgressAndRemoved()
        Dim script = ConstantString.UpdateScriptFilePath & ConstantString.UpdateScriptFileName
        ' The folder may not exist on a clean machine, so it is created before the script is
        ' written into it.
        Directory.CreateDirectory(ConstantString.UpdateScriptFilePath)
        ' GO lines separate the two statements. The 7 inserted by the second statement is read
        ' back below, which shows that statements after the table creation also ran.
        IO.File.WriteAllText(script, "CREATE TABLE IF NOT EXISTS DbUpdateCheck (Id INT)" & vbLf & "GO" & vbLf & "INSERT INTO DbUpdateCheck VALUES (7)" & vbLf & "GO" & vbLf)
        Try
            ' ShowDialog blocks until DbUpdate closes, so the checks after Run see the script
            ' already applied.
            UiThread.Run(Sub(closed)
                             Using form As New DbUpdate()
                                 form.ShowDialog()
                             End Using
                         End Sub)
            ' The form deletes the script once it is applied; a script left in place would be
            ' found again at the next start.
            Assert.False(IO.File.Exists(script))
            Assert.Equal(7, CInt(_BaseVM.GetTable("SELECT Id FROM DbUpdateCheck").Rows(0)(0)))
        Finally
            ' The check table is dropped in Finally so the shared database is the same for later
            ' tests even when an assertion fails.
            _BaseVM.GetTable("DROP TABLE IF EXISTS DbUpdateCheck; SELECT 1")
        End Try
    End Sub

    ''' <summary>
    ''' No Access file can be written on this machine, so the prior-year tables are read through
    ''' the same ODBC code from a SQLite file (Debian's libsqliteodbc driver).
    ''' </summary>
    <Fact>
    Public Sub PriorYearPayersAndRecipientsAreImportedOnceThroughOdbc()
        ' The GUID makes the payer name unique, so Single below finds exactly this import even
        ' though earlier runs leave imported payers behind.
        Dim name = "Prior " & Guid.NewGuid.ToString("N")
        Dim tin = NewTin()
        ' 71 becomes the COMPFEDID of both the prior-year payer and its payee, and it is the key
        ' every rollover call below uses to pick that payer.
        Dim file = PriorYearFile(name, 71, tin)
        ' OdbcConnectionString is shared, so it is saved here and put back in Finally; this keeps
        ' other tests on their usual driver.
        Dim saved = RolloverDataVM.OdbcConnectionString
        ' The doubled braces are String.Format escapes that leave {SQLite3} as written, and {0}
        ' receives the file path, matching the string PriorYearFile opens.
        RolloverDataVM.OdbcConnectionString = "Driver={{SQLite3}};Database={0};"
        Try
            Dim vm As New RolloverDataVM
            Dim payers, recipients, efile As DataTable
            ' A non-empty return means the file was opened, and the table comes back through the
            ' ByRef argument; recipients and e-file rows are filled the same way.
            Assert.NotEqual("", vm.LinkPreviousPayers(file, payers))
            vm.LinkPreviousRecipients(file, recipients)
            vm.LinkPreviousEfile(file, efile)
            ' After ArrangeColumns the payer's id is read under CompanyId, as the text "71".
            vm.ArrangeColumns()
            Assert.Equal("71", payers.Rows(0)("CompanyId"))
            Dim ofPayer As DataTable = Nothing
            vm.ListOfRecipientsPerPayer("71", ofPayer)
            Assert.Equal(1, ofPayer.Rows.Count)
            ' Before the import the payer is not in the current year, which is the case the import
            ' is allowed for.
            Assert.False(vm.PayerExist("71"))
            vm.ResetBusinessEntityDescription()
            ' Order matters: descriptions are reset, then the payer is created before its
            ' recipients, then the e-file account, and state codes come last. That last step turns
            ' the file's 'ny' into the 'NY' checked below.
            vm.CreateBusinessEntitySinglePayer("71")
            vm.CreateBusinessEntityRecipientsOfOnePayer("71")
            vm.CreateEfileAccountforPreparer()
            vm.UpdateStateOrProvince()
            Assert.True(vm.PayerExist("71"))
            Dim payer = FilerVm.GetFilers(New MdiHostVM()).Single(Function(f) f.EntityName1 = name)
            ' The nine-digit TIN is stored with a hyphen after two digits; for example, 912345678
            ' becomes 91-2345678.
            Assert.Equal(tin.Substring(0, 2) & "-" & tin.Substring(2), payer.TaxId)
            Dim recipient = RecipientVM.GetRecipients(New MdiHostVM(), payer).Single()
            Assert.Equal("Over", recipient.PersonNameLast)
            Assert.Equal("NY", recipient.EntityAddress.StateOrProvince)
            ' The description joins the payee's SSN and first and last name with single spaces.
            Assert.Equal("313-13-1313 Rollo Over", recipient.Description)
            ' A missing file gives an empty string, and the payers argument is not checked
            ' afterwards.
            Assert.Equal("", vm.LinkPreviousPayers(file & ".none", payers))
        Finally
            RolloverDataVM.OdbcConnectionString = saved
        End Try
    End Sub

    <Fact>
    Public Sub TheImportWindowRollsOverAChosenPayerOnceAndRefusesItAfterwards()
        Dim name = "Window Prior " & Guid.NewGuid.ToString("N")
        ' The id 72 keeps this payer apart from the one imported with 71 in the ODBC test, because
        ' PayerExist and the import look payers up by that id.
        Dim file = PriorYearFile(name, 72, NewTin())
        Dim saved = RolloverDataVM.OdbcConnectionString
        RolloverDataVM.OdbcConnectionString = "Driver={{SQLite3}};Database={0};"
        ' Messages are gathered on the UI thread and asserted only after Finally, so the
        ' connection string is restored before any of these checks can fail.
        Dim messages As New List(Of String)
        Try
            ' Run returns the captions of the windows shown during the callback, and these are
            ' compared after it.
            Dim dialogs = UiThread.Run(Sub(closed)
                                           Using dialog As New RollOverData()
                                               dialog.txtPath.Text = file
                                               dialog.Show()
                                               ' lstCompany_Click is private, so it is found by
                                               ' reflection and invoked directly; setting
                                               ' SelectedValue alone does not run it.
                                               Dim click = GetType(RollOverData).GetMethod("lstCompany_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                               dialog.lstCompany.SelectedValue = "72"
                                               click.Invoke(dialog, {dialog, EventArgs.Empty})
                                               ' An enabled Import button means the chosen payer
                                               ' was accepted for import.
                                               messages.Add(dialog.cmdImport.Enabled.ToString)
                                               dialog.cmdImport.PerformClick()
                                               ' After the import, the label reports how many
                                               ' payers were brought in, which is one here.
                                               messages.Add(dialog.lblMessage.Text)
                                               ' Choosing the same payer again must now leave
                                               ' Import disabled, because the payer already exists.
                                               dialog.lstCompany.SelectedValue = "72"
                                               click.Invoke(dialog, {dialog, EventArgs.Empty})
                                               messages.Add(dialog.cmdImport.Enabled.ToString)
                                           End Using
                                       End Sub)
            Assert.Equal({"Roll Over Data", "Import Prior Year Data"}, dialogs)
        Finally
            RolloverDataVM.OdbcConnectionString = saved
        End Try
        Assert.Equal({"True", "Total Payers:  1", "False"}, messages)
        ' Single shows that the refused second attempt added no duplicate filer.
        Assert.Single(FilerVm.GetFilers(New MdiHostVM()), Function(f) f.EntityName1 = name)
    End Sub

    Private Shared Function NewTin() As String
        ' Ticks modulo 100000000, padded to eight digits after a leading 9, give a nine-digit TIN
        ' that changes between runs; for example, ticks ending in 12345678 give 912345678.
        Return "9" & (Date.Now.Ticks Mod 100000000).ToString("00000000")
    End Function

    ''' <summary>A prior-year file (SQLite through ODBC) with one payer and one recipient.</summary>
    Private Shared Function PriorYearFile(payer As String, id As Integer, tin As String) As String
        ' Each call makes a fresh SQLite file in temp, so the tests never share prior-year data.
        Dim file = Path.Combine(Path.GetTempPath(), "prior" & Guid.NewGuid.ToString("N") & ".sqlite")
        Using conn As New OdbcConnection("Driver={SQLite3};Database=" & file & ";")
            conn.Open()
            ' The payee's COMPFEDID equals the payer's id, which ties the single recipient to the
            ' payer. States are lower case, and the EFILE table has no rows.
            For Each statement As String In {"CREATE TABLE PAYER (COMPFEDID INTEGER, P_NAME TEXT, P_NAME2 TEXT, FEDERALID TEXT, P_ADDRLN1 TEXT, P_ADDRLN2 TEXT, P_CITY TEXT, P_STATE TEXT, P_ZIP TEXT, PHONE TEXT, EMAIL TEXT)",
                                             "INSERT INTO PAYER VALUES (" & id & ", '" & payer & "', '', '" & tin & "', '1 Old St', '', 'Albany', 'ny', '12207', '', '')",
                                             "CREATE TABLE PAYEE (PERSID INTEGER, COMPFEDID INTEGER, R_SSN TEXT, R_FNAME TEXT, R_MNAME TEXT, R_LNAME TEXT, R_SUFFIX TEXT, R_NAME2 TEXT, R_ADDRLN1 TEXT, R_ADDRLN2 TEXT, R_CITY TEXT, R_STATE TEXT, R_ZIP TEXT)",
                                             "INSERT INTO PAYEE VALUES (1, " & id & ", '313-13-1313', 'Rollo', '', 'Over', '', '', '2 Old St', '', 'Troy', 'ny', '12180')",
                                             "CREATE TABLE EFILE (USERID TEXT, EMAIL TEXT)"}
                ' Each statement runs as its own command, one ExecuteNonQuery each.
                Using cmd As New OdbcCommand(statement, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return file
    End Function

    <Fact>
    Public Sub ThePriorYearFileIsOfferedAtStartUntilTheImportIsClosed()
        Dim folder = Path.Combine(Path.GetTempPath(), "prior" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        ' An empty file is enough, because only a file with this name in the folder is looked for.
        IO.File.WriteAllText(Path.Combine(folder, RolloverDataVM.PriorYearFile), "")
        ' The first Setting row's folder and status are kept so Finally can put them back.
        Dim saved = _BaseVM.GetTable("SELECT PriorVersion_DirectoryName, Status FROM Setting LIMIT 1").Rows(0)
        Try
            ' Clearing Status marks the import as not yet dealt with, so the file is offered.
            _BaseVM.GetTable("UPDATE Setting SET PriorVersion_DirectoryName = @D, Status = NULL; SELECT 1", "@D", folder)
            Dim vm As New RolloverDataVM
            Assert.Equal(Path.Combine(folder, RolloverDataVM.PriorYearFile), vm.DisplayPriorYearLocation())
            Assert.Equal(Path.Combine(folder, RolloverDataVM.PriorYearFile), vm.CheckLastYearDataImport())
            ' Recording the exit changes the status, and from then on the check returns NoAction
            ' instead of the path.
            vm.UpdatePriorYearImportWhenExit(Path.Combine(folder, RolloverDataVM.PriorYearFile))
            Assert.Equal("NoAction", vm.CheckLastYearDataImport())
        Finally
            _BaseVM.GetTable("UPDATE Setting SET PriorVersion_DirectoryName = @D, Status = @S; SELECT 1", "@D", saved(0), "@S", saved(1))
        End Try
    End Sub
End Class
