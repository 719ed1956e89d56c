' Handles the host form's menu commands for tutorials, imports, reports, printing, backup, help
' and registration, and runs the application's update cycle. Most menu handlers first close every
' MDI child through CloseForms and then open their dialog only if no child whose name contains
' "datalist" is still open. Update work starts in StartUpdating, which removes older updater
' installs, starts the polling Timer, and then either runs an updater already on disk or calls
' CheckNewVersion. CheckNewVersion creates a Downloading form whose FormClosed event leads to
' DownLoadingForm_Closed, which offers to run the downloaded updater, while Timer_Tick repeats the
' check and compares MD5 values taken from file names to spot a newer package. GetProductName and
' GetProductId map CurrMdiHostVm.SoftwareVersion to the name shown in prompts and the id passed to
' the download.
Imports System.IO
Imports LanraNix.TaxSoftware.ViewModel

Partial Class MdiHost
    Inherits System.Windows.Forms.Form

#Region "Event handlers"

#Region "Menu items"

    Private Sub mnuTutorial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTutorial.Click
        CloseForms()
        ' The check runs after CloseForms because a child can cancel its own closing; a "datalist"
        ' child that stays open blocks the command.
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            ' Application.OpenForms is searched rather than MdiChildren because the tutorial is
            ' shown without an MDI parent, so an open one is reused instead of a second being
            ' created.
            Dim frm As Form = (From f As Form In Application.OpenForms
                    Where TypeOf f Is TutorialOnScreen
                    Select f).FirstOrDefault
            If Not frm Is Nothing Then
                frm.Show()
                Exit Sub
            Else
                Dim TOL As New TutorialOnScreen()
                TOL.Show()
                Dim HasTut As String = "TRUE"
                Dim DBupdate As String
                ' The statement has no WHERE clause, so every Preparer row gets hasTutorials set
                ' to 'TRUE'.
                DBupdate = "UPDATE Preparer SET hasTutorials = " & "'" & HasTut & "'"
                CurrMdiHostVm.UpdateDetails(DBupdate)
            End If
        End If
    End Sub

    Private Sub mnuImportCurrentYear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuImportCurrentYear.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            CurrMdiHostVm.GetFilers()
            CurrMdiHostVm.GetData()
            ' The second GetFilers call happens only when Filers.Count is 0 after GetData, so
            ' ExcelImport is not built against an empty filer list without one more load attempt.
            If CurrMdiHostVm.Filers.Count = 0 Then CurrMdiHostVm.GetFilers()
            Dim frm As New ExcelImport(CurrMdiHostVm, Nothing)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuPayeeErr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPayeeErr.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Dim frm As New PayeesErr(CurrMdiHostVm)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuImportLastYear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuImportLastYear.Click
        CloseForms()
        ' No "datalist" guard here, so the roll-over dialog opens after CloseForms even if a child
        ' refused to close.
        Dim frm As New RollOverData
        If CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
            frm.optAllCompanies.Text = "All Companies"
            frm.optSingleCompany.Text = "Single Company"
        End If
        frm.ShowDialog()
    End Sub

    Private Sub mnuPayerInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPayerInfo.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Try
                ' Data is refreshed before Reports is built; any exception from the load or the
                ' dialog is shown in a message box instead of reaching the menu.
                CurrMdiHostVm.GetData()

                Dim frm As New Reports(CurrMdiHostVm)
                frm.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is released
                ' here.
                frm.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub mnuTaxPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTaxPrint.Click
        ' A downloaded updater must be installed before printing; choosing Cancel returns without
        ' opening TaxPrint.
        If CheckUpdater() = UpdaterStatus.Downloaded Then
            If MsgBox(GetProductName() & " has new update ready to install. Click " & ChrW(34) & "OK" & ChrW(34) & " to close the application and install the update. " & vbCrLf & "Note: The application needs to be updated to print/view the forms.", MsgBoxStyle.OkCancel, "New version found") = MsgBoxResult.Ok Then
                RunUpdater(GetUpdater())
            End If
        Else
            ' Without a connection the handler only shows the reminder and stops, so forms are not
            ' printed from a version that could not be checked.
            If Not CurrMdiHostVm.HaveInternetConnection Then
                MsgBox("Unable to check for updates." & vbCrLf & "Printing without the most current updates could cause forms to be rejected by the IRS.", MsgBoxStyle.Information, "Reminder")
                Exit Sub
            Else
                CloseForms()
                If (From child As Form In Me.MdiChildren
                    Where child.Name.ToLower.Contains("datalist")
                    Select 1).Count <= 0 Then
                    ' After CloseForms an existing TaxPrint child remains only if it cancelled its
                    ' closing; it is then brought forward instead of being duplicated.
                    Dim frm As Form = (From f As Form In Me.MdiChildren
                        Where TypeOf f Is TaxPrint
                        Select f).FirstOrDefault
                    If Not frm Is Nothing Then
                        frm.Show()
                    Else
                        Dim taxForm As New TaxPrint(CurrMdiHostVm, Nothing, Nothing)
                        taxForm.MdiParent = Me
                        taxForm.Show()
                        ' The quick-help picture is hidden only when a new TaxPrint is created.
                        picQuickHelp.Visible = False
                    End If

                    Dim objtutorialonscreen As TutorialOnScreenVM = New TutorialOnScreenVM()
                    Dim RtnBool As Boolean
                    ' When CheckTutorial returns True, a tutorial window opens beside the print
                    ' window with both tab controls set to index 4.
                    RtnBool = objtutorialonscreen.CheckTutorial()
                    If RtnBool = True Then
                        Dim tutorial As New TutorialOnScreen()
                        tutorial.Show()
                        tutorial.tabTutorial.SelectedIndex = 4
                        tutorial.TabACAguide.SelectedIndex = 4
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub mnuTaxPrinter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTaxPrinter.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Dim frm As New Printers()
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuUserGuide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUserGuide.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Dim helpFile As String
            If CurrMdiHostVm.SoftwareVersion = LanraNix.TaxSoftware.Enums.ApplicationPermissionEnum.ACA Then
                helpFile = CurrMdiHostVm.HelpFileACA
            Else
                helpFile = CurrMdiHostVm.Helpfile
            End If

            ' The help file path is the application folder plus the file name picked by edition,
            ' opened at its table of contents.
            Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & helpFile, HelpNavigator.TableOfContents, Nothing)
            Cursor = Cursors.Default

        End If
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRegister.Click
        CloseForms()
        Dim frm As New frmRegistration()
        frm.ShowDialog()
    End Sub

    Private Sub mnuBakRes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBakRes.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Dim frm As New BackupRestore()
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuBenefit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBenefit.Click
        CloseForms()
        ' Only one RollOverMsg may exist across all open forms, so a repeated click while it is
        ' open does nothing.
        If Application.OpenForms.OfType(Of RollOverMsg)().Count = 0 Then
            Dim frm As New RollOverMsg()
            frm.Text = "Benefits of E-file"
            ' The ACA edition shows the panel message with the OK button moved to 380,190 in a
            ' 480x280 window; other editions show the picture message in a 540x300 window.
            If CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
                frm.pnlEfileACAmsg.Visible = True
                frm.picEfileMsg.Visible = False
                frm.picTestPrint.Visible = False
                frm.cmdOK.Left = 380
                frm.cmdOK.Top = 190
                frm.Size = New Size(480, 280)
            Else
                frm.picEfileMsg.Visible = True
                frm.pnlEfileACAmsg.Visible = False
                frm.picTestPrint.Visible = False
                frm.Size = New Size(540, 300)
            End If
            frm.picTestPrint.Visible = False
            frm.picEfileMsg.Left = 2
            frm.pnlEfileACAmsg.Left = 2
            frm.cmdOK.Visible = True
            frm.Show()
            ' Centering runs after Show using the host width, and CInt rounds half to even: a host
            ' 1001 wide and a form 480 wide give 521 / 2 = 260.5, so Left = 260.
            frm.Left = CInt((Me.Width - frm.Width) / 2)
            frm.Top = 150
        End If
    End Sub

    Private Sub mnuVideo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuVideo.Click
        If CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.ACA Then
            ' Process.Start hands the stored path or address to the shell, which opens it with the
            ' associated program.
            Process.Start(CurrMdiHostVm.VideoFileACA)
        Else
            Process.Start(CurrMdiHostVm.VideoFile)
        End If
    End Sub

    Private Sub mnuSummary_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSummary.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Try
                CurrMdiHostVm.GetData()
                Dim frm As New Reports(CurrMdiHostVm)
                frm.cboReports.Text = "Summary Report"
                ' The selection handler is called directly so the summary is prepared before the
                ' dialog opens, rather than relying on the Text assignment alone.
                frm.cboReports_SelectedValueChanged(sender, e)
                frm.ShowDialog()
                frm.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub mnuMaster_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMaster.Click
        CloseForms()
        If (From child As Form In Me.MdiChildren
            Where child.Name.ToLower.Contains("datalist")
            Select 1).Count <= 0 Then
            Try
                CurrMdiHostVm.GetData()
                Dim frm As New Reports(CurrMdiHostVm)
                ' Unlike the summary command, no selection handler is called; the dialog opens
                ' with only the combo text set.
                frm.cboReports.Text = "Master Database Report"
                frm.ShowDialog()
                frm.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

