Imports System.IO
Imports ClosedXML.Excel

Namespace Utilities
    ''' <summary>
    ''' Excel import templates and sheet reading (.xlsx through ClosedXML). The columns of each
    ''' form's template are listed in ExcelImportColumns.txt.
    ''' </summary>
    Public Class ExcelUtil
        Private Shared _columns As List(Of String())

        ''' <summary>
        ''' Header, data column and type ("s", "n", "i", "b", "d") of each template column of the
        ''' form, the recipient columns first.
        ''' </summary>
        Public Shared Function TemplateColumns(ByVal formName As String) As List(Of String())
            If _columns Is Nothing Then
                Dim list As New List(Of String())
                Using reader As New StreamReader(GetType(ExcelUtil).Assembly.GetManifestResourceStream("LanraNix.Utilities.ExcelImportColumns.txt"))
                    Do While reader.Peek >= 0
                        Dim line = reader.ReadLine()
                        If line <> String.Empty AndAlso Not line.StartsWith("#") Then list.Add(line.Split("|"c))
                    Loop
                End Using
                _columns = list
            End If
            Return _columns.Where(Function(c) c(0) = "*" OrElse c(0) = formName).Select(Function(c) c.Skip(1).ToArray).ToList
        End Function

        Public Shared Sub WriteTemplate(ByVal path As String, ByVal formName As String)
            Using book As New XLWorkbook()
                Dim sheet = book.Worksheets.Add(formName)
                Dim columns = TemplateColumns(formName)
                For i = 0 To columns.Count - 1
                    sheet.Cell(1, i + 1).Value = columns(i)(0)
                Next
                sheet.Row(1).Style.Font.Bold = True
                sheet.Columns().AdjustToContents()
                book.SaveAs(path)
            End Using
        End Sub

        ''' <summary>
        ''' The first sheet's rows under its header row, at most maxRows, as text; empty rows end it.
        ''' </summary>
        Public Shared Function ReadSheet(ByVal path As String, ByVal maxRows As Integer) As DataTable
            Dim dt As New DataTable("Excel")
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), book As New XLWorkbook(stream)
                Dim sheet = book.Worksheets.First
                Dim lastColumn = sheet.Row(1).LastCellUsed().Address.ColumnNumber
                For c = 1 To lastColumn
                    dt.Columns.Add(sheet.Cell(1, c).GetString().Trim)
                Next
                For r = 2 To maxRows + 1
                    If sheet.Row(r).IsEmpty() Then Exit For
                    Dim row = dt.NewRow
                    For c = 1 To lastColumn
                        row(c - 1) = sheet.Cell(r, c).GetFormattedString().Trim
                    Next
                    dt.Rows.Add(row)
                Next
            End Using
            Return dt
        End Function
    End Class
End Namespace
