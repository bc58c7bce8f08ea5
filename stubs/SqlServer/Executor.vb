' Part of the SQL Server stand-in for this project, handing T-SQL on to PostgreSQL:
' a Session is one client connection. It parses each batch with ScriptDom and runs its statements one by one:
' DECLARE/SET/IF/BEGIN...END/SET DATEFORMAT/USE here, every other statement translated (Translate.vb) and sent to
' PostgreSQL, where each SQL Server database (optical, SYDARA_BEN, SNC, CAS) is one schema of one database.
Imports System.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Npgsql
Imports NpgsqlTypes

Public Class Session
    Implements IDisposable

    Private ReadOnly Conn As NpgsqlConnection
    Private Tx As NpgsqlTransaction
    Private Db As String
    Private ReadOnly Vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly VarTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Params As New Dictionary(Of String, SqlParam)(StringComparer.OrdinalIgnoreCase)
    Private NameCase As Dictionary(Of String, String)
    Private KeyInfo As Boolean

    Public Sub New(pgConnectionString As String, database As String)
        Conn = New NpgsqlConnection(New NpgsqlConnectionStringBuilder(pgConnectionString) With {.IncludeErrorDetail = True}.ConnectionString)
        Conn.Open()
        If Not SetUp() Then
            Using t = Conn.BeginTransaction()
                Run("SELECT pg_advisory_xact_lock(7381)")
                If Not SetUp() Then Run(SetupSql)
                t.Commit()
            End Using
        End If
        Run("SET DateStyle = 'ISO, MDY'")
        Me.Database = If(String.IsNullOrEmpty(database), "master", database)
    End Sub

    ' schema tsql is there, in this version
    Private Function SetUp() As Boolean
        Using cmd As New NpgsqlCommand("SELECT to_regprocedure('tsql.setup_v1()') IS NOT NULL", Conn)
            Return CBool(cmd.ExecuteScalar())
        End Using
    End Function

    Public Property Database As String
        Get
            Return Db
        End Get
        Set(value As String)
            ' An unknown schema is taken silently in search_path, so USE of a missing database
            ' succeeds, where SQL Server fails with error 911; later table names then fail as
            ' invalid objects.
            Run("SET search_path TO " & Translator.Quote(value.ToLowerInvariant()) & ", tsql, public")
            Db = value : NameCase = Nothing
        End Set
    End Property

    Public ReadOnly Property InTransaction As Boolean
        Get
            Return Tx IsNot Nothing
        End Get
    End Property

    Public Sub BeginTransaction()
        If Tx Is Nothing Then Tx = Conn.BeginTransaction()
    End Sub

    Public Sub Commit()
        If Tx IsNot Nothing Then Tx.Commit() : Tx.Dispose() : Tx = Nothing
    End Sub

    Public Sub Rollback()
        If Tx IsNot Nothing Then Tx.Rollback() : Tx.Dispose() : Tx = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Tx IsNot Nothing Then Tx.Dispose() : Tx = Nothing
        Conn.Dispose()
    End Sub

    ''' <summary>Runs a db/ script: batches split on lines "GO"; creates the schema of the database if absent.</summary>
    Public Shared Sub LoadScript(pgConnectionString As String, database As String, scriptText As String)
        Using s As New Session(pgConnectionString, database)
            s.Run("CREATE SCHEMA IF NOT EXISTS " & Translator.Quote(database.ToLowerInvariant()))
            For Each batch In Regex.Split(scriptText, "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() <> "" Then s.Execute(batch, New List(Of SqlParam))
            Next
            s.Run("SELECT tsql.resync_identity(c.oid) FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = " &
                  "'" & database.ToLowerInvariant().Replace("'", "''") & "' AND c.relkind = 'r'")
        End Using
    End Sub

    ''' <summary>Runs one batch; one result per SELECT (rows) or INSERT/UPDATE/DELETE (row count).</summary>
    Public Function Execute(sql As String, params As List(Of SqlParam)) As List(Of StatementResult)
        Dim errs As IList(Of ParseError) = Nothing
        Dim script = TryCast(New TSql160Parser(True).Parse(New StringReader(sql), errs), TSqlScript)
        ' The first parse error is raised as number 102 with ScriptDom's wording, whatever its
        ' kind, where SQL Server words it itself and uses other numbers too, such as 156 near a
        ' keyword.
        If errs.Count > 0 Then Throw New StandInSqlException(errs(0).Message, 102)
        Vars.Clear() : VarTypes.Clear() : Me.Params.Clear()
        If params IsNot Nothing Then
            For Each p In params : Me.Params(If(p.Name.StartsWith("@"), p.Name, "@" & p.Name)) = p : Next
        End If
        Dim results As New List(Of StatementResult)
        Dim startTx = Tx
        ' An error rolls the open transaction back to this savepoint, so every earlier statement
        ' of the failing batch is undone too and the batch stops; SQL Server by default undoes
        ' only the failing statement and keeps the earlier ones.
        If startTx IsNot Nothing Then startTx.Save("tsql_batch")
        Try
            For Each b In script.Batches
                For Each st In b.Statements : Exec(st, results) : Next
            Next
            If startTx IsNot Nothing AndAlso Tx Is startTx Then startTx.Release("tsql_batch")
        Catch ex As Exception
            ' the transaction stays usable after an error, as in SQL Server
            If startTx IsNot Nothing AndAlso Tx Is startTx Then startTx.Rollback("tsql_batch")
            If TypeOf ex Is PostgresException Then Throw ToSqlError(CType(ex, PostgresException), sql)
            If TypeOf ex Is StandInSqlException Then Throw
            Throw New StandInSqlException(ex.Message)
        End Try
        Return results
    End Function

    Private Sub Exec(st As TSqlStatement, results As List(Of StatementResult))
        Select Case True
            Case TypeOf st Is DeclareVariableStatement
                For Each d In CType(st, DeclareVariableStatement).Declarations
                    VarTypes(d.VariableName.Value) = Translator.PgType(d.DataType, 1)
                    Vars(d.VariableName.Value) = DBNull.Value
                    If d.Value IsNot Nothing Then Assign(d.VariableName.Value, d.Value)
                Next
            Case TypeOf st Is SetVariableStatement
                Dim sv = CType(st, SetVariableStatement)
                Assign(sv.Variable.Name, sv.Expression)
            Case TypeOf st Is IfStatement
                Dim i = CType(st, IfStatement)
                Dim tr As New Translator(i.Predicate)
                If CInt(Scalar(tr, "SELECT CASE WHEN " & tr.Render(i.Predicate) & " THEN 1 ELSE 0 END")) = 1 Then
                    Exec(i.ThenStatement, results)
                ElseIf i.ElseStatement IsNot Nothing Then
                    Exec(i.ElseStatement, results)
                End If
            Case TypeOf st Is BeginEndBlockStatement
                For Each s In CType(st, BeginEndBlockStatement).StatementList.Statements : Exec(s, results) : Next
            Case TypeOf st Is SetCommandStatement
                For Each c In CType(st, SetCommandStatement).Commands.OfType(Of GeneralSetCommand)()
                    ' Only DATEFORMAT is acted on; any other general SET, such as LANGUAGE or
                    ' DATEFIRST, is accepted and changes nothing, where SQL Server applies it.
                    If c.CommandType = GeneralSetCommandType.DateFormat Then
                        Run("SET DateStyle = 'ISO, " & CType(c.Parameter, Literal).Value.ToUpperInvariant().Replace("'", "") & "'")
                    End If
                Next
            Case TypeOf st Is PredicateSetStatement
                ' SET NO_BROWSETABLE ON: the client wants base tables and keys of the result columns; other SETs: nothing to do
                Dim ps = CType(st, PredicateSetStatement)
                If ps.Options.HasFlag(SetOptions.NoBrowsetable) Then KeyInfo = ps.IsOn
            Case TypeOf st Is SetIdentityInsertStatement
                ' explicit values go in anyway (GENERATED BY DEFAULT); OFF moves the counter past them
                Dim si = CType(st, SetIdentityInsertStatement)
                ' SQL Server refuses an explicit value in an identity column while IDENTITY_INSERT
                ' is OFF (error 544); here ON has no effect at all.
                If Not si.IsOn Then
                    Dim tr As New Translator(si.Table)
                    Run("SELECT tsql.resync_identity('" & tr.Render(si.Table).Replace("'", "''") & "')")
                End If
            ' PRINT sends nothing back to the client, where SQL Server returns its text as an
            ' informational message.
            Case TypeOf st Is PrintStatement
            Case TypeOf st Is UseStatement
                Database = CType(st, UseStatement).DatabaseName.Value
            Case TypeOf st Is CreateDatabaseStatement
                ' An existing database gives no error here, where SQL Server refuses with error
                ' 1801; only the schema is made.
                Run("CREATE SCHEMA IF NOT EXISTS " & Translator.Quote(CType(st, CreateDatabaseStatement).DatabaseName.Value.ToLowerInvariant()))
            ' Nesting is not counted: a second BEGIN TRANSACTION is ignored, the first COMMIT
            ' commits everything, and COMMIT or ROLLBACK with none open does nothing, where SQL
            ' Server counts @@TRANCOUNT and raises errors 3902 and 3903.
            Case TypeOf st Is BeginTransactionStatement
                BeginTransaction()
            Case TypeOf st Is CommitTransactionStatement
                Commit()
            Case TypeOf st Is RollbackTransactionStatement
                Rollback()
            Case TypeOf st Is CreateTableStatement
                CreateTable(CType(st, CreateTableStatement))
            Case TypeOf st Is SelectStatement
                Dim sel = CType(st, SelectStatement)
                Dim tr As New Translator(sel)
                For Each u In tr.Unions : MatchUnionTypes(u, tr) : Next
                results.Add(Query(tr, tr.Render(sel)))
            Case TypeOf st Is InsertStatement, TypeOf st Is UpdateStatement, TypeOf st Is DeleteStatement
                Dim tr As New Translator(st)
                Using cmd = Command(tr.Render(st), tr.ParamNames)
                    results.Add(New StatementResult With {.RowCount = cmd.ExecuteNonQuery()})
                End Using
            Case Else
                Dim tr As New Translator(st)
                Using cmd = Command(tr.Render(st), tr.ParamNames) : cmd.ExecuteNonQuery() : End Using
        End Select
    End Sub

    ' SET @v = expr: the value is read back from PostgreSQL in the declared type
    Private Sub Assign(name As String, expr As ScalarExpression)
        If Not VarTypes.ContainsKey(name) Then Throw New StandInSqlException("Must declare the scalar variable """ & name & """.", 137)
        Dim tr As New Translator(expr)
        Vars(name) = Scalar(tr, "SELECT CAST((" & tr.Render(expr) & ") AS " & VarTypes(name) & ")")
    End Sub

    Private Function Scalar(tr As Translator, sql As String) As Object
        Using cmd = Command(sql, tr.ParamNames)
            Dim v = cmd.ExecuteScalar()
            Return If(v, DBNull.Value)
        End Using
    End Function

    Private Sub Run(sql As String)
        Using cmd As New NpgsqlCommand(sql, Conn) : cmd.ExecuteNonQuery() : End Using
    End Sub

    Private Function Query(tr As Translator, sql As String) As StatementResult
        Dim r As New StatementResult With {.IsQuery = True, .Columns = New List(Of ResultColumn), .Rows = New List(Of Object()), .RowCount = -1}
        DeclaredName("", tr.Tables)   ' loads the declared names now: no other command may run while the reader is open
        Using cmd = Command(sql, tr.ParamNames), rd = cmd.ExecuteReader(If(KeyInfo, CommandBehavior.KeyInfo, CommandBehavior.Default))
            Dim conv(rd.FieldCount - 1) As Boolean
            For i = 0 To rd.FieldCount - 1
                Dim pgName = rd.GetName(i), t = rd.GetFieldType(i)
                Dim name = If(pgName = "?column?", "", If(tr.OutputNames.Contains(pgName), pgName, Nothing))
                If name Is Nothing AndAlso Not tr.WrittenNames.TryGetValue(pgName, name) Then name = DeclaredName(pgName, tr.Tables)
                If t Is GetType(Long) AndAlso tr.SumNames.Contains(pgName) Then t = GetType(Integer) : conv(i) = True
                If t Is GetType(DateOnly) Then t = GetType(DateTime) : conv(i) = True
                If t Is GetType(TimeOnly) Then t = GetType(TimeSpan) : conv(i) = True
                r.Columns.Add(New ResultColumn With {.Name = name, .ClrType = t})
            Next
            If KeyInfo Then
                Dim cs = rd.GetColumnSchema()
                For i = 0 To cs.Count - 1
                    r.Columns(i).BaseTable = cs(i).BaseTableName
                    r.Columns(i).IsKey = cs(i).IsKey.GetValueOrDefault()
                Next
            End If
            While rd.Read()
                Dim row(rd.FieldCount - 1) As Object
                rd.GetValues(row)
                For i = 0 To row.Length - 1
                    If Not conv(i) OrElse row(i) Is DBNull.Value Then Continue For
                    If TypeOf row(i) Is DateOnly Then
                        row(i) = CType(row(i), DateOnly).ToDateTime(TimeOnly.MinValue)
                    ElseIf TypeOf row(i) Is TimeOnly Then
                        row(i) = CType(row(i), TimeOnly).ToTimeSpan()
                    Else
                        row(i) = CInt(row(i))
                    End If
                Next
                r.Rows.Add(row)
            End While
        End Using
        r.RowCount = r.Rows.Count
        Return r
    End Function

    ' a column from SELECT *: its name as declared in CREATE TABLE (by "table.column", else by column alone)
    Private Function DeclaredName(pgName As String, tables As List(Of String)) As String
        If NameCase Is Nothing Then
            NameCase = New Dictionary(Of String, String)
            Using cmd As New NpgsqlCommand("SELECT table_name, column_name FROM tsql.declared_columns ORDER BY schema_name = $1", Conn)
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = Db.ToLowerInvariant()})
                Using rd = cmd.ExecuteReader()
                    While rd.Read()
                        NameCase(rd.GetString(0) & "." & rd.GetString(1).ToLowerInvariant()) = rd.GetString(1)
                        NameCase(rd.GetString(1).ToLowerInvariant()) = rd.GetString(1)
                    End While
                End Using
            End Using
        End If
        Dim n As String = Nothing
        For Each t In tables
            If NameCase.TryGetValue(t & "." & pgName, n) Then Return n
        Next
        Return If(NameCase.TryGetValue(pgName, n), n, pgName)
    End Function

    Private Function Command(sql As String, names As List(Of String)) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(sql, Conn)
        If Environment.GetEnvironmentVariable("TSQL_DEBUG") = "1" Then Console.Error.WriteLine("PG> " & sql)
        Dim blank = False
        For Each n In names
            Dim v As Object = Nothing, p As SqlParam = Nothing, typeName = ""
            If Vars.TryGetValue(n, v) Then
            ElseIf Params.TryGetValue(n, p) Then
                v = p.Value : typeName = If(p.SqlTypeName, "").ToLowerInvariant()
            ElseIf n.EndsWith("'") Then
                v = n.Trim("N"c, "'"c)   ' a blank literal (Translator): read as the type it is stored into
            Else
                cmd.Dispose()
                Throw New StandInSqlException("Must declare the scalar variable """ & n & """.", 137)
            End If
            Dim np As New NpgsqlParameter
            If v Is Nothing OrElse v Is DBNull.Value Then
                np.NpgsqlDbType = NpgsqlDbType.Unknown : np.Value = DBNull.Value
            ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
                ' untyped, so that PostgreSQL reads it as the type the statement wants (SQL Server converts too)
                np.NpgsqlDbType = NpgsqlDbType.Unknown : np.Value = v.ToString()
                blank = blank OrElse v.ToString().Trim() = ""
            ElseIf TypeOf v Is DateTime Then
                np.NpgsqlDbType = If(typeName = "date", NpgsqlDbType.Date, NpgsqlDbType.Timestamp)
                np.Value = DateTime.SpecifyKind(CDate(v), DateTimeKind.Unspecified)
            ElseIf TypeOf v Is TimeSpan Then
                ' a time: SQL Server stores it into datetime as 1900-01-01 + time; PostgreSQL reads this text as either
                np.NpgsqlDbType = NpgsqlDbType.Unknown : np.Value = New DateTime(1900, 1, 1).Add(CType(v, TimeSpan)).ToString("yyyy-MM-dd HH:mm:ss.fff")
            ElseIf TypeOf v Is Byte Then
                np.Value = CShort(v)
            Else
                np.Value = v
            End If
            cmd.Parameters.Add(np)
        Next
        If blank Then FillBlanks(cmd)
        Return cmd
    End Function

    ' SQL Server reads '' as 0 for a number and as 1900-01-01 for a date: ask PostgreSQL which type each blank parameter takes
    Private Sub FillBlanks(cmd As NpgsqlCommand)
        Run("PREPARE tsql_probe AS " & cmd.CommandText)
        Dim types As String()
        Using c As New NpgsqlCommand("SELECT parameter_types::text[] FROM pg_prepared_statements WHERE name = 'tsql_probe'", Conn)
            types = CType(c.ExecuteScalar(), String())
        End Using
        Run("DEALLOCATE tsql_probe")
        For i = 0 To cmd.Parameters.Count - 1
            Dim p = cmd.Parameters(i)
            If p.NpgsqlDbType <> NpgsqlDbType.Unknown OrElse TypeOf p.Value IsNot String OrElse CStr(p.Value).Trim() <> "" Then Continue For
            Select Case types(i)
                Case "smallint", "integer", "bigint", "numeric", "real", "double precision" : p.Value = "0"
                Case "timestamp without time zone", "date" : p.Value = "1900-01-01"
                Case "boolean" : p.Value = "false"
            End Select
        Next
    End Sub

    ' UNION arms whose columns differ (text against number): SQL Server converts the text to the number
    Private Sub MatchUnionTypes(union As QueryExpression, tr As Translator)
        Dim arms = Translator.Specs(union)
        If Not arms.Any(Function(a) a.SelectElements.OfType(Of SelectScalarExpression)().Any(Function(e) TypeOf e.Expression Is Literal)) Then Return
        Dim types As New List(Of String())
        For Each a In arms
            Dim atr As New Translator(a)
            Using cmd = Command(atr.Render(a), atr.ParamNames), rd = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                types.Add(Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetDataTypeName(i).Split("("c)(0)).ToArray())
            End Using
        Next
        Dim numeric = {"smallint", "integer", "bigint", "numeric", "real", "double precision"}
        Dim text = {"text", "character varying", "character", "unknown"}
        For k = 0 To types(0).Length - 1
            Dim col = k
            Dim nums = types.Select(Function(t) If(col < t.Length, t(col), "")).Where(Function(t) numeric.Contains(t)).ToList()
            If nums.Count = 0 OrElse Not types.Any(Function(t) col < t.Length AndAlso text.Contains(t(col))) Then Continue For
            Dim target = numeric(nums.Max(Function(t) Array.IndexOf(numeric, t)))
            For a = 0 To arms.Count - 1
                Dim el = TryCast(arms(a).SelectElements(k), SelectScalarExpression)
                If el IsNot Nothing AndAlso k < types(a).Length AndAlso text.Contains(types(a)(k)) Then
                    tr.AddCast(el.Expression, "CAST(tsql.tonum(CAST(({0}) AS text)) AS " & target & ")")
                End If
            Next
        Next
    End Sub

    Private Sub CreateTable(ct As CreateTableStatement)
        Dim sn = ct.SchemaObjectName
        ' The schema part of the name, such as dbo, is ignored: the database part, else the
        ' current database, picks the PostgreSQL schema, so same-named tables in two SQL Server
        ' schemas of one database meet here.
        Dim schema = If(sn.DatabaseIdentifier IsNot Nothing, sn.DatabaseIdentifier.Value, Db).ToLowerInvariant()
        Dim table = sn.BaseIdentifier.Value.ToLowerInvariant()
        Dim parts As New List(Of String)
        For Each c In ct.Definition.ColumnDefinitions
            Dim t = Translator.PgType(c.DataType, 1), s = Translator.Quote(c.ColumnIdentifier.Value.ToLowerInvariant()) & " "
            If c.IdentityOptions IsNot Nothing Then
                ' Any identity type other than smallint or integer becomes bigint, such as
                ' decimal(p,0), which SQL Server keeps in its declared type.
                s &= If(t = "smallint" OrElse t = "integer", t, "bigint") & " GENERATED BY DEFAULT AS IDENTITY"
                If c.IdentityOptions.IdentitySeed IsNot Nothing Then
                    s &= " (START WITH " & CType(c.IdentityOptions.IdentitySeed, Literal).Value & " INCREMENT BY " & CType(c.IdentityOptions.IdentityIncrement, Literal).Value & ")"
                End If
            Else
                s &= t
            End If
            ' A COLLATE clause on the column is not read: each text column gets the
            ' case-insensitive tsql.ci, where SQL Server uses the declared collation.
            If t = "text" OrElse t.StartsWith("varchar") OrElse t.StartsWith("char") Then s &= " COLLATE tsql.ci"
            If c.DefaultConstraint IsNot Nothing Then s &= " DEFAULT " & New Translator(c.DefaultConstraint.Expression).Render(c.DefaultConstraint.Expression)
            ' Only NULL/NOT NULL, PRIMARY KEY and UNIQUE are carried over, here and at table level
            ' below; CHECK and FOREIGN KEY constraints are dropped, so nothing enforces them as
            ' SQL Server does.
            For Each k In c.Constraints
                If TypeOf k Is NullableConstraintDefinition Then s &= If(CType(k, NullableConstraintDefinition).Nullable, " NULL", " NOT NULL")
                If TypeOf k Is UniqueConstraintDefinition Then s &= If(CType(k, UniqueConstraintDefinition).IsPrimaryKey, " PRIMARY KEY", " UNIQUE")
            Next
            parts.Add(s)
        Next
        For Each u In ct.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)()
            parts.Add(If(u.ConstraintIdentifier Is Nothing, "", "CONSTRAINT " & Translator.Quote(u.ConstraintIdentifier.Value.ToLowerInvariant()) & " ") &
                If(u.IsPrimaryKey, "PRIMARY KEY (", "UNIQUE (") &
                String.Join(", ", u.Columns.Select(Function(col) Translator.Quote(col.Column.MultiPartIdentifier.Identifiers.Last().Value.ToLowerInvariant()))) & ")")
        Next
        Run("CREATE TABLE " & Translator.Quote(schema) & "." & Translator.Quote(table) & " (" & String.Join(", ", parts) & ")")
        ' keep the declared case of the column names for SELECT *
        Dim names = ct.Definition.ColumnDefinitions.Select(Function(c) c.ColumnIdentifier.Value).ToArray()
        For Each q In {"DELETE FROM tsql.declared_columns WHERE schema_name = $1 AND table_name = $2", "INSERT INTO tsql.declared_columns SELECT $1, $2, unnest($3)"}
            Using cmd As New NpgsqlCommand(q, Conn)
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = schema})
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = table})
                If q.Contains("$3") Then cmd.Parameters.Add(New NpgsqlParameter With {.Value = names})
                cmd.ExecuteNonQuery()
            End Using
        Next
        NameCase = Nothing
    End Sub

    ' PostgreSQL's error as SQL Server words it where the program reads it
    Private Shared Function ToSqlError(e As PostgresException, sql As String) As StandInSqlException
        ' a name from the message, as the batch writes it
        Dim named = Regex.Match(e.MessageText, """([^""]*)""").Groups(1).Value
        Dim m0 = Regex.Match(sql, "(?<!\w)" & Regex.Escape(named) & "(?!\w)", RegexOptions.IgnoreCase)
        If named <> "" AndAlso m0.Success Then named = m0.Value
        Select Case e.SqlState
            Case "23505"
                Dim m = Regex.Match(If(e.Detail, ""), "\)=\((.*)\) already exists")
                Dim pk = e.ConstraintName.EndsWith("_pkey") OrElse e.ConstraintName.StartsWith("pk", StringComparison.OrdinalIgnoreCase)
                ' The object is always named dbo.<TABLE> in capitals and an unnamed primary key
                ' PK_<TABLE>, where SQL Server gives the table's own schema and case and a name it
                ' generates for an unnamed key.
                Dim name = If(e.ConstraintName.EndsWith("_pkey"), "PK_" & e.TableName, e.ConstraintName).ToUpperInvariant()
                Return New StandInSqlException("Violation of " & If(pk, "PRIMARY KEY", "UNIQUE KEY") & " constraint '" & name &
                    "'. Cannot insert duplicate key in object 'dbo." & e.TableName.ToUpperInvariant() & "'. The duplicate key value is (" & m.Groups(1).Value & ").", 2627)
            Case "42P01"
                Return New StandInSqlException("Invalid object name '" & named & "'.", 208)
            Case "42P07"
                Return New StandInSqlException("There is already an object named '" & named & "' in the database.", 2714)
            Case "42703"
                Return New StandInSqlException("Invalid column name '" & named & "'.", 207)
            Case "23502"
                ' The message always ends "INSERT fails." even for an UPDATE, which SQL Server
                ' words as "UPDATE fails.", and names the lower-case PostgreSQL schema as the
                ' database.
                Return New StandInSqlException("Cannot insert the value NULL into column '" & e.ColumnName & "', table '" & e.SchemaName & ".dbo." &
                    e.TableName & "'; column does not allow nulls. INSERT fails.", 515)
            Case "22P02", "22007", "22008"
                Dim m = Regex.Match(e.MessageText, "type ([\w ]+): ""(.*)""")
                If Not m.Success Then Return New StandInSqlException("Conversion failed: " & e.MessageText, 241)
                ' The type named is PostgreSQL's, such as integer or timestamp without time zone,
                ' not SQL Server's int or datetime, and a bad date gets 245 too, where SQL Server
                ' reports error 241.
                Return New StandInSqlException("Conversion failed when converting the varchar value '" & m.Groups(2).Value & "' to data type " & m.Groups(1).Value & ".", 245)
            Case "22012"
                Return New StandInSqlException("Divide by zero error encountered.", 8134)
            Case "22001"
                Return New StandInSqlException("String or binary data would be truncated.", 8152)
            Case "21000"
                Return New StandInSqlException("Subquery returned more than 1 value. This is not permitted when the subquery follows =, !=, <, <= , >, >= or when the subquery is used as an expression.", 512)
            Case "42601"
                Return New StandInSqlException("Incorrect syntax: " & e.MessageText, 102)
        End Select
        Return New StandInSqlException(e.MessageText)
    End Function

    ' schema tsql: the T-SQL functions, operators and conversions PostgreSQL lacks (run once, kept in the database;
    ' tsql.setup_v1 marks it done: a changed text takes a new name)
    Private Const SetupSql As String = "
