Imports LanraNix.TaxSoftware.ViewModel

Public Class AboutSoftware

    ''' <summary>
    ''' The title comes from the loaded settings and the version from the running application's
    ''' product version.
    ''' </summary>
    Private Sub AboutSoftware_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblTitle.Text = _BaseVM.SoftwareTitle
        lblVersion.Text = "Version " & Application.ProductVersion
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Close()
    End Sub

End Class
