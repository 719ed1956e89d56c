Namespace Utilities.View.WinForms

    ''' <summary>
    ''' File dialogs; each returns the chosen path or "" when cancelled.
    ''' </summary>
    Public Class OpenFileDialogUtil

        Public Shared Function OpenFileDialogExcel(ByVal title As String, ByVal initialDir As String) As String
            ' Opening lists both .xlsx and .xls workbooks, while saving below offers .xlsx only.
            Return ShowDialog(New OpenFileDialog(), title, initialDir, "Excel files (*.xlsx;*.xls)|*.xlsx;*.xls", "")
        End Function

        Public Shared Function SaveFileDialogExcel(ByVal formName As String, ByVal title As String, ByVal initialDir As String) As String
            Dim path = ShowDialog(New SaveFileDialog(), title, initialDir, "Excel files (*.xlsx)|*.xlsx", formName)
            ' A confirmed path is passed with formName to ExcelUtil.WriteTemplate before
            ' returning; formName also pre-fills the suggested file name, and a cancel calls
            ' nothing.
            If path <> "" Then ExcelUtil.WriteTemplate(path, formName)
            Return path
        End Function

        Public Shared Function OpenFileDialogBackupDb(ByVal title As String, ByVal initialDir As String) As String
            Return ShowDialog(New OpenFileDialog(), title, initialDir, "Backup files (*.bak;*.sql)|*.bak;*.sql|All files (*.*)|*.*", "")
        End Function

        Private Shared Function ShowDialog(ByVal dlg As FileDialog, ByVal title As String, ByVal initialDir As String, ByVal filter As String, ByVal fileName As String) As String
            ' The Using block disposes the dialog each caller passes in, so a dialog instance must
            ' not be reused after this call.
            Using dlg
                dlg.Filter = filter
                dlg.FileName = fileName
                ' An empty title or folder keeps the dialog's default rather than blanking it.
                If title <> "" Then dlg.Title = title
                If initialDir <> "" Then dlg.InitialDirectory = initialDir
                Return If(dlg.ShowDialog() = DialogResult.OK, dlg.FileName, "")
            End Using
        End Function

    End Class

End Namespace