CREATE SCHEMA IF NOT EXISTS tsql;
CREATE TABLE IF NOT EXISTS tsql.declared_columns(schema_name text, table_name text, column_name text);
CREATE COLLATION IF NOT EXISTS tsql.ci (provider = icu, locale = 'und-u-ks-level2', deterministic = false);
CREATE OR REPLACE FUNCTION tsql.todate(s text) RETURNS timestamp LANGUAGE sql STABLE AS
$$SELECT CASE WHEN (s COLLATE ""C"") ~ '^\s*\d{4}\s*$' THEN make_timestamp(trim(s)::int, 1, 1, 0, 0, 0) WHEN trim(s) = '' THEN timestamp '1900-01-01' ELSE timestamp_in(s::cstring, 0, -1) END$$;
CREATE OR REPLACE FUNCTION tsql.tonum(s text) RETURNS numeric LANGUAGE sql IMMUTABLE AS
$$SELECT CASE WHEN trim(s) = '' THEN 0 ELSE numeric_in(trim(s)::cstring, 0, -1) END$$;
CREATE OR REPLACE FUNCTION tsql.datediff(u text, a timestamp, b timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS
$$SELECT CASE WHEN u IN ('YEAR', 'YY', 'YYYY') THEN extract(year FROM b) - extract(year FROM a)
 WHEN u IN ('MONTH', 'MM', 'M') THEN (extract(year FROM b) - extract(year FROM a)) * 12 + extract(month FROM b) - extract(month FROM a)
 WHEN u IN ('DAY', 'DD', 'D') THEN b::date - a::date
 WHEN u IN ('HOUR', 'HH') THEN (extract(epoch FROM date_trunc('hour', b)) - extract(epoch FROM date_trunc('hour', a))) / 3600
 WHEN u IN ('MINUTE', 'MI', 'N') THEN (extract(epoch FROM date_trunc('minute', b)) - extract(epoch FROM date_trunc('minute', a))) / 60
 WHEN u IN ('SECOND', 'SS', 'S') THEN extract(epoch FROM date_trunc('second', b)) - extract(epoch FROM date_trunc('second', a)) END::int$$;
CREATE OR REPLACE FUNCTION tsql.datediff(u text, a text, b timestamp) RETURNS int LANGUAGE sql STABLE AS $$SELECT tsql.datediff(u, tsql.todate(a), b)$$;
CREATE OR REPLACE FUNCTION tsql.datediff(u text, a text, b text) RETURNS int LANGUAGE sql STABLE AS $$SELECT tsql.datediff(u, tsql.todate(a), tsql.todate(b))$$;
CREATE OR REPLACE FUNCTION tsql.datediff(u text, a timestamp, b text) RETURNS int LANGUAGE sql STABLE AS $$SELECT tsql.datediff(u, a, tsql.todate(b))$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d timestamp, style int, len int) RETURNS text LANGUAGE sql STABLE AS
$$SELECT left(CASE style WHEN 8 THEN to_char(d, 'HH24:MI:SS') WHEN 108 THEN to_char(d, 'HH24:MI:SS')
 WHEN 101 THEN to_char(d, 'MM/DD/YYYY') WHEN 103 THEN to_char(d, 'DD/MM/YYYY') WHEN 105 THEN to_char(d, 'DD-MM-YYYY')
 WHEN 113 THEN to_char(d, 'DD Mon YYYY HH24:MI:SS:MS') WHEN 120 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS') WHEN 23 THEN to_char(d, 'YYYY-MM-DD')
 ELSE to_char(d, 'Mon ') || lpad(to_char(d, 'FMDD'), 2) || to_char(d, ' YYYY ') || lpad(to_char(d, 'FMHH12:MI'), 5) || to_char(d, 'AM') END, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d text, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d int, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d::text, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d bigint, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d::text, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d numeric, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d::text, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d float8, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d::text, len)$$;
