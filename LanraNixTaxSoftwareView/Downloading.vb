Imports LanraNix.TaxSoftware.UpdateCheck
Imports System.ComponentModel
Public Class Downloading
    Private checker As UpdateChecker
    Public ByUser As Boolean = True
    Private _finished As Boolean = False

    Sub New(Version As String, ProductId As Integer)
        InitializeComponent()
        checker = New UpdateChecker(Version, ProductId)
        ' Add any initialization after the InitializeComponent() call.
        AddHandler checker.DownloadFileCompleted, AddressOf DownloadFileCompleted
        AddHandler checker.DownloadProgressChanged, AddressOf DownloadProgressChanged
        Try
            checker.PerformCheckAsynch()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Downloading_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    Private Sub DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        ' Shows the form on the first progress report; later reports leave it visible.
        Me.Show()
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ' Percent of bytes received, e.g. 512 of 2048 bytes gives 25.
        If e.TotalBytesToReceive > 0 Then
            ProgressBar1.Value = CInt((e.BytesReceived / e.TotalBytesToReceive) * 100)
        End If
    End Sub
    Private Sub DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.UserState Is Nothing Then
            ByUser = False
            _finished = True
            ' Close raises no FormClosed on a form never shown, nor under Mono on a disabled one or
            ' while a modal dialog is open; the install prompt hangs on FormClosed.
            Hide()
            OnFormClosed(New FormClosedEventArgs(CloseReason.None))
            Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Cancels every close, by the user or by code, until the download has completed.
    ''' </summary>
    Private Sub Downloading_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If _finished Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub
End Class
