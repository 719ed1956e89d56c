Imports System.IO
Imports LanraNix.Utilities
Imports LanraNix.Utilities.View.WinForms
''' <summary>
''' Dialog with Help, Back up, Restore and Close. Every handler builds its own BackupRestoreVm, so
''' no view-model state carries over between clicks.
''' </summary>
Friend Class BackupRestore

    Inherits System.Windows.Forms.Form

#Region " View Model "
    Private Property CurrMdiHostVm As ViewModel.MdiHostVM = New ViewModel.MdiHostVM ' initialize

#End Region
    Private _vm As ViewModel.BackupRestoreVm

    Public Sub New()
        MyBase.New
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Sub cmdBackup_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdBackup.Click
        Dim bRet As String = String.Empty
        Dim vm As ViewModel.BackupRestoreVm = New ViewModel.BackupRestoreVm
        Dim sPath As String
        Dim sdb As String
        Dim filter As String
        filter = "Backup File (*.bak)|*.bak"

        ' make sure the backup directory exists
        If Directory.Exists(vm.BackupPath) = False Then
            ' Created before the dialog so InitialDirectory points at an existing folder.
            Directory.CreateDirectory(vm.BackupPath)
        End If

        'Set the default file name so it is easier for the user
        sdb = "TaxSoftware_2017_" & System.DateTime.Now.ToString("MMddyyyyHHmm") ' default back up name is system date and time

        'Create a new SaveFileDialog control.
        Dim SaveFile As New SaveFileDialog
        sPath = String.Empty

        'The initial directory displayed when the dialog
        'control is shown.
        SaveFile.InitialDirectory = vm.BackupPath

        'The initial file name selected when the
        'dialog control is shown.
        SaveFile.FileName = sdb

        'The file types to be displayed from the 
        'dialog control.
        SaveFile.Filter = filter

        'Don't prompt the user if the file already exists.
        'We will prevent overwriting them.
        SaveFile.OverwritePrompt = False

        'If the user chooses a file using the dialog
        'control, then...
        If SaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' do not overwrite an existing file
            If File.Exists(SaveFile.FileName) Then
                ' OverwritePrompt is off, so this check is the only guard and an existing backup
                ' is never replaced.
                MsgBox("Cannot overwrite a previous backup.  Please save it with a different name.", MsgBoxStyle.Exclamation, "Backup Database")
                ' Leaving here keeps the form open so the user can pick another name.
                Exit Sub
            End If

            ' A path containing an apostrophe is refused and never reaches BackupLocalDb.
            If InStr(SaveFile.FileName, "'") Then
                MsgBox("Can not backup to the directory: invalid character in path", , "Backup Database")
            Else

                sPath = SaveFile.FileName
                Me.Cursor = Cursors.WaitCursor
                bRet = vm.BackupLocalDb(sPath) ' do the backup
                Me.Cursor = Cursors.Default
            End If
        End If
        ' Display appropriate message 
        If bRet <> String.Empty Then
            ' Reached only when BackupLocalDb returned text; a cancelled dialog or refused path
            ' leaves bRet empty and the form open.
            MsgBox(bRet, MsgBoxStyle.Information, "Backup Database")
            ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
            Close()
            Dispose()
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdClose.Click
        Close()
        Dispose()
    End Sub

    Private Sub cmdRestore_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdRestore.Click
        Dim vm As ViewModel.BackupRestoreVm
        Dim sb, sTitle As String
        Dim sDbLoc As String

        sb = "Restoring the database will reload the database you select from " & vbNewLine
        sb = sb & "previously saved backed up database files."
        vm = New ViewModel.BackupRestoreVm
        sTitle = "Restoring " & vm.SoftwareName & " Database"

        StringUtil.RetVar = MyMsg.xMsgBox(sb, sTitle, MyMsg.FlagType.mbYesNoCancel + MyMsg.FlagType.mbExclamation, MyMsg.DefaultButton.Button2)
        If StringUtil.RetVar = vbNo OrElse StringUtil.RetVar = vbCancel Then Exit Sub

        sDbLoc = OpenFileDialogUtil.OpenFileDialogBackupDb("", "")
        ' An empty path means no file was chosen, so the database is left untouched.
        If sDbLoc <> String.Empty Then
            ' The same apostrophe rule as for backup applies before RestoreLocalDb is called.
            If InStr(sDbLoc, "'") Then
                MsgBox("Can not restore from the directory: invalid character in path", , "Restore Database")
            Else

                Me.Cursor = Cursors.WaitCursor
                Dim bRet As String = vm.RestoreLocalDb(sDbLoc)
                Me.Cursor = Cursors.Default
                ' An empty result from RestoreLocalDb keeps the form open and shows nothing.
                If bRet <> String.Empty Then
                    MsgBox("Database of " & vm.SoftwareName & " has been restored.", MsgBoxStyle.Information, sTitle)
                    Close()
                    Dispose()
                End If
            End If
        End If

    End Sub

    Private Sub BackupRestore_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim vm As ViewModel.BackupRestoreVm
        vm = New ViewModel.BackupRestoreVm
        Me.Text = "Backup/Restore " & vm.SoftwareName & " Database"
        ' Mono leaves a FixedDialog without a control box too short for its buttons.
        Me.ClientSize = New Size(ClientSize.Width, cmdHelp.Bottom + cmdHelp.Top)
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Dim vm As ViewModel.BackupRestoreVm
        Dim sHelpFile As String
        vm = New ViewModel.BackupRestoreVm
        ' Software names containing ACA use their own help file; all others use the default one.
        If CStr(vm.SoftwareName).Contains("ACA") Then
            sHelpFile = CurrMdiHostVm.HelpFileACA
        Else
            sHelpFile = CurrMdiHostVm.Helpfile
        End If
        ' The help file is looked up in the application folder.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\" & sHelpFile, HelpNavigator.Topic, vm.BackupHelpTopic)
    End Sub
End Class