#End Region

#Region "Timers"

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        ' UpdaterStatus.None means no updater is on disk, so a normal version check runs.
        If CheckUpdater() = UpdaterStatus.None Then
            Dim version As String = GetCurrentVersion()
            CheckNewVersion(version)
        Else
            ' With an updater already on disk, the MD5 taken from its file name is compared with
            ' the one from the server's latest file name; the version check reruns only when the
            ' server reports a file and the two differ, meaning a different package is available.
            Dim oldMd5 = GetMd5FromFileName(GetUpdater().Name)
            Dim updater As New UpdateCheck.UpdateChecker(GetCurrentVersion(), GetProductId)
            updater.CheckNewVersion()

            If Not String.IsNullOrEmpty(updater.NewVersionFile) AndAlso Not (oldMd5 = GetMd5FromFileName(updater.NewVersionFile)) Then
                Dim version As String = GetCurrentVersion()
                CheckNewVersion(version)
            End If
        End If

    End Sub

#End Region

#End Region

    Sub CloseForms()
        ' Close may be cancelled by a child's closing handler, which is why callers recheck
        ' MdiChildren afterwards.
        For Each frm In MdiChildren
            frm.Close()
        Next
    End Sub

    Public Sub DisplayHelpForm(ByRef meForm As Form)

    End Sub

