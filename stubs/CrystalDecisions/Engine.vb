' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine). No .rpt layout exists: a report is the
' data given to it, written as plain text lines on printed pages, in the viewer and in exported files.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _tables As New List(Of DataTable)

        Public ReadOnly Property ReportDefinition As New ReportDefinition()
        Public ReadOnly Property PrintOptions As New PrintOptions()

        Public Sub SetDataSource(table As DataTable)
            _tables.Clear()
            _tables.Add(table)
        End Sub

        Public Sub SetDataSource(dataSet As DataSet)
            _tables.Clear()
            _tables.AddRange(dataSet.Tables.Cast(Of DataTable)())
        End Sub

        ''' <summary>Lets go of the data given to the report.</summary>
        Public Sub Close()
            _tables.Clear()
        End Sub

        ''' <summary>Rows given as objects (such as entity lists) become a table of their public properties.</summary>
        Public Sub SetDataSource(enumerable As IEnumerable)
            Dim table As New DataTable()
            For Each item In enumerable
                Dim props = item.GetType().GetProperties()
                If table.Columns.Count = 0 Then
                    For Each prop In props
                        table.Columns.Add(prop.Name, GetType(Object))
                    Next
                End If
                table.Rows.Add(props.Select(Function(p) p.GetValue(item)).ToArray())
            Next
            SetDataSource(table)
        End Sub

        ''' <summary>
        ''' The one routine that turns a report into text: its name, then every record's non-empty fields.
        ''' </summary>
        Friend Function TextLines() As List(Of String)
            Dim lines As New List(Of String) From {Me.GetType().Name}
            For Each table In _tables
                For Each row As DataRow In table.Rows
                    lines.Add("")
                    For Each column As DataColumn In table.Columns
                        Dim value = row(column).ToString()
                        If value <> "" Then lines.Add(column.ColumnName & ": " & value)
                    Next
                Next
            Next
            Return lines
        End Function

        ''' <summary>
        ''' Prints the text lines to PrintOptions.PrinterName (the default printer when empty). Offsets are twips:
        ''' the page top margin plus the GroupHeaderSection1 height from the top, the page left margin from the left.
        ''' Page numbers 0 print all pages.
        ''' </summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Dim lines = TextLines()
            Dim margins = PrintOptions.PageMargins
            Dim top = (margins.topMargin + ReportDefinition.Sections("GroupHeaderSection1").Height) / 20.0F
            Dim left = margins.leftMargin / 20.0F
            Dim index = 0, page = 0
            Using doc As New PrintDocument(), font As New Font(FontFamily.GenericMonospace, 10)
                doc.DocumentName = Me.GetType().Name
                If PrintOptions.PrinterName <> "" Then doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(Math.Max(nCopies, 1))
                doc.PrinterSettings.Collate = collated
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        e.Graphics.PageUnit = GraphicsUnit.Point ' 20 twips; page bounds are 1/100 inch
                        Dim lineHeight = font.GetHeight(e.Graphics)
                        Dim perPage = Math.Max(1, CInt(Math.Floor((e.PageBounds.Height * 0.72F - top - margins.bottomMargin / 20.0F) / lineHeight)))
                        page += 1
                        If page = 1 AndAlso startPageN > 1 Then
                            index = (startPageN - 1) * perPage
                            page = startPageN
                        End If
                        Dim y = top
                        For i = index To Math.Min(index + perPage, lines.Count) - 1
                            e.Graphics.DrawString(lines(i), font, Brushes.Black, left, y)
                            y += lineHeight
                        Next
                        index += perPage
                        e.HasMorePages = index < lines.Count AndAlso (endPageN <= 0 OrElse page < endPageN)
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>Writes the text lines to a file, whatever the format asked for.</summary>
        Public Sub ExportToDisk(formatType As ExportFormatType, fileName As String)
            File.WriteAllLines(fileName, TextLines())
        End Sub
    End Class

    ''' <summary>Base of the typed report wrappers; the resource names point at layouts that do not exist.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class PrintOptions
        Private _margins As New CrystalDecisions.Shared.PageMargins With {.topMargin = 360, .leftMargin = 360, .rightMargin = 360, .bottomMargin = 360}

        Public Property PrinterName As String = ""

        Public ReadOnly Property PageMargins As CrystalDecisions.Shared.PageMargins
            Get
                Return _margins
            End Get
        End Property

        Public Sub ApplyPageMargins(margins As CrystalDecisions.Shared.PageMargins)
            _margins = margins
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    ''' <summary>
    ''' Without layouts every report has the seven sections of a grouped layout, so the wrappers' index
    ''' accessors and the names "GroupHeaderSection1"/"GroupFooterSection1" always find a section.
    ''' </summary>
    Public Class Sections
        Private ReadOnly _list As New List(Of Section)

        Friend Sub New()
            For Each name In {"ReportHeaderSection1", "PageHeaderSection1", "GroupHeaderSection1", "DetailSection1", "GroupFooterSection1", "ReportFooterSection1", "PageFooterSection1"}
                _list.Add(New Section(name))
            Next
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Section
            Get
                Return _list.Find(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Section
        Public ReadOnly Property Name As String
        ''' <summary>Twips.</summary>
        Public Property Height As Integer

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

End Namespace
