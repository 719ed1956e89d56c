Imports System.IO
Imports MySqlConnector

Namespace ViewModel
    ''' <summary>
    ''' Backs the database's tables (structure and data) up to a file of SQL with MariaDB's mysqldump
    ''' and restores them from one with the mysql client; views and procedures ship with the program
    ''' and stay. The database, server and user come from the connection string.
    ''' </summary>
    Public Class BackupRestoreVm
        Inherits _BaseVM

        Public ReadOnly Property BackupPath As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Backup")
            End Get
        End Property

        Public ReadOnly Property BackupHelpTopic As String
            Get
                Return "Backup_Restore.htm"
            End Get
        End Property

        Public Function BackupLocalDb(ByVal fileName As String) As String
            Dim db As New MySqlConnectionStringBuilder(ConnectionString)
            Dim tables = GetTable("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_TYPE = 'BASE TABLE'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)
            Dim result = RunClient("mysqldump", "--single-transaction --skip-triggers --no-tablespaces --add-drop-table --result-file=""" & fileName & """ " & db.Database & " " & String.Join(" ", tables), Nothing)
            If result <> String.Empty Then Return "Backup failed: " & result
            Return "The database was backed up to " & fileName & "."
        End Function

        ''' <summary>
        ''' Returns "" when the file could not be restored.
        ''' </summary>
        Public Function RestoreLocalDb(ByVal fileName As String) As String
            Dim db As New MySqlConnectionStringBuilder(ConnectionString)
            If Not File.Exists(fileName) Then Return String.Empty
            Dim result = RunClient("mysql", db.Database, fileName)
            Return If(result = String.Empty, "Restored from " & fileName & ".", String.Empty)
        End Function

        ''' <summary>
        ''' Runs a MariaDB client program with the server and user of the connection string (the
        ''' password through MYSQL_PWD), feeding it inputFile when given; returns its error text or "".
        ''' </summary>
        Private Shared Function RunClient(ByVal program As String, ByVal arguments As String, ByVal inputFile As String) As String
            Dim db As New MySqlConnectionStringBuilder(ConnectionString)
            Dim info As New ProcessStartInfo(program, "--host=" & db.Server & " --port=" & db.Port & " --user=" & db.UserID & " " & arguments) With {
                .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardInput = inputFile IsNot Nothing, .CreateNoWindow = True}
            info.EnvironmentVariables("MYSQL_PWD") = db.Password
            Try
                Using p = Process.Start(info)
                    Dim errors = p.StandardError.ReadToEndAsync()
                    If inputFile IsNot Nothing Then
                        Using reader As New StreamReader(inputFile)
                            Dim line As String = reader.ReadLine()
                            Do While line IsNot Nothing
                                p.StandardInput.WriteLine(line)
                                line = reader.ReadLine()
                            Loop
                        End Using
                        p.StandardInput.Close()
                    End If
                    p.WaitForExit()
                    Return If(p.ExitCode = 0, String.Empty, errors.Result.Trim & " (exit " & p.ExitCode & ")")
                End Using
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function
    End Class
End Namespace
