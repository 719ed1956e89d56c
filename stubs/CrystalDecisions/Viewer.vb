' Stand-in for Crystal Reports (CrystalDecisions.Windows.Forms): the viewer shows a report's text lines read-only,
' with Print (to a printer chosen in a dialog) and Export (to a text file) buttons.
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both,
                                                    .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private _report As Object

        ''' <summary>
        ''' These options are only stored in this stub and change nothing shown, whereas the Crystal
        ''' viewer's Show… properties hide or show its toolbar buttons.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property DisplayBackgroundEdge As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property EnableRefresh As Boolean
        Public Property EnableToolTips As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ShowCopyButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowLogo As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            Dim tools As New ToolStrip With {.Dock = DockStyle.Top}
            tools.Items.Add("Print", Nothing, AddressOf PrintReport)
            tools.Items.Add("Export", Nothing, AddressOf ExportReport)
            Controls.Add(_text)
            Controls.Add(tools)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _report
            End Get
            Set(value As Object)
                _report = value
                ShowReport()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub ShowReport()
            Dim report = TryCast(_report, ReportDocument)
            _text.Lines = If(report Is Nothing, New String() {}, report.TextLines().ToArray())
        End Sub

        Private Sub PrintReport(sender As Object, e As EventArgs)
            Dim report = TryCast(_report, ReportDocument)
            If report Is Nothing Then Return
            Using dialog As New PrintDialog With {.UseEXDialog = True}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                report.PrintOptions.PrinterName = dialog.PrinterSettings.PrinterName
                report.PrintToPrinter(dialog.PrinterSettings.Copies, dialog.PrinterSettings.Collate, 0, 0)
            End Using
        End Sub

        Private Sub ExportReport(sender As Object, e As EventArgs)
            Dim report = TryCast(_report, ReportDocument)
            If report Is Nothing Then Return
            Using dialog As New SaveFileDialog With {.Filter = "Text files (*.txt)|*.txt", .FileName = report.GetType().Name & ".txt"}
                ' Export offers only a text file here, while the Crystal viewer's export lets the
                ' user pick formats such as PDF or Excel.
                If dialog.ShowDialog() = DialogResult.OK Then report.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.Text, dialog.FileName)
            End Using
        End Sub
    End Class

End Namespace
