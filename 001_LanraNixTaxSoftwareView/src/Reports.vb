Imports LanraNix.TaxSoftware.ViewModel

Public Class Reports

    Private ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New(ByVal vm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = vm
        cboReports.Items.AddRange({"Master Database Report", "Payer/Recipient Report", "Summary Report", "Totals Report"})
    End Sub

    Public Sub cboReports_SelectedValueChanged(sender As Object, e As EventArgs)
        Throw New NotImplementedException("issue 11")
    End Sub

    Private Sub cmdPreview_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click
        cboReports_SelectedValueChanged(sender, e)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
