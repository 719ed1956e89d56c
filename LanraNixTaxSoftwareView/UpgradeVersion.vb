Imports LanraNix.TaxSoftware.ViewModel

Public Class UpgradeVersion

    Private ReadOnly _currMdiHostVm As MdiHostVM
    Private ReadOnly _host As Form

    Public Sub New(ByVal vm As MdiHostVM, ByVal host As Form)
        InitializeComponent()
        _currMdiHostVm = vm
        _host = host
    End Sub

    ''' <summary>
    ''' Asks the vendor's purchase service whether the upgrade is paid; once it is, the host's
    ''' Upgrade item goes, as it does at start for the XL version.
    ''' </summary>
    Private Sub cmdUpgrade_Click(sender As Object, e As EventArgs) Handles cmdUpgrade.Click
        If Not _currMdiHostVm.HaveInternetConnection Then
            Dim noConn As New NoConnection()
            noConn.lbRegister.Visible = False
            noConn.ShowDialog()
            Return
        End If
        If New RegistrationVM().UpgradeToXL() Then
            Dim host = TryCast(_host, MdiHost)
            If host IsNot Nothing Then
                host.mnuUpgradeToXL.Visible = False
                host.mnuDivider5.Visible = False
            End If
            MsgBox("Your software is upgraded to the XL version.", MsgBoxStyle.Information, Text)
            Close()
        Else
            MsgBox("The purchase of the XL version has not been paid. Please complete your purchase, then click Upgrade again.", MsgBoxStyle.Exclamation, Text)
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

End Class
