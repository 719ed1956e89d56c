Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports LanraNix.TaxSoftware.ViewModel

Namespace UpdateCheck

    ''' <summary>
    ''' Asks the update server (https://&lt;Preparer.PartnerSite&gt;/update/latest?version=&amp;product=) for the newest
    ''' installer's file name ("" = nothing newer) and downloads it into Updates\ next to the exe.
    ''' </summary>
    Public Class UpdateChecker

        Private ReadOnly _version As String
        Private ReadOnly _productId As Integer
        Private WithEvents _client As WebClient

        Public Property NewVersionFile As String = String.Empty

        Public Event DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        Public Event DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)

        Public Sub New(ByVal version As String, ByVal productId As Integer)
            _version = version
            _productId = productId
        End Sub

        Private Function ServerUrl() As String
            Return _BaseVM.VendorSite() & "update/"
        End Function

        Public Sub CheckNewVersion()
            Using client As New WebClient()
                NewVersionFile = client.DownloadString(ServerUrl() & "latest?version=" & Uri.EscapeDataString(_version) & "&product=" & _productId).Trim()
            End Using
        End Sub

        ''' <summary>
        ''' Checks and, when there is a newer installer, downloads it; the download raises the two events.
        ''' </summary>
        Public Sub PerformCheckAsynch()
            CheckNewVersion()
            If NewVersionFile = "" Then Return
            Dim dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Updates")
            Directory.CreateDirectory(dir)
            _client = New WebClient()
            _client.DownloadFileAsync(New Uri(ServerUrl() & "files/" & Uri.EscapeDataString(NewVersionFile)), Path.Combine(dir, NewVersionFile))
        End Sub

        Private Sub Client_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles _client.DownloadProgressChanged
            RaiseEvent DownloadProgressChanged(Me, e)
        End Sub

        Private Sub Client_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles _client.DownloadFileCompleted
            RaiseEvent DownloadFileCompleted(Me, e)
        End Sub

    End Class

End Namespace