#Region "Updates"

    Private Sub StartUpdating()
        ' Order matters: older updater packages are removed first, polling starts, and only then
        ' is a pending updater run or a fresh check made. Every exception is swallowed, so an
        ' update failure never stops the host form from loading.
        Try
            UninstallOldUpdater()
            UninstallOldTFPUpdater()
            UninstallOldACAUpdater()
            Timer.Enabled = True
            Timer.Interval = CInt(interval)
            Dim updaterFile As FileInfo = CheckUpdaterOnStart()
            If updaterFile IsNot Nothing Then
                RunUpdater(updaterFile)
            Else
                Dim version As String = GetCurrentVersion()
                CheckNewVersion(version)
            End If
        Catch
        End Try
    End Sub

    Private Sub CheckNewVersion(ByRef version As String)
        ' Without a connection the NoConnection dialog is adjusted (label moved, register label
        ' hidden, button relabeled) and the check ends without any download.
        If Not CurrMdiHostVm.HaveInternetConnection Then
            Dim noConn As New NoConnection()
            noConn.lbCheckInternet.Left = 12
            noConn.lbRegister.Visible = False
            noConn.cmdClose.Text = "OK"
            noConn.ShowDialog()
            Exit Sub
        End If
        Dim downloadForm As New Downloading(version, CInt(GetProductId()))
        ' DownLoadingForm_Closed runs when the Downloading form closes; that is the only point
        ' where a newly downloaded updater is offered.
        AddHandler downloadForm.FormClosed, AddressOf DownLoadingForm_Closed
    End Sub

    Private Sub DownLoadingForm_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If CheckUpdater() = UpdaterStatus.Downloaded Then
            Dim updaterFile As FileInfo = GetUpdater()
            ' sender.ByUser is read late-bound from the Downloading form; the install prompt
            ' appears only when ByUser is False, so a download the user closed does not prompt.
            If sender.ByUser = False AndAlso MsgBox(GetProductName() & " has new update ready to install. Click " & ChrW(34) & "OK" & ChrW(34) & " to close the application and install the update. " & vbCrLf & "", MsgBoxStyle.OkCancel, "New version found") = MsgBoxResult.Ok Then
                RunUpdater(updaterFile)
            End If
        End If
    End Sub

    Private Function GetCurrentVersion() As String
        Dim version As String = "0.0.0.0"
        Try
            version = Application.ProductVersion
        Catch ex As Exception
        End Try
        Return version
    End Function

    Private Sub UninstallOldUpdater()
        Dim proc As New Process()
        ' msiexec /x removes the package with the given product code and /q runs it with no user
        ' interface; the process is started and not waited for.
        proc.StartInfo.FileName = "msiexec"
        proc.StartInfo.Arguments = " /x {803d815e-c6e7-4d9f-ad9c-797f36dc231c} /q"
        proc.Start()
    End Sub

    Private Sub UninstallOldTFPUpdater()
        Dim proc As New Process()
        proc.StartInfo.FileName = "msiexec"
        proc.StartInfo.Arguments = " /x {6b4675c3-7c14-45a9-8ed3-d070c4b09e60} /q"
        proc.Start()
    End Sub

    Private Sub UninstallOldACAUpdater()
        Dim proc As New Process()
        proc.StartInfo.FileName = "msiexec"
        proc.StartInfo.Arguments = " /x {257483AD-2968-4A91-A20B-3B58329789DC} /q"
        proc.Start()
    End Sub

