Imports System.IO

Namespace ViewModel

    Partial Public Class RolloverDataVM

        ''' <summary>
        ''' The prior-year data file (w2016.mdb in Setting.PriorVersion_DirectoryName) while it has not been
        ''' imported (Setting.Status "Imported"); otherwise "NoAction".
        ''' </summary>
        Public Function CheckLastYearDataImport() As String
            Dim dt = _BaseVM.GetTable("SELECT PriorVersion_DirectoryName, Status FROM Setting ORDER BY Id LIMIT 1")
            If dt.Rows.Count = 0 OrElse dt.Rows(0)("Status").ToString() = "Imported" Then Return "NoAction"
            Dim dir = dt.Rows(0)("PriorVersion_DirectoryName").ToString()
            If dir = "" Then Return "NoAction"
            Dim dataFile = Path.Combine(dir, "w2016.mdb")
            Return If(File.Exists(dataFile), dataFile, "NoAction")
        End Function

    End Class

End Namespace