CREATE OR REPLACE FUNCTION tsql.datetext(d boolean, style int, len int) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT left(d::int::text, len)$$;
CREATE OR REPLACE FUNCTION tsql.toint(x numeric) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT trunc(x)::int$$;
CREATE OR REPLACE FUNCTION tsql.toint(x float8) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT trunc(x)::int$$;
CREATE OR REPLACE FUNCTION tsql.toint(x text) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT trunc(tsql.tonum(x))::int$$;
CREATE OR REPLACE FUNCTION tsql.toint(x boolean) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT x::int$$;
CREATE OR REPLACE FUNCTION tsql.addint(a text, b int) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT tsql.tonum(a)::int + b$$;
CREATE OR REPLACE FUNCTION tsql.addint(a int, b text) RETURNS int LANGUAGE sql IMMUTABLE AS $$SELECT a + tsql.tonum(b)::int$$;
CREATE OR REPLACE FUNCTION tsql.addnum(a text, b numeric) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$SELECT tsql.tonum(a) + b$$;
CREATE OR REPLACE FUNCTION tsql.addnum(a numeric, b text) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$SELECT a + tsql.tonum(b)$$;
CREATE OR REPLACE FUNCTION tsql.booleq(a boolean, b int) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$SELECT a::int = b$$;
CREATE OR REPLACE FUNCTION tsql.boolne(a boolean, b int) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$SELECT a::int <> b$$;
CREATE OR REPLACE FUNCTION tsql.resync_identity(t regclass) RETURNS void LANGUAGE plpgsql AS $$
DECLARE c text;
BEGIN
  FOR c IN SELECT attname FROM pg_attribute WHERE attrelid = t AND attidentity <> '' LOOP
    EXECUTE format('SELECT setval(pg_get_serial_sequence(%L, %L), COALESCE((SELECT max(%I) FROM %s), 0) + 1, false)', t::text, c, c, t);
  END LOOP;
