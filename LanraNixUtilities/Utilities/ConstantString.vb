Imports System.IO

Namespace Utilities

    Public Class ConstantString

        Public Shared ReadOnly Property UpdateScriptFilePath As String
            Get
                ' The path ends with a directory separator, so appending UpdateScriptFileName
                ' gives the full path of the script.
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Script_Update") & Path.DirectorySeparatorChar
            End Get
        End Property

        Public Shared ReadOnly Property UpdateScriptFileName As String = "UpdateDb.sql"

    End Class

End Namespace