#End Region

    Private Sub mnuUpdate_Click(sender As Object, e As EventArgs) Handles mnuUpdate.Click
        ' None gets a latest-version message, and Downloaded offers to close and run the updater.
        Dim status As UpdaterStatus = CheckUpdater()
        ' Any status other than None or Downloaded is treated as a download still in progress.
        If status = UpdaterStatus.None Then
            MsgBox("This is the latest version.")
        ElseIf status = UpdaterStatus.Downloaded Then
            If MsgBox(GetProductName() & " has new update ready to install. Click " & ChrW(34) & "OK" & ChrW(34) & " to close the application and install the update. ", MsgBoxStyle.OkCancel, "New version found") = MsgBoxResult.Ok Then
                RunUpdater(GetUpdater())
            End If
        Else
            MsgBox("Program update is currently downloaded.", MsgBoxStyle.OkOnly, "New version found")
        End If
    End Sub

    ''' <summary>
    ''' Requesting extension
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuRequest_Click(sender As Object, e As EventArgs) Handles mnuRequest.Click
        ' The stored extension request target is opened through the shell.
        Process.Start(CurrMdiHostVm.ExtensionRequest)
    End Sub

    Private Sub mnuPrint_Click(sender As Object, e As EventArgs) Handles mnuPrint.Click
        Dim printername As String = PrintTaxForms.GetPrinterName().ToString()
        ' Only a missing printer name triggers the warning; when a name exists this handler does
        ' nothing more.
        If printername = "" Then
            MsgBox("Please select a printer to use under Utilities | Printer Setup.", MsgBoxStyle.Exclamation, "Printer Setup")
        End If
    End Sub

#Region "Properties"

#Region "Getters"

    Private Function GetProductName() As Object
        Dim product As String = String.Empty
        ' An empty string comes back when GetApplicationSettings returns empty; any
        ' SoftwareVersion other than the first two, ACA included, falls to the last branch.
        If CurrMdiHostVm.GetApplicationSettings() <> String.Empty Then
            If CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.LaserLink Then
                product = "LaserLink for 2017"
            ElseIf CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.TFP Then
                product = "TFP for 2017"
            Else
                product = "ACA for 2017"
            End If
        End If
        Return product
    End Function

    Private Function GetProductId() As Object
        ' The Integer stays 0 when settings are empty; for example TFP yields 33, returned boxed
        ' as Object and converted back with CInt in CheckNewVersion.
        Dim id As Integer
        If CurrMdiHostVm.GetApplicationSettings() <> String.Empty Then
            If CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.LaserLink Then
                id = 32
            ElseIf CurrMdiHostVm.SoftwareVersion = Enums.ApplicationPermissionEnum.TFP Then
                id = 33
            Else
                id = 34
            End If
        End If
        Return id
    End Function

#End Region

#End Region

End Class
