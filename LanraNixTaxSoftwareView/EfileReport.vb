Imports LanraNix.TaxSoftware.ViewModel
Imports LanraNix.TaxSoftware

Public Class EfileReport
    Private form As String
    Private _VM As New ViewModel.EfileReportVm
    Private _Viewer As New ViewModel.CrystalViewerVM
    Public Sub New(ByVal FormType As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Assigned before CompanyList, which filters payers by this form type.
        form = FormType
        CompanyList()
    End Sub

    Private Sub EfileReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono draws the controls larger than the designer's fixed window size; the window takes their size.
        MaximumSize = Size.Empty : ClientSize = New Size(cmdClose.Right + dgvEfile.Left, cmdClose.Bottom + dgvEfile.Left)
    End Sub

    Private Sub CompanyList()
        cboPayer.DisplayMember = "EntityName1"
        cboPayer.ValueMember = "Id"
        ' Display and value members are set before binding, because binding raises
        ' SelectedIndexChanged and ErrorList then reads SelectedValue as the payer Id.
        cboPayer.DataSource = _VM.GetFilterByFormType(form)
    End Sub

    Private Sub ErrorList()
        dgvEfile.DataSource = _VM.GetEmployeeEfileByFilter(form, cboPayer.SelectedValue.ToString)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If cboPayer.SelectedValue Is Nothing Then Exit Sub
        With _Viewer
            .StrTaxForm = form
            .StrReport = "Efile"
            .StrWhere = cboPayer.SelectedValue.ToString
            .StrSort = ""
            .LoadReport()
        End With
        Using o As New CrystalViewer With {.Form = String.Empty, .Report = "Efile", .Copy = String.Empty}
            o.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Also fires when the payer list is first bound.
    ''' </summary>
    Private Sub cboPayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPayer.SelectedIndexChanged
        ErrorList()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        ' Closed before it is disposed: under Mono only closing a modal dialog enables its owner again.
        MyBase.Close()
        MyBase.Dispose()
    End Sub
End Class
