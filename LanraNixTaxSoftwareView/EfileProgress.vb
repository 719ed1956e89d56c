Imports System.IO
Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' Sends the forms gathered in the e-file view model to the e-file service, showing progress; then
''' re-enables the main window and reloads the lists of the e-file window. Not an MDI child, since
''' the host is disabled while it runs.
''' </summary>
Public Class EfileProgress
    Private ReadOnly _vm As EfileFormsVM
    Private ReadOnly _efileForms As EfileForms

    Public Sub New(ByVal vm As EfileFormsVM, ByVal efileForms As EfileForms)
        InitializeComponent()
        _vm = vm
        _efileForms = efileForms
        ' With FormCount 0 the bar still gets a Maximum of 1, so the bar always has a positive
        ' ceiling for the clamp in the progress callback.
        ProgressBar1.Maximum = Math.Max(1, vm.FormCount)
        lblStatus.Text = "E-filing " & vm.FormCount & " Form " & vm.SelectedItem & "..."
    End Sub

    Private Async Sub EfileProgress_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Submit calls this from a worker thread. BeginInvoke moves the update onto the UI thread
        ' without blocking the worker. Values above Maximum are clamped, so a report of 7 with
        ' Maximum 5 shows 5 rather than making ProgressBar.Value throw.
        Dim report As Action(Of Integer) = Sub(n) BeginInvoke(Sub()
                                                                  ProgressBar1.Value = Math.Min(n, ProgressBar1.Maximum)
                                                                  lblStatus.Text = n & " of " & _vm.FormCount & " forms e-filed."
                                                              End Sub)
        ' The submission runs off the UI thread, so the window keeps repainting while the progress
        ' reports arrive.
        Dim submission = Task.Run(Sub() _vm.Submit(report))
        ' WhenAny waits for completion without rethrowing a failure, so any exception only
        ' surfaces at the Await inside the Try below.
        Await Task.WhenAny(submission)
        ' Off top before the result's message, which would otherwise open under this window.
        TopMost = False
        Try
            ' Awaiting the finished task rethrows its exception, which selects the message shown
            ' by the Catch clauses.
            Await submission
            MsgBox(_vm.FormCount & " Form " & _vm.SelectedItem & " e-filed.", vbOKOnly, "E-file My Forms")
        Catch ex As TimeoutException
            MsgBox("Your forms are in import queue. Visit https://" & PartnerSite() & " to check their status.", vbOKOnly, "Time Out")
        Catch ex As ServiceModel.EndpointNotFoundException
            MsgBox("Cannot connect to the service.", vbOKOnly, "Connection Error")
        Catch ex As ServiceModel.CommunicationException
            MsgBox("Cannot connect to E-file site. Please check your network connection.", vbOKOnly, "Connection Error")
        Catch ex As Exception
            ' Any other failure is appended to efile.log in an E-file folder beside the
            ' application; CreateDirectory does nothing if the folder exists.
            Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "E-file")
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "efile.log"), ex.ToString & Environment.NewLine)
            MsgBox("Unknown Efiling Error.", vbOKOnly, "Efiling Error")
        End Try
        _efileForms.SetOtherFormsEnable(True)
        ' Form and payer are read first because clearing and restoring the form index, which makes
        ' the form combo raise its selection change again, can replace the payer list, after which
        ' the payer is put back.
        Dim form = _efileForms.cboForm.SelectedIndex
        Dim payer = _efileForms.cboPayer.SelectedValue
        _efileForms.cboForm.SelectedIndex = -1
        _efileForms.cboForm.SelectedIndex = form
        If payer IsNot Nothing Then _efileForms.cboPayer.SelectedValue = payer
        Close()
    End Sub

    Private Shared Function PartnerSite() As String
        Dim ds = Utilities.DBUtils.ExecuteDataset(Configuration.ConfigurationManager.ConnectionStrings("TaxSoftwareConnection").ToString, CommandType.StoredProcedure, "GetPreparer")
        Return ds.Tables(0).Rows(0)("PartnerSite").ToString
    End Function
End Class
