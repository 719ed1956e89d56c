Imports System.IO
Imports LanraNix.TaxSoftware.UpdateCheck
Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.Utilities
Imports DataEncryption = LanraNix.Utilities.DataEncryption

Partial Class MdiHost
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Asks the view model to reload its data; the method returns nothing, so callers read the
    ''' results from the view model.
    ''' </summary>
    Private Sub GetData()
        CurrMdiHostVm.GetData()
    End Sub


    ''' <summary>
    ''' Sends every tax-form item, in both the main menu and the popup menu, to the shared
    ''' mnuIrsForm_Click handler. AddHandler attaches another delegate on each call, so this must
    ''' run only once, or each click would run the handler again per extra call.
    ''' </summary>
    Public Sub AddEventHandlers()
        AddHandler mnu1096.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1098.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1098E.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1098T.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099A.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099B.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099C.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Cap.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Div.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099G.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Int.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Ltc.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099misc.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Oid.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Patr.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Q.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099R.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099S.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1099Sa.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu3921.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu3922.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu5498.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu5498Esa.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu5498sa.Click, AddressOf mnuIrsForm_Click
        AddHandler mnuW2g.Click, AddressOf mnuIrsForm_Click
        AddHandler mnuW2.Click, AddressOf mnuIrsForm_Click
        AddHandler mnuW3.Click, AddressOf mnuIrsForm_Click
        AddHandler mnuW2c.Click, AddressOf mnuIrsForm_Click
        AddHandler mnuW3C.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1095B.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1095C.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1094B.Click, AddressOf mnuIrsForm_Click
        AddHandler mnu1094C.Click, AddressOf mnuIrsForm_Click

        AddHandler popup1098.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1098E.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1098T.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099A.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099B.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099C.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Cap.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Div.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099G.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Int.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Ltc.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Misc.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Oid.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Patr.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Q.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099R.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099S.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1099Sa.Click, AddressOf mnuIrsForm_Click
        AddHandler popup3921.Click, AddressOf mnuIrsForm_Click
        AddHandler popup3922.Click, AddressOf mnuIrsForm_Click
        AddHandler popup5498.Click, AddressOf mnuIrsForm_Click
        AddHandler popup5498Esa.Click, AddressOf mnuIrsForm_Click
        AddHandler popup5498Sa.Click, AddressOf mnuIrsForm_Click
        AddHandler popupW2g.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1096.Click, AddressOf mnuIrsForm_Click
        AddHandler popupW2.Click, AddressOf mnuIrsForm_Click
        AddHandler popupW2c.Click, AddressOf mnuIrsForm_Click
        AddHandler popupW3.Click, AddressOf mnuIrsForm_Click
        AddHandler popupW3c.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1095B.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1095C.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1094B.Click, AddressOf mnuIrsForm_Click
        AddHandler popup1094C.Click, AddressOf mnuIrsForm_Click
    End Sub

    ''' <summary>
    ''' Handles an updater left in the Updates folder at startup. It returns the file only when the
    ''' hash in its name verifies against its content and the server still offers a file with that
    ''' same hash. Otherwise it moves the file to Temp or deletes it and returns Nothing.
    ''' </summary>
    Public Function CheckUpdaterOnStart() As FileInfo
        Try
            Dim directory As String = "Updates"

            Dim directoryPath = My.Application.Info.DirectoryPath + "\" + directory
            Dim updateDirectory = New DirectoryInfo(directoryPath)
            ' Only .msi and .exe files count, in any letter case. When several match, the first
            ' one GetFiles returns is used.
            If updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe").Count() > 0 Then
                Dim updateFile = updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe")(0)
                ' An empty result means the name holds no 32-character third "_" segment, so the
                ' file cannot be verified and is moved aside below.
                Dim oldMd5 = GetMd5FromFileName(updateFile.Name)
                If Not String.IsNullOrEmpty(oldMd5) Then
                    ' A False result from CheckMd5 means the content does not match the hash in
                    ' the name, so the file is deleted below.
                    If DataEncryption.CheckMd5(updateFile.FullName, oldMd5) Then


                        ' A missing connection or any failure here is caught by the outer Catch,
                        ' and the method returns Nothing.
                        Dim checker As UpdateChecker = New UpdateChecker(GetCurrentVersion(), GetProductId())
                        checker.CheckNewVersion()
                        ' there is a chance that the user has not updated for a while
                        ' in this case we will download the newest version
                        ' that would not be reasonable to download the skipped versions
                        If String.IsNullOrEmpty(checker.NewVersionFile) Then
                            ' With no newer file reported, the already verified updater is moved
                            ' out of Updates rather than run.
                            MoveUpdaterToTemp(updateFile)
                        Else
                            ' Example: the local name carries hash A. If the server file also
                            ' carries A, the local file is returned for install. If it carries B,
                            ' the local file is moved to Temp so the newer one can be downloaded.
                            If Not String.IsNullOrEmpty(checker.NewVersionFile) AndAlso oldMd5 = GetMd5FromFileName(checker.NewVersionFile) Then
                                Return updateFile
                            Else
                                MoveUpdaterToTemp(updateFile)
                            End If

                        End If
                    Else
                        ' Content that fails the check is removed, so CheckUpdater reports None
                        ' afterwards.
                        updateFile.Delete()
                    End If
                Else
                    MoveUpdaterToTemp(updateFile)
                End If

            End If
        Catch ex As Exception
        End Try
        ' Nothing tells StartUpdating to run a normal version check instead of an install.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the first .msi or .exe in Updates with no hash check. It returns Nothing when there
    ''' is none or when reading the folder fails, for example if the folder does not exist.
    ''' </summary>
    Public Function GetUpdater() As FileInfo
        Try
            Dim directory As String = "Updates"

            Dim directoryPath = My.Application.Info.DirectoryPath + "\" + directory
            Dim updateDirectory = New DirectoryInfo(directoryPath)
            If updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe").Count() > 0 Then
                Dim updateFile = updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe")(0)
                Return updateFile
            End If
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Downloaded means the file's hash from its name matches its content. Downloading means the
    ''' hash is present but the content does not match yet. None covers an empty folder or a name
    ''' with no hash.
    ''' </summary>
    Public Function CheckUpdater() As UpdaterStatus
        Try
            Dim status = UpdaterStatus.None
            Dim directory As String = "Updates"

            Dim directoryPath = My.Application.Info.DirectoryPath + "\" + directory
            Dim updateDirectory = New DirectoryInfo(directoryPath)
            If updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe").Count() > 0 Then
                Dim updateFile = updateDirectory.GetFiles().Where(Function(file) file.Extension.ToLower() = ".msi" OrElse file.Extension.ToLower() = ".exe")(0)
                Dim oldMd5 = GetMd5FromFileName(updateFile.Name)
                If Not String.IsNullOrEmpty(oldMd5) Then
                    If DataEncryption.CheckMd5(updateFile.FullName, oldMd5) Then
                        status = UpdaterStatus.Downloaded
                    Else
                        status = UpdaterStatus.Downloading
                    End If
                End If
            End If
            ' If an exception occurs, the Catch falls through without a Return, so the function
            ' returns the enum default of zero, which is None.
            Return status
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Starts the installer and then ends this application at once so the install can replace its
    ''' files.
    ''' </summary>
    Public Sub RunUpdater(updateFile As FileInfo)
        Try
            Dim updaterProcess As Process = New Process
            ' An .exe is started directly. An .msi goes through msiexec with /i, and the path is
            ' wrapped in quotes (Chr(34)) so spaces in it survive.
            If updateFile.Extension.ToLower() = ".exe" Then
                updaterProcess.StartInfo.FileName = updateFile.FullName
            Else
                updaterProcess.StartInfo.FileName = "msiexec"
                updaterProcess.StartInfo.Arguments = " /i " + Chr(34) + updateFile.FullName + Chr(34)
            End If
            ' The runas verb asks Windows for elevation. If the user declines, Start throws, the
            ' Catch swallows it, and Kill is never reached, so the application keeps running.
            updaterProcess.StartInfo.Verb = "runas"
            updaterProcess.Start()

            Dim currentProcess = System.Diagnostics.Process.GetCurrentProcess
            ' Kill ends the process abruptly, without closing forms or running FormClosing
            ' handlers.
            currentProcess.Kill()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A new PrinterSettings object starts on the system default printer, so PrinterName gives that
    ''' printer's name.
    ''' </summary>
    Public Function GetDefaultPrinterName() As String
        Dim thisPrinterSettings As New System.Drawing.Printing.PrinterSettings

        Dim s As String
        Try
            s = thisPrinterSettings.PrinterName
            Return s
        Catch ex As Exception
            ' After the message is shown, the function ends without a Return, so the caller
            ' receives Nothing.
            MessageBox.Show(ex.Message, "Capturing Default Printer", MessageBoxButtons.OK)
        End Try
    End Function
End Class
