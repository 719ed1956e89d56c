Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware.Enums

''' <summary>
''' The Reports dialog: the master database, payer/recipient, summary and totals reports, chosen with the
''' form and payer they need and shown in the report viewer.
''' </summary>
Public Class Reports

    Private ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New(ByVal currentMdiHostVm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = currentMdiHostVm
        ' aca is true only in the ACA edition. It drops Totals Report and keeps only form keys
        ' starting with 1095, while other editions keep every key that does not. For example,
        ' 1095-C is listed only in ACA, and 1099-R only outside it.
        Dim aca = _BaseVM.SoftwareVersion = ApplicationPermissionEnum.ACA
        cboReports.Items.Add("Master Database Report")
        cboReports.Items.Add(If(_BaseVM.SoftwareVersion = ApplicationPermissionEnum.Standard, "Company/Employee Report", "Payer/Recipient Report"))
        cboReports.Items.Add("Summary Report")
        If Not aca Then cboReports.Items.Add("Totals Report")
        For Each form In CrystalViewerVM.FormTables.Keys.Where(Function(f) f.StartsWith("1095") = aca)
            cboForm.Items.Add(form)
        Next
        ' All is a plain string at index 0, so the TryCast in cmdView_Click gives Nothing for it
        ' and the report is not limited to one payer.
        cboPayer.Items.Add("All")
        For Each filer In _currMdiHostVm.Filers
            cboPayer.Items.Add(filer)
        Next
        cboPayer.DisplayMember = "EntityName1"
        cboPayer.SelectedIndex = 0
        ' Run once here so the extra choices match the still-empty report box: with no report
        ' text, both the form and payer choices are hidden.
        cboReports_SelectedValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Offers the form choice for the summary and totals reports and the payer choice for all but the master report.</summary>
    Public Sub cboReports_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboReports.SelectedValueChanged
        Dim perForm = cboReports.Text = "Summary Report" OrElse cboReports.Text = "Totals Report"
        lblForm.Visible = perForm
        cboForm.Visible = perForm
        ' A form starting with 1095 is cleared when Totals Report is chosen, so cmdView_Click then
        ' asks for a tax form again.
        If cboReports.Text = "Totals Report" AndAlso cboForm.Text.StartsWith("1095") Then cboForm.SelectedIndex = -1
        Dim perPayer = cboReports.Text <> "Master Database Report" AndAlso cboReports.Text <> ""
        lblPayer.Visible = perPayer
        cboPayer.Visible = perPayer
    End Sub

    Private Sub cmdView_Click(sender As Object, e As EventArgs) Handles cmdView.Click
        If cboReports.Text = "" Then
            MsgBox("Please select a report.", MsgBoxStyle.Information, Text)
            Exit Sub
        End If
        If cboForm.Visible AndAlso cboForm.Text = "" Then
            MsgBox("Please select a tax form.", MsgBoxStyle.Information, Text)
            Exit Sub
        End If
        Dim filer = TryCast(cboPayer.SelectedItem, FilerVm)
        ' StrWhere holds the filer Id only when the payer box is showing and a filer rather than
        ' All is picked. StrTaxForm is empty whenever the form box is hidden.
        Dim vm As New CrystalViewerVM With {.StrReport = cboReports.Text, .StrTaxForm = If(cboForm.Visible, cboForm.Text, ""),
                                            .StrWhere = If(filer Is Nothing OrElse Not cboPayer.Visible, "", filer.Id.ToString()), .StrSort = ""}
        vm.LoadReport()
        Dim viewer As New CrystalViewer With {.Report = vm.StrReport, .Form = vm.StrTaxForm, .Copy = ""}
        viewer.ShowDialog()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
