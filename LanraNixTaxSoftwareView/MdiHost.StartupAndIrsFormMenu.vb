' Sets up the main MDI window and routes its menu commands to child windows. On load it enforces a
' single running instance with a named mutex and restarts itself elevated when a pending update
' needs administrator rights. It then runs the registration, rollover, menu-building and
' data-loading steps in a fixed order. The menu handlers share one guard: they open their window
' only when no child whose name contains "datalist" is still open after CloseForms. The IRS form
' handler maps the clicked item's text to an IrsFormType and reuses or replaces the single
' DataList child for that type.
#Region "Imports"

Imports System.IO
Imports System.Threading
Imports LanraNix.TaxSoftware.Enums
Imports LanraNix.TaxSoftware.Reports
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms.Printing
Imports LanraNix.TaxSoftware.UpdateCheck
#End Region

Partial Class MdiHost
    Inherits System.Windows.Forms.Form


#Region "Events"
    ''' <summary>
    ''' Runs its startup steps in order: instance check, update elevation, update start,
    ''' registration or rollover, menu building, tutorial, printer and data load. Any exception
    ''' thrown along the way lands in the single catch, which disables the main menus.
    ''' </summary>
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' The mutex is named after the executable's file name, so two copies of the same
            ' executable share one mutex.
            Dim appName = System.IO.Path.GetFileName(System.Environment.GetCommandLineArgs(0))
            objMutex = New Mutex(False, appName)
            ' A zero timeout makes WaitOne return at once; False means another process already
            ' owns the mutex, so this copy ends immediately.
            If Not objMutex.WaitOne(0, False) Then
                objMutex.Close()
                objMutex = Nothing
                MsgBox("Another application is already running!", vbOKOnly, _BaseVM.SoftwareTitle)
                End
            End If
            If File.Exists(path) Then
                ' Without administrator rights the update cannot proceed here, so the program
                ' relaunches itself through the "runas" verb, which asks for elevation.
                If Not UAC.IsRunAsAdmin() Then
                    Dim startInfo = New ProcessStartInfo With {
                    .UseShellExecute = True,
                    .WorkingDirectory = Environment.CurrentDirectory,
                    .FileName = Application.ExecutablePath,
                    .Verb = "runas"
                }
                    Try
                        ' The mutex is released and closed before the new process starts;
                        ' otherwise the elevated copy would fail its own WaitOne and exit as a
                        ' duplicate.
                        objMutex.ReleaseMutex()
                        objMutex.Close()
                        objMutex = Nothing
                        ' If the user declines the elevation prompt, Process.Start throws and the
                        ' catch ends the program with a message.
                        Process.Start(startInfo)
                    Catch ex As Exception
                        MsgBox("An UAC rights is required for a successfuly update. Please try to reinstall the update with UAC!", vbOKOnly, _BaseVM.SoftwareTitle)
                        End
                    End Try
                    ' The current, non-elevated process is killed once the elevated copy has been
                    ' launched.
                    Process.GetCurrentProcess.Kill()
                Else
                    ' When already elevated, the update dialog runs modally and CheckReg runs only
                    ' after the dialog closes.
                    Dim dbUpdateForm = New DbUpdate()
                    dbUpdateForm.ShowDialog()
                    CheckReg()
                End If
            End If

            StartUpdating()

            ' The registration result is a string, so the test below compares against the text
            ' "False" rather than a Boolean.
            Dim bUserRegistered As String = CurrMdiHostVm.CheckRegistration()
            Text = _BaseVM.SoftwareTitle
            CurrMdiHostVm.TaxSoftware = Text
            ' For this product name the Data menu caption changes to "Companies && Employees"; the
            ' doubled ampersand shows one literal "&" instead of marking an access key.
            If CurrMdiHostVm.SoftwareName = "2017 ACA Software by LanraNix" Then
                mnuData.Text = "Companies && Employees"
            End If
            Dim rolloverVm As New RolloverDataVM()
            If bUserRegistered = "False" Then
                Dim objfrmreg = New frmRegistration()
                objfrmreg.ShowDialog()
            Else
                ' CheckLastYearDataImport returns either a file path or the text "NoAction"; a
                ' path opens the rollover dialog with that path filled in.
                Dim dataFilePath As String = rolloverVm.CheckLastYearDataImport()
                If dataFilePath <> ("NoAction") Then
                    Dim objfrmReg = New RollOverData()
                    objfrmReg.txtPath.Text = dataFilePath
                    objfrmReg.ShowDialog()

                End If
            End If

            AddEventHandlers()

            ' The menu layout depends on the licensed version, but it is built only when
            ' application settings come back non-empty; otherwise every menu keeps its designer
            ' state.
            Dim menuVal = New MenuBuilder(Nothing)
            If CurrMdiHostVm.GetApplicationSettings <> String.Empty Then
                Select Case CurrMdiHostVm.SoftwareVersion
                    Case ApplicationPermissionEnum.LSL
                        menuVal.menuLSL()

                        MainMenuStrip1 = New MenuStrip()
                        ' When the XL version check passes, the upgrade item and its divider are
                        ' hidden.
                        If CurrMdiHostVm.CheckXLversion() Then
                            mnuDivider5.Visible = False
                            mnuUpgradeToXL.Visible = False
                        End If

                    Case ApplicationPermissionEnum.TFP
                        menuVal.menuTFP()
                        MainMenuStrip1 = New MenuStrip()
                    Case Else
                        menuVal.menuACA()
                        MainMenuStrip1 = New MenuStrip()
                        ' Only the default (ACA) branch hides the Totals menu.
                        mnuTotals.Visible = False

                End Select
            End If
            ' While the account item is enabled, the other e-file items stay disabled.
            If mnuEfileAccount.Enabled Then
                mnuEfileProgress.Enabled = False
                mnuEfileSite.Enabled = False
                mnuEfileSettings.Enabled = False
            End If
            mnuTaxPrinter.Text = String.Format("Printer Setup for {0} Program", _BaseVM.SoftwareTitle)
            mnuUserGuide.Text = String.Format("{0} User Guide", _BaseVM.SoftwareTitle)


            Dim tutorialVm = New TutorialOnScreenVM()
            If tutorialVm.CheckTutorial Then

                Dim objTutorial = New TutorialOnScreen()
                objTutorial.Show()
                CurrMdiHostVm.BTutorial = False
            End If

            ' The default printer name is read once at startup and kept in DefaultPrinter.
            DefaultPrinter = GetDefaultPrinterName()
            ' GetData runs under a wait cursor; the catch also restores the default cursor,
            ' because an exception here would otherwise leave the wait cursor showing.
            Cursor = Cursors.WaitCursor
            GetData()
            Cursor = Cursors.Default
        Catch ex As Exception
            ' After this message every top-level menu is disabled, leaving the window open but
            ' unusable until restart.
            Cursor = Cursors.Default
            MsgBox("A database related issue is happening, please contact cusotmer support or try to update the software.", vbOKOnly, _BaseVM.SoftwareTitle)
            mnuFile.Enabled = False
            mnuData.Enabled = False
            FTECalculator.Enabled = False
            mnuTaxForm.Enabled = False
            mnuPrint.Enabled = False
            mnuEfile.Enabled = False
            mnuReports.Enabled = False
            mnuMaintenance.Enabled = False
            mnuHelp.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is typed as CancelEventArgs, the base of the closing event's argument type, so
    ''' only Cancel is available here.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing

        Dim querr = (From child In Me.MdiChildren.Where(Function(child) child.Name.ToLower.Contains("datalist")) Select 1)
        ' With a DataList child open, nothing is saved and no backup prompt appears.
        If querr.Count <= 0 Then
            CurrMdiHostVm.SaveDataPathLocation()
            CurrMdiHostVm.BExit = False
            Dim backUpResult As MsgBoxResult = MsgBox("We recommend you back up data after every use." & vbCrLf &
                   "Would you like to back up your data now?", MsgBoxStyle.Information Or
                   MsgBoxStyle.YesNo, "Data Backup")
            If backUpResult = MsgBoxResult.Yes Then

                ' BExit is set before the backup dialog opens, so BackupRestore can read it
                ' through the shared view model.
                CurrMdiHostVm.BExit = True
                Dim backupForm = New BackupRestore()
                backupForm.ShowDialog()

            ElseIf backUpResult = MsgBoxResult.No Then
                ' Answering No leaves Cancel False, so the close goes ahead.
                e.Cancel = False
            End If
        End If
    End Sub

    Private Sub frmMain_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Refresh invalidates and repaints the whole window at once after each resize.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Reuses an existing ManagePayersAndRecipients child if one is open; otherwise it creates one
    ''' bound to the shared view model.
    ''' </summary>
    Private Sub mnuManageFilersAndRecipients_Click(sender As Object, e As EventArgs) Handles mnuManageFilersAndRecipients.Click
        'Closes all sub forms before opening another.
        CloseForms()

        ' Counts MDI children whose lower-cased name contains "datalist"; the window opens only
        ' when that count is zero.
        Dim querr = (From child In Me.MdiChildren.Where(Function(child) child.Name.ToLower.Contains("datalist")) Select 1)
        If querr.Count <= 0 Then
            Try

                Dim frmPayer = Me.MdiChildren.FirstOrDefault(Function(f) TypeOf f Is ManagePayersAndRecipients)
                If frmPayer IsNot Nothing Then
                    frmPayer.Show()
                Else
                    Dim objTaxpayers = New ManagePayersAndRecipients(CurrMdiHostVm)
                    objTaxpayers.Show()
                End If
                If (New TutorialOnScreenVM).CheckTutorial Then
                    Dim objTutorial = New TutorialOnScreen()
                    objTutorial.Show()
                    ' Tutorial tab index 1 is selected on both tab controls for this screen.
                    objTutorial.tabTutorial.SelectedIndex = 1
                    objTutorial.TabACAguide.SelectedIndex = 1
                End If

            Catch ex As Exception

                ' Any error is shown as its raw exception message.
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub mnuAboutTaxSoftware_Click(ByVal sender As Object,
                                          ByVal e As EventArgs) Handles mnuAboutTaxSoftware.Click
        ' CloseForms runs first, then the shared datalist guard decides whether the About box may
        ' open.
        CloseForms()
        Dim queryy = (From child In Me.MdiChildren.Where(Function(child) child.Name.ToLower.Contains("datalist")) Select 1)
        If queryy.Count <= 0 Then
            Dim aboutBox = New AboutSoftware()
            aboutBox.ShowDialog()
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        ' Each child gets a Close call; a child can refuse to close, so the guard below checks
        ' again before closing the main window.
        Dim fom As Form() = Me.MdiChildren
        For Each child As Form In fom
            child.Close()
        Next
        Dim query = (From child In Me.MdiChildren.Where(Function(child) child.Name.ToLower.Contains("datalist")) Select 1)
        If query.Count <= 0 Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for menu items that attach it with AddHandler; the
    ''' sender must be a ToolStripMenuItem.
    ''' </summary>
    Private Sub mnuIrsForm_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim formWidth = 1080
        Dim formViewHeight = 635
        Dim selectedFormType As IrsFormType
        'close Forms
        CloseForms()
        Dim clickedMenuItem = TryCast(sender, ToolStripMenuItem)
        If clickedMenuItem Is Nothing Then
            MsgBox("Message for the programmer: issue found in " &
                   "mnuIrsForm_Click event handler")
            Return
        End If
        Dim errorMessage = "You must create at least one payer before you can create a tax form."
        ' AndAlso short-circuits, so GetFilers is called only when the cached Filers collection is
        ' empty, and the form opens only when it also returns a non-zero count.
        If (CurrMdiHostVm.Filers.Count = 0) AndAlso (CurrMdiHostVm.GetFilers() = 0) Then
            MsgBox(errorMessage, MsgBoxStyle.Critical, clickedMenuItem.Text)
            Return
        End If

        ' Menu text is matched against each enum member's description; for example, an item whose
        ' text equals the description of IrsFormType.IrsW2 selects IrsW2.
        Select Case clickedMenuItem.Text
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1096)
                selectedFormType = IrsFormType.Irs1096
            Case EnumUtil.GetEnumDescription(IrsFormType.IrsW3)
                selectedFormType = IrsFormType.IrsW3
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1042T)
                selectedFormType = IrsFormType.Irs1042T
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1042S)
                selectedFormType = IrsFormType.Irs1042S
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs3921)
                selectedFormType = IrsFormType.Irs3921
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs3922)
                selectedFormType = IrsFormType.Irs3922
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Dividend)
                selectedFormType = IrsFormType.Irs1099Dividend
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Interest)
                selectedFormType = IrsFormType.Irs1099Interest
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Misc)
                selectedFormType = IrsFormType.Irs1099Misc
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Patr)
                selectedFormType = IrsFormType.Irs1099Patr
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099A)
                selectedFormType = IrsFormType.Irs1099A
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099B)
                selectedFormType = IrsFormType.Irs1099B
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099G)
                selectedFormType = IrsFormType.Irs1099G
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Oid)
                selectedFormType = IrsFormType.Irs1099Oid
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099R)
                selectedFormType = IrsFormType.Irs1099R
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099S)
                selectedFormType = IrsFormType.Irs1099S
                formWidth = 1080
            Case EnumUtil.GetEnumDescription(IrsFormType.IrsW2)
                selectedFormType = IrsFormType.IrsW2
            Case EnumUtil.GetEnumDescription(IrsFormType.IrsW2c)
                selectedFormType = IrsFormType.IrsW2c
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1095B)
                selectedFormType = IrsFormType.Irs1095B
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1095C)
                selectedFormType = IrsFormType.Irs1095C
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1098T)
                selectedFormType = IrsFormType.Irs1098T
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1098E)
                selectedFormType = IrsFormType.Irs1098E
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1094B)
                selectedFormType = IrsFormType.Irs1094B
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1094C)
                selectedFormType = IrsFormType.Irs1094C
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1098)
                selectedFormType = IrsFormType.Irs1098
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs5498)
                selectedFormType = IrsFormType.Irs5498
            Case EnumUtil.GetEnumDescription(IrsFormType.IrsW2G)
                selectedFormType = IrsFormType.IrsW2G
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099C)
                selectedFormType = IrsFormType.Irs1099C
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099K)
                selectedFormType = IrsFormType.Irs1099K
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Q)
                selectedFormType = IrsFormType.Irs1099Q
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Sa)
                selectedFormType = IrsFormType.Irs1099Sa
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs5498Sa)
                selectedFormType = IrsFormType.Irs5498Sa
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Ltc)
                selectedFormType = IrsFormType.Irs1099Ltc
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs1099Cap)
                selectedFormType = IrsFormType.Irs1099Cap
            Case EnumUtil.GetEnumDescription(IrsFormType.Irs5498ESA)
                selectedFormType = IrsFormType.Irs5498ESA
            Case EnumUtil.GetEnumDescription(IrsFormType.IrsW3c)
                selectedFormType = IrsFormType.IrsW3c


            Case Else

                ' Unmatched text shows GoldeMasterMessage and sets the type to 0, which the check
                ' below treats as nothing selected.
                CurrMdiHostVm.GoldeMasterMessage()
                selectedFormType = 0
        End Select
        If selectedFormType = 0 Then
            Return
        End If

        If (New TutorialOnScreenVM()).CheckTutorial Then

            Dim objTutorial = New TutorialOnScreen()
            objTutorial.Show()
            ' Tutorial tab index 3 is selected on both tab controls for the form-entry screen.
            objTutorial.tabTutorial.SelectedIndex = 3
            objTutorial.TabACAguide.SelectedIndex = 3
        End If
        ' Only one DataList child is kept; for a different form type it is released as an owned
        ' form, and a new DataList is created for the new type.
        Dim frmDataInput As DataList = CType(Me.MdiChildren.FirstOrDefault(Function(f) f.GetType Is DataList.GetType), DataList)
        If frmDataInput IsNot Nothing Then
            If frmDataInput.SelectedIrsForm = selectedFormType Then
                ' MDI window with form type already exists, so just focus it.
                frmDataInput.Focus()
                Return
            Else
                ' Need to open another view, so remove from list of owned forms.
                RemoveOwnedForm(frmDataInput)
                frmDataInput = Nothing
            End If
        End If
        If frmDataInput Is Nothing Then
            ' The new DataList receives the shared view model and the selected type and becomes an
            ' MDI child of this window.
            frmDataInput = New DataList(CurrMdiHostVm, selectedFormType)

            frmDataInput.MdiParent = Me
        End If
        Threading.Thread.Sleep(100)
        ' The size is set after creation or reuse, using the fixed values of 1080 by 635.
        frmDataInput.Width = formWidth
        frmDataInput.Height = formViewHeight

        ' Me.Text holds the software title set during load; titles containing "ACA" relabel the
        ' selection screen in company and employee terms.
        If Me.Text.Contains("ACA") Then
            frmDataInput.Text = "Company and Employee Selection"
            frmDataInput.lblCompany.Text = "Company:"
            frmDataInput.gbxRecipients.Text = "Employees"
            frmDataInput.lblEmployees.Text = "Employees (forms not ready to file)"
            frmDataInput.Label1.Text = "Employees (forms ready to file)"
        End If

        frmDataInput.Show()



        ' These checks use the literal menu text: "1096" shows a reminder, and "W-2C" opens the
        ' correction notice modally, centered on its parent.
        If clickedMenuItem.Text = "1096" Then
            MsgBox("1.Select your Payer/Company from the list on the left." & vbCrLf & "2.Choose the Tax Form for which you want to view the 1096 Summary" & vbCrLf & "from the boxes below.", MsgBoxStyle.Information, "Reminder")
        ElseIf clickedMenuItem.Text = "W-2C" Then

            Dim objCorrection = New CorrectionFormNotice(CurrMdiHostVm) With {.StartPosition = FormStartPosition.CenterParent}
            objCorrection.ShowDialog()
        End If
        ' The quick-help picture is hidden once a form window has been opened.
        picQuickHelp.Visible = False
    End Sub

    ''' <summary>
    ''' Follows the same guard as the other handlers: close children, then open Instructions modally
    ''' only when no datalist child remains.
    ''' </summary>
    Private Sub mnuInstructions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInstructions.Click
        CloseForms()
        Dim querr = (From child In Me.MdiChildren.Where(Function(child) child.Name.ToLower.Contains("datalist")) Select 1)
        If querr.Count <= 0 Then
            Dim objins = New Instructions()
            objins.ShowDialog()
        End If
    End Sub
#End Region

End Class
