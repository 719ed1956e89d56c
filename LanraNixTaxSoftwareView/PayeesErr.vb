Imports LanraNix.TaxSoftware.ViewModel

''' <summary>
''' The rows refused by the Excel imports: pick an error list (all payers or one payer) from the
''' drop-down, see it in the grid, View/Print shows it in the report viewer.
''' </summary>
Public Class PayeesErr

    Private ReadOnly _currMdiHostVm As MdiHostVM

    Public Sub New(ByVal vm As MdiHostVM)
        InitializeComponent()
        _currMdiHostVm = vm
    End Sub

    Private Sub PayeesErr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboList.DisplayMember = "Name"
        cboList.ValueMember = "FilerId"
        cboList.DataSource = _BaseExcelImport.GetErrorLists()
    End Sub

    Private Sub cboList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboList.SelectedIndexChanged
        If cboList.SelectedValue Is Nothing OrElse TypeOf cboList.SelectedValue Is DataRowView Then Return
        dgvErrors.DataSource = _BaseExcelImport.GetErrorList(CInt(cboList.SelectedValue))
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If dgvErrors.DataSource Is Nothing Then Return
        CrystalViewerVM.Dt = CType(dgvErrors.DataSource, DataTable)
        CrystalViewerVM.Dt2 = New DataTable("Dt2")
        Dim o As New CrystalViewer With {.Form = String.Empty, .Report = "Error", .Copy = String.Empty}
        o.ShowDialog()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
