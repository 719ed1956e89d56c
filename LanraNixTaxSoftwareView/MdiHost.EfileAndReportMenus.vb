' Handles the MDI host's report, e-file, help and upgrade menu clicks, plus helpers for update
' files and registration reset. Report handlers reload data through the shared view model and open
' a Reports dialog with a report already chosen. E-file handlers open the LoginIn dialog with a
' target string and turn the e-file menu items on or off from a preparer record in the database.
' Most handlers call CloseForms first, and the report and FTE handlers stop if a child form named
' like "datalist" is still open.
Imports System.IO
Imports System.Security.AccessControl
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities.DBUtils
Imports LanraNix.Utilities.HelpersUtil
Partial Class MdiHost
    Inherits Form

    'This is set public so can access form properties and methods 

    Enum UpdaterStatus
        None 'Needs to be here or Update property {access for imports} will not be set since this is zero
        Downloading
        Downloaded
    End Enum

    ''' <summary>
    ''' Standard edition relabels the dialog and picks the company/employee report; every other
    ''' edition picks the payer/recipient report.
    ''' </summary>
    Private Sub mnuPayerRecipients_Click(sender As Object, e As EventArgs) Handles mnuPayerRecipients.Click
        CloseForms()
        ' Counts open MDI children whose lowercased name contains "datalist"; if CloseForms left
        ' any open, nothing is opened on top of them.
        Dim ct = From child In Me.MdiChildren Where child.Name.ToLower.Contains("datalist") Select 1
        If ct.Count > 0 Then
            Exit Sub
        End If
        Try
            'this.DialogResult can not be used because the main form is MDI 
            CurrMdiHostVm.GetData()
            ' GetData runs before the dialog is built, so Reports works from freshly loaded data
            ' in the shared view model.
            Dim frm As New Reports(CurrMdiHostVm)
            If (CurrMdiHostVm.SoftwareVersion = LanraNix.TaxSoftware.Enums.ApplicationPermissionEnum.Standard) Then
                frm.Text = "Companies & Employees Reports"
                frm.cboReports.Text = "Company/Employee Report"
            Else
                frm.cboReports.Text = "Payer/Recipient Report"
            End If
            ' The selection handler is called directly so the chosen report is loaded before the
            ' dialog is shown.
            frm.cboReports_SelectedValueChanged(sender, e)
            frm.ShowDialog()
            ' ShowDialog does not dispose the form when it closes, so it is disposed here.
            frm.Dispose()
        Catch ex As Exception
            ' Any failure while loading data or building the report ends up in a message box, and
            ' the handler returns.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the payer/recipient handler, but it always selects the totals report.
    ''' </summary>
    Private Sub mnuTotals_Click(sender As Object, e As EventArgs) Handles mnuTotals.Click
        CloseForms()
        Dim ct = From child In Me.MdiChildren Where child.Name.ToLower.Contains("datalist") Select 1
        If ct.Count > 0 Then
            Exit Sub
        End If
        Try
            'this.DialogResult can not be used because the main form is MDI 
            CurrMdiHostVm.GetData()

            Dim frm As New Reports(CurrMdiHostVm)
            frm.cboReports.Text = "Totals Report"
            frm.cboReports_SelectedValueChanged(sender, e)
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mnuFile_Click(sender As Object, e As EventArgs) Handles mnuFile.Click

    End Sub


    ''' <summary>
    ''' Empties the Temp folder under the application directory, removing its files and,
    ''' recursively, its subfolders. It then moves the file there under its own name. Clearing first
    ''' means MoveTo never meets an existing file of that name. Passing ByRef lets the caller's
    ''' FileInfo point at the new location after the move. The Temp folder must already exist, or
    ''' GetFiles throws.
    ''' </summary>
    Private Sub MoveUpdaterToTemp(ByRef updateFile As FileInfo)
        'Move updater to temp folder
        Dim TempFolder As String = "Temp"
        Dim TempPath As String = My.Application.Info.DirectoryPath + "\" + TempFolder
        Dim TempDirectoryInfo As New DirectoryInfo(TempPath)
        'Delete all content in temp folder
        Dim fi As FileInfo
        For Each fi In TempDirectoryInfo.GetFiles
            fi.Delete()
        Next
        Dim di As DirectoryInfo
        For Each di In TempDirectoryInfo.GetDirectories
            di.Delete(True)
        Next
        Dim TempFilePath As String = TempPath + "\" + updateFile.Name

        updateFile.MoveTo(TempFilePath)

    End Sub
    ''' <summary>
    ''' Takes the text before the first dot, splits it on underscores and returns the third piece
    ''' only if it is exactly 32 characters long. Otherwise it returns an empty string. For example,
    ''' "upd_12.zip" has only two pieces and gives an empty string. Any exception also yields the
    ''' empty string.
    ''' </summary>
    Private Function GetMd5FromFileName(ByRef fileName As String)
        Dim tmpMd5 As String = String.Empty
        Try
            Dim tmpFileName As String = fileName.Split(".")(0)
            If (tmpFileName.Split("_").Count() > 2) AndAlso (tmpFileName.Split("_")(2).Length = 32) Then
                tmpMd5 = tmpFileName.Split("_")(2)
            End If
        Catch
        End Try
        Return tmpMd5
    End Function
    ''' <summary>
    ''' The script file works as a one-time trigger. Only when ResetReg succeeds are the folder's
    ''' rights widened and the file deleted, so the reset does not run again. If ResetReg returns
    ''' False, the file stays and the reset is tried again on the next call.
    ''' </summary>
    Private Sub CheckReg()
        Try
            'If the reg stuff changes then we need to delete regdb0.mdf and log in again
            Dim DbScriptFolder As String = My.Application.Info.DirectoryPath + "\Database\Script_CreateDb"
            Dim regSqlFile As String = DbScriptFolder + "\Create New LanraNix Tables _NEWEST.sql"
            If File.Exists(regSqlFile) Then
                If CurrMdiHostVm.ResetReg() Then
                    'reference DI(10208)
                    SetPermission(DbScriptFolder)
                    File.Delete(regSqlFile)

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds an allow rule giving the Everyone group full control, inherited by files
    ''' (ObjectInherit) but not by subfolders. It is applied before the script file is deleted.
    ''' </summary>
    Private Sub SetPermission(directory As String)
        Dim dirinfo = New DirectoryInfo(directory)
        Dim ds = dirinfo.GetAccessControl()
        ds.AddAccessRule(
                       New FileSystemAccessRule("Everyone",
                                                FileSystemRights.FullControl,
                                                InheritanceFlags.ObjectInherit,
                                                PropagationFlags.None,
                                                AccessControlType.Allow))
        dirinfo.SetAccessControl(ds)
    End Sub

    Private Sub mnu1099misc_Click(sender As Object, e As EventArgs) Handles mnu1099misc.Click

    End Sub

    ''' <summary>
    ''' The account dialog reports its outcome through getLoginin. "getLoginin" shows the login
    ''' dialog and then enables the e-file items. "getchange" enables them without a login. Any
    ''' other value leaves the menus unchanged.
    ''' </summary>
    Private Sub mnuEfileAccount_Click(sender As Object, e As EventArgs) Handles mnuEfileAccount.Click
        CloseForms()

        Dim frm As New CreateAcount(CurrMdiHostVm)

        frm.ShowDialog()
        If frm.getLoginin = "getLoginin" Then
            Dim f As New LoginIn(CurrMdiHostVm, Me, String.Empty) With {.StartPosition = FormStartPosition.CenterParent}
            f.ShowDialog()
            mnuEfileAccount.Enabled = False
            mnuElectronicFiling.Enabled = True
            mnuEfileProgress.Enabled = True
            mnuEfileSite.Enabled = True
            mnuEfileSettings.Enabled = True
        ElseIf frm.getLoginin = "getchange" Then
            'For change
            mnuEfileAccount.Enabled = False
            mnuElectronicFiling.Enabled = True
            mnuEfileProgress.Enabled = True
            mnuEfileSite.Enabled = True
            mnuEfileSettings.Enabled = True
        End If

    End Sub

    Private Sub mnuElectronicFiling_Click(sender As Object, e As EventArgs) Handles mnuElectronicFiling.Click
        CloseForms()
        ' The third argument tells LoginIn which e-file screen to open after login; the progress,
        ' site and settings handlers follow the same pattern.
        Dim f As New LoginIn(CurrMdiHostVm, Me, "ElectronicFiling") With {.StartPosition = FormStartPosition.CenterParent}
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs when the e-file menu opens. It reads the first row from the GetPreparer procedure, so
    ''' the procedure must return at least one row. A non-empty IsUsed disables account creation and
    ''' enables the other e-file items; an empty value does the reverse. A DBNull IsUsed converts to
    ''' an empty string and takes that reverse branch.
    ''' </summary>
    Private Sub mnuEfile_Click(sender As Object, e As EventArgs) Handles mnuEfile.Click
        Dim connString As String = System.Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString()
        Dim ds As DataSet = ExecuteDataset(connString, CommandType.StoredProcedure, "GetPreparer")
        Dim flag As String
        If ds.Tables(0).Rows(0).Item("IsUsed").ToString() IsNot Nothing Then
            flag = ds.Tables(0).Rows(0).Item("IsUsed").ToString()

            If Not String.IsNullOrEmpty(flag) Then


                mnuEfileAccount.Enabled = False
                mnuElectronicFiling.Enabled = True
                mnuEfileProgress.Enabled = True
                mnuEfileSite.Enabled = True
                mnuEfileSettings.Enabled = True
            Else
                mnuEfileAccount.Enabled = True
                mnuElectronicFiling.Enabled = False
                mnuEfileProgress.Enabled = False
                mnuEfileSite.Enabled = False
                mnuEfileSettings.Enabled = False

            End If

        Else
            mnuEfileAccount.Enabled = True
            mnuElectronicFiling.Enabled = False
            mnuEfileProgress.Enabled = False
            mnuEfileSite.Enabled = False
            mnuEfileSettings.Enabled = False
        End If
    End Sub

    Private Sub mnuW2c_Click(sender As Object, e As EventArgs) Handles mnuW2c.Click


    End Sub

    ''' <summary>
    ''' Opens the FTE calculator only when no "datalist" child form remains open.
    ''' </summary>
    Private Sub FTECalculator_Click(sender As Object, e As EventArgs) Handles FTECalculator.Click
        CloseForms()
        Dim ct = From child In Me.MdiChildren Where child.Name.ToLower.Contains("datalist") Select 1
        If ct.Count > 0 Then
            Exit Sub
        End If
        Dim frm = New FteCalculator()
        frm.ShowDialog()

    End Sub

    Private Sub mnu1095B_Click(sender As Object, e As EventArgs) Handles mnu1095B.Click

    End Sub


    Private Sub MdiHost_Resize(sender As Object, e As EventArgs) Handles Me.Resize


    End Sub


    Private Sub picQuickHelp_Click(sender As Object, e As EventArgs) Handles picQuickHelp.Click

        ' QuickHelp is a path relative to the application directory. Process.Start opens it with
        ' the program associated with the file, and the cursor is reset because hovering set it to
        ' a hand.
        Dim helpPDF As String = My.Application.Info.DirectoryPath + "\" + CurrMdiHostVm.QuickHelp
        Process.Start(helpPDF)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picQuickHelp_MouseHover(sender As Object, e As EventArgs) Handles picQuickHelp.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub picQuickHelp_MouseLeave(sender As Object, e As EventArgs) Handles picQuickHelp.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub mnuEfileProgress_Click(sender As Object, e As EventArgs) Handles mnuEfileProgress.Click
        CloseForms()
        Dim f As New LoginIn(CurrMdiHostVm, Me, "EfileProgress") With {.StartPosition = FormStartPosition.CenterParent}
        f.ShowDialog()
    End Sub

    Private Sub mnuEfileSite_Click(sender As Object, e As EventArgs) Handles mnuEfileSite.Click
        CloseForms()
        Dim f As New LoginIn(CurrMdiHostVm, Me, "EfileSite") With {.StartPosition = FormStartPosition.CenterParent}
        f.ShowDialog()
    End Sub

    Private Sub mnuEfileSettings_Click(sender As Object, e As EventArgs) Handles mnuEfileSettings.Click
        CloseForms()
        Dim f As New LoginIn(CurrMdiHostVm, Me, "EfileSettings") With {.StartPosition = FormStartPosition.CenterParent}
        f.ShowDialog()
    End Sub


    Private Sub mnuW2_Click(sender As Object, e As EventArgs) Handles mnuW2.Click


    End Sub

    Private Sub mnuTaxForm_Click(sender As Object, e As EventArgs) Handles mnuTaxForm.Click


    End Sub

    Private Sub mnuUpgradeToXL_Click(sender As Object, e As EventArgs) Handles mnuUpgradeToXL.Click
        CloseForms()
        ' The host form is passed along with the view model, so the upgrade dialog can act on the
        ' host.
        Dim frm As New UpgradeVersion(CurrMdiHostVm, Me)
        frm.ShowDialog()

    End Sub

    Private Sub mnuData_Click(sender As Object, e As EventArgs) Handles mnuData.Click


    End Sub


End Class
