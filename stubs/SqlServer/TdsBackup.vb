' Stand-in for SQL Server for this project: BACKUP DATABASE / RESTORE DATABASE, done as pg_dump / psql of the
' database's PostgreSQL schema into the file the client names (a Windows drive path D:\x\y.bak lies under BackupFolder/D/x).
Imports System.Diagnostics
Imports System.IO
Imports System.Text.RegularExpressions
Imports Npgsql

Public Module TdsBackup
    ''' <summary>Runs a BACKUP or RESTORE statement; Nothing when the text is neither.</summary>
    Public Function TryRun(sql As String, params As List(Of SqlParam)) As List(Of StatementResult)
        ' Options after the device, such as WITH INIT or WITH REPLACE, are ignored here, whereas
        ' SQL Server applies them.
        Dim m = Regex.Match(sql, "^\s*(BACKUP|RESTORE)\s+DATABASE\s+(\S+)\s+(?:TO|FROM)\s+DISK\s*=\s*(N?'[^']*'|@\w+)", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Nothing
        Dim db = Resolve(m.Groups(2).Value, params).Trim("["c, "]"c)
        Dim device = Resolve(m.Groups(3).Value, params), file = MapPath(device)
        Dim schema = db.ToLowerInvariant()
        If m.Groups(1).Value.ToUpperInvariant() = "BACKUP" Then
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
            ' The file is a pg_dump script of one schema, not a SQL Server backup set, so SQL
            ' Server itself could not restore it.
            Run("pg_dump", "-n", schema, "-f", file)
        Else
            If Not IO.File.Exists(file) Then Throw New StandInSqlException("Cannot open backup device '" & device & "'. Operating system error 2(The system cannot find the file specified.).", 3201)
            Run("psql", "-v", "ON_ERROR_STOP=1", "-q", "-c", "DROP SCHEMA IF EXISTS """ & schema & """ CASCADE", "-f", file)
        End If
        Return New List(Of StatementResult)
    End Function

    Private Function Resolve(token As String, params As List(Of SqlParam)) As String
        If token.StartsWith("@") Then
            Dim p = params.FirstOrDefault(Function(x) String.Equals(x.Name, token, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then Throw New StandInSqlException("Must declare the scalar variable """ & token & """.", 137)
            Return Convert.ToString(p.Value)
        End If
        Return token.TrimStart("N"c).Trim("'"c)
    End Function

    Public Function MapPath(file As String) As String
        file = file.Replace("\"c, "/"c)
        If file.Length >= 2 AndAlso file(1) = ":"c Then Return Path.Combine(BackupFolder, file.Substring(0, 1), file.Substring(2).TrimStart("/"c))
        If file.StartsWith("//") Then Return Path.Combine(BackupFolder, file.TrimStart("/"c))
        Return file
    End Function

    Private Sub Run(tool As String, ParamArray args As String())
        Dim b As New NpgsqlConnectionStringBuilder(PgConnectionString)
        Dim psi As New ProcessStartInfo(Path.Combine(PgBin, tool), args) With {.RedirectStandardError = True, .UseShellExecute = False}
        psi.Environment("PGHOST") = b.Host : psi.Environment("PGPORT") = b.Port.ToString()
        psi.Environment("PGUSER") = b.Username : psi.Environment("PGDATABASE") = b.Database
        If b.Password IsNot Nothing Then psi.Environment("PGPASSWORD") = b.Password
        Using p = Process.Start(psi)
            Dim errText = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New StandInSqlException(tool & " failed: " & errText.Trim(), 3013)
        End Using
    End Sub
End Module