END $$;
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'int4'::regtype AND casttarget = 'bool'::regtype;
DO $$
DECLARE o text[] := ARRAY['=', '<>', '<', '>', '<=', '>=']; t text[]; i int;
BEGIN
  IF EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN RETURN; END IF;
  CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
  CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = int, FUNCTION = tsql.addint);
  CREATE OPERATOR tsql.+ (LEFTARG = int, RIGHTARG = text, FUNCTION = tsql.addint);
  CREATE OPERATOR tsql.+ (LEFTARG = text, RIGHTARG = numeric, FUNCTION = tsql.addnum);
  CREATE OPERATOR tsql.+ (LEFTARG = numeric, RIGHTARG = text, FUNCTION = tsql.addnum);
  CREATE OPERATOR tsql.= (LEFTARG = boolean, RIGHTARG = int, FUNCTION = tsql.booleq);
  CREATE OPERATOR tsql.<> (LEFTARG = boolean, RIGHTARG = int, FUNCTION = tsql.boolne);
  -- text compared with a number or a date: SQL Server converts the text
  FOREACH t SLICE 1 IN ARRAY ARRAY[['int', 'tonum'], ['bigint', 'tonum'], ['numeric', 'tonum'], ['float8', 'tonum'], ['timestamp', 'todate']] LOOP
    FOR i IN 1..6 LOOP
      EXECUTE format('CREATE FUNCTION tsql.cmp%s_%s(a text, b %s) RETURNS boolean LANGUAGE sql STABLE AS $f$SELECT tsql.%s(a) %s b$f$', i, t[1], t[1], t[2], o[i]);
      EXECUTE format('CREATE FUNCTION tsql.cmp%s_%s(a %s, b text) RETURNS boolean LANGUAGE sql STABLE AS $f$SELECT a %s tsql.%s(b)$f$', i, t[1], t[1], o[i], t[2]);
      EXECUTE format('CREATE OPERATOR tsql.%s (LEFTARG = text, RIGHTARG = %s, FUNCTION = tsql.cmp%s_%s)', o[i], t[1], i, t[1]);
      EXECUTE format('CREATE OPERATOR tsql.%s (LEFTARG = %s, RIGHTARG = text, FUNCTION = tsql.cmp%s_%s)', o[i], t[1], i, t[1]);
    END LOOP;
  END LOOP;
  -- text stored into number/date columns (INSERT, UPDATE SET)
  FOREACH t SLICE 1 IN ARRAY ARRAY[['int', 'toint'], ['numeric', 'tonum'], ['timestamp', 'todate']] LOOP
    EXECUTE format('CREATE CAST (text AS %s) WITH FUNCTION tsql.%s(text) AS ASSIGNMENT', t[1], t[2]);
    EXECUTE format('CREATE CAST (varchar AS %s) WITH FUNCTION tsql.%s(text) AS ASSIGNMENT', t[1], t[2]);
  END LOOP;
END $$;
CREATE SCHEMA IF NOT EXISTS master;
CREATE OR REPLACE VIEW master.sysdatabases AS SELECT v.name::varchar(128) AS name, v.dbid::smallint AS dbid
  FROM (VALUES ('master', 1), ('tempdb', 2), ('model', 3), ('msdb', 4), ('optical', 5), ('SYDARA_BEN', 6), ('SNC', 7), ('CAS', 8)) v(name, dbid)
  WHERE v.dbid <= 4 OR lower(v.name) IN (SELECT nspname::text FROM pg_namespace);
CREATE OR REPLACE FUNCTION tsql.setup_v1() RETURNS void LANGUAGE sql AS '';
"
End Class
