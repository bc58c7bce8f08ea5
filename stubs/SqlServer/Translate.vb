' Part of the SQL Server stand-in for this project, handing T-SQL on to PostgreSQL:
' writes one T-SQL statement or expression (parsed by ScriptDom) as PostgreSQL text. Variables and parameters
' become $1, $2, ...; T-SQL functions, CONVERT/CAST, TOP, three-part names, [brackets], 'aliases' and LIKE are
' rewritten; the result columns of a SELECT get the names SQL Server would give them.
Imports System.Text
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Friend Class Translator
    Inherits TSqlFragmentVisitor

    ' PostgreSQL reserved words that T-SQL takes as plain names
    Private Shared ReadOnly PgReserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "analyse", "analyze", "array", "asymmetric", "binary", "both", "collation", "concurrently", "deferrable", "do",
        "freeze", "ilike", "initially", "lateral", "leading", "limit", "notnull", "offset", "only", "overlaps", "placing",
        "returning", "similar", "some", "symmetric", "tablesample", "trailing", "variadic", "verbose", "window"}

    Private ReadOnly Toks As IList(Of TSqlParserToken)
    Private ReadOnly Specials As New Dictionary(Of Integer, List(Of TSqlFragment))
    Private ReadOnly Active As New HashSet(Of TSqlFragment)
    Private ReadOnly TopElems As New HashSet(Of TSqlFragment)
    Private ReadOnly TopOrder As New HashSet(Of TSqlFragment)
    Private ReadOnly Casts As New Dictionary(Of TSqlFragment, String)
    ''' <summary>Blank string literals that INSERT VALUES or UPDATE SET stores (token indexes): sent as parameters, which
    ''' the session reads as the column's type does in SQL Server ('' is 0 for a number).</summary>
    Private ReadOnly Blanks As New HashSet(Of Integer)
    ''' <summary>Tokens of table hints such as WITH (UPDLOCK, HOLDLOCK), which PostgreSQL has no place for: left out.</summary>
    Private ReadOnly Hints As New HashSet(Of Integer)
    Private ReadOnly Union As Boolean
    ''' <summary>Variable/parameter names in the order of $1, $2, ... (one per use)</summary>
    Public ReadOnly ParamNames As New List(Of String)
    ''' <summary>Names of the result columns given in the SELECT list (as SQL Server names them).</summary>
    Public ReadOnly OutputNames As New List(Of String)
    ''' <summary>The text of each of those columns as written (upper case), to find an ORDER BY after UNION that repeats it.</summary>
    Private ReadOnly OutputSources As New List(Of String)
    ''' <summary>Every column name and alias written in a SELECT list, by its lower-case form (for SELECT * over FROM (...)).</summary>
    Public ReadOnly WrittenNames As New Dictionary(Of String, String)
    ''' <summary>Tables named in the statement (lower case), to find the declared case of SELECT * columns.</summary>
    Public ReadOnly Tables As New List(Of String)
    ''' <summary>UNIONs whose arms may need their column types matched: the statement's own and those in FROM (...).</summary>
    Public ReadOnly Unions As New List(Of QueryExpression)
    ''' <summary>Result columns holding a SUM (SQL Server gives int where PostgreSQL gives bigint).</summary>
    Public ReadOnly SumNames As New HashSet(Of String)

    Public Sub New(root As TSqlFragment)
        Toks = root.ScriptTokenStream
        Dim sel = TryCast(root, SelectStatement)
        If sel IsNot Nothing Then
            Dim q = sel.QueryExpression
            Union = TypeOf q Is BinaryQueryExpression
            If Union Then Unions.Add(q)
            Dim spec = Specs(q).FirstOrDefault()
            If spec IsNot Nothing Then
                For Each se In spec.SelectElements.OfType(Of SelectScalarExpression)()
                    TopElems.Add(se) : OutputNames.Add(OutName(se)) : OutputSources.Add(Source(se.Expression).ToUpperInvariant())
                Next
            End If
            If q.OrderByClause IsNot Nothing Then
                For Each o In q.OrderByClause.OrderByElements : TopOrder.Add(o) : Next
            End If
        End If
        root.Accept(Me)
    End Sub

    ''' <summary>The SELECT ... parts of a query, UNION arms in order.</summary>
    Public Shared Function Specs(q As QueryExpression) As List(Of QuerySpecification)
        Dim l As New List(Of QuerySpecification)
        If TypeOf q Is QuerySpecification Then
            l.Add(CType(q, QuerySpecification))
        ElseIf TypeOf q Is BinaryQueryExpression Then
            l.AddRange(Specs(CType(q, BinaryQueryExpression).FirstQueryExpression))
            l.AddRange(Specs(CType(q, BinaryQueryExpression).SecondQueryExpression))
        ElseIf TypeOf q Is QueryParenthesisExpression Then
            l.AddRange(Specs(CType(q, QueryParenthesisExpression).QueryExpression))
        End If
        Return l
    End Function

    Public Shared Function OutName(se As SelectScalarExpression) As String
        If se.ColumnName IsNot Nothing Then Return se.ColumnName.Value
        Dim cr = TryCast(se.Expression, ColumnReferenceExpression)
        If cr IsNot Nothing AndAlso cr.MultiPartIdentifier IsNot Nothing Then Return cr.MultiPartIdentifier.Identifiers.Last().Value
        Return ""
    End Function

    Public Shared Function Quote(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ''' <summary>Wraps an expression: format is e.g. "CAST({0} AS bigint)".</summary>
    Public Sub AddCast(f As TSqlFragment, format As String)
        Casts(f) = format : AddSpecial(f)
    End Sub

    Public Overrides Sub Visit(node As TSqlFragment)
        If IsSpecial(node) Then AddSpecial(node)
        Dim stored As IEnumerable(Of ScalarExpression) = {}
        If TypeOf node Is RowValue Then stored = CType(node, RowValue).ColumnValues
        If TypeOf node Is AssignmentSetClause Then stored = {CType(node, AssignmentSetClause).NewValue}
        For Each l In stored.OfType(Of StringLiteral)().Where(Function(x) x.Value.Trim() = "") : Blanks.Add(l.FirstTokenIndex) : Next
        If TypeOf node Is NamedTableReference Then Tables.Add(CType(node, NamedTableReference).SchemaObject.BaseIdentifier.Value.ToLowerInvariant())
        If TypeOf node Is NamedTableReference AndAlso CType(node, NamedTableReference).TableHints.Count > 0 Then
            Dim h = CType(node, NamedTableReference).TableHints, a = h(0).FirstTokenIndex - 1, b = h(h.Count - 1).LastTokenIndex + 1
            While Toks(a).TokenType <> TSqlTokenType.LeftParenthesis : a -= 1 : End While
            While Toks(b).TokenType <> TSqlTokenType.RightParenthesis : b += 1 : End While
            Dim w = a - 1
            While w > 0 AndAlso Toks(w).TokenType = TSqlTokenType.WhiteSpace : w -= 1 : End While
            If Toks(w).TokenType = TSqlTokenType.With Then a = w
            For i = a To b : Hints.Add(i) : Next
        End If
        If TypeOf node Is SelectScalarExpression Then
            Dim n = OutName(CType(node, SelectScalarExpression))
            If n <> "" AndAlso Not WrittenNames.ContainsKey(n.ToLowerInvariant()) Then WrittenNames(n.ToLowerInvariant()) = n
        End If
        If TypeOf node Is QueryDerivedTable AndAlso TypeOf CType(node, QueryDerivedTable).QueryExpression Is BinaryQueryExpression Then
            Unions.Add(CType(node, QueryDerivedTable).QueryExpression)
        End If
    End Sub

    Private Sub AddSpecial(f As TSqlFragment)
        Dim l As List(Of TSqlFragment) = Nothing
        If Not Specials.TryGetValue(f.FirstTokenIndex, l) Then l = New List(Of TSqlFragment) : Specials(f.FirstTokenIndex) = l
        If Not l.Contains(f) Then l.Add(f)
    End Sub

    Private Function IsSpecial(f As TSqlFragment) As Boolean
        If TypeOf f Is FunctionCall Then
            Select Case CType(f, FunctionCall).FunctionName.Value.ToUpperInvariant()
                Case "GETDATE", "DATEDIFF", "YEAR", "MONTH", "DAY", "LEN", "ISNULL", "COUNT" : Return True
            End Select
            Return False
        End If
        If TypeOf f Is SelectScalarExpression Then
            Dim cn = CType(f, SelectScalarExpression).ColumnName
            Return TopElems.Contains(f) OrElse (cn IsNot Nothing AndAlso (cn.ValueExpression IsNot Nothing OrElse cn.Identifier.QuoteType <> QuoteType.NotQuoted))
        End If
        If TypeOf f Is QuerySpecification Then Return CType(f, QuerySpecification).TopRowFilter IsNot Nothing
        If TypeOf f Is SchemaObjectName Then Return CType(f, SchemaObjectName).SchemaIdentifier IsNot Nothing
        If TypeOf f Is BooleanIsNullExpression Then Return TypeOf CType(f, BooleanIsNullExpression).Expression Is VariableReference
        Return TypeOf f Is ConvertCall OrElse TypeOf f Is CastCall OrElse TypeOf f Is TopRowFilter OrElse
            TypeOf f Is LikePredicate OrElse TopOrder.Contains(f)
    End Function

    ''' <summary>PostgreSQL text of a fragment of the parsed script.</summary>
    Public Function Render(f As TSqlFragment) As String
        Return Render(f.FirstTokenIndex, f.LastTokenIndex)
    End Function

    Private Function Render(a As Integer, b As Integer) As String
        Dim sb As New StringBuilder
        Dim i = a
        While i <= b
            Dim f As TSqlFragment = Nothing
            Dim l As List(Of TSqlFragment) = Nothing
            If Specials.TryGetValue(i, l) Then
                For Each c In l
                    If c.LastTokenIndex <= b AndAlso Not Active.Contains(c) AndAlso (f Is Nothing OrElse c.LastTokenIndex > f.LastTokenIndex) Then f = c
                Next
            End If
            If f Is Nothing Then
                Append(sb, Tok(i)) : i += 1
            Else
                Active.Add(f)
                Dim s = Special(f)
                If Casts.ContainsKey(f) Then s = String.Format(Casts(f), s)
                Append(sb, s)
                Active.Remove(f)
                i = f.LastTokenIndex + 1
            End If
        End While
        Return sb.ToString()
    End Function

    Private Shared Sub Append(sb As StringBuilder, s As String)
        If s = "" Then Return
        If sb.Length > 0 AndAlso (Char.IsLetterOrDigit(sb(sb.Length - 1)) OrElse sb(sb.Length - 1) = "_"c) AndAlso
            (Char.IsLetterOrDigit(s(0)) OrElse s(0) = "_"c OrElse s(0) = "$"c) Then sb.Append(" "c)
        sb.Append(s)
    End Sub

    Private Function Tok(i As Integer) As String
        Dim t = Toks(i)
        If Blanks.Contains(i) Then ParamNames.Add(t.Text) : Return "$" & ParamNames.Count
        If Hints.Contains(i) Then Return " "
        Select Case t.TokenType
            Case TSqlTokenType.SingleLineComment, TSqlTokenType.MultilineComment : Return " "
            Case TSqlTokenType.EndOfFile : Return ""
            Case TSqlTokenType.Variable
                ' one $n per use: PostgreSQL then types each use by its own place, as SQL Server converts each
                ParamNames.Add(t.Text)
                Return "$" & ParamNames.Count
            Case TSqlTokenType.QuotedIdentifier
                Return Quote(t.Text.Substring(1, t.Text.Length - 2).Replace("]]", "]").Replace("""""", """").ToLowerInvariant())
            Case TSqlTokenType.Identifier
                Return If(PgReserved.Contains(t.Text), Quote(t.Text.ToLowerInvariant()), t.Text)
            Case TSqlTokenType.UnicodeStringLiteral : Return t.Text.Substring(1)
        End Select
        Return t.Text
    End Function

    Private Function R(f As TSqlFragment) As String
        Return Render(f.FirstTokenIndex, f.LastTokenIndex)
    End Function

    Private Function Special(f As TSqlFragment) As String
        Dim plain = Function() Render(f.FirstTokenIndex, f.LastTokenIndex)
        Select Case True
            Case TypeOf f Is FunctionCall
                Dim fc = CType(f, FunctionCall), p = fc.Parameters
                Select Case fc.FunctionName.Value.ToUpperInvariant()
                    Case "GETDATE" : Return "CAST(clock_timestamp() AS timestamp(3))"
                    Case "DATEDIFF" : Return "tsql.datediff('" & Source(p(0)).ToUpperInvariant() & "', " & R(p(1)) & ", " & R(p(2)) & ")"
                    Case "YEAR", "MONTH", "DAY" : Return "CAST(EXTRACT(" & fc.FunctionName.Value & " FROM CAST(" & R(p(0)) & " AS timestamp)) AS int)"
                    Case "LEN" : Return "length(rtrim(CAST(" & R(p(0)) & " AS text)))"
                    ' The result type can differ from SQL Server's, since SQL Server's ISNULL
                    ' takes the type of its first argument while COALESCE settles on a common type
                    ' of both.
                    Case "ISNULL" : Return "COALESCE(" & R(p(0)) & ", " & R(p(1)) & ")"
                    Case "COUNT" : Return "CAST(" & plain() & " AS int)"
                End Select
            Case TypeOf f Is ConvertCall
                Dim cc = CType(f, ConvertCall)
                Return ConvertTo(cc.DataType, R(cc.Parameter), If(cc.Style Is Nothing, "0", R(cc.Style)))
            Case TypeOf f Is CastCall
                Return ConvertTo(CType(f, CastCall).DataType, R(CType(f, CastCall).Parameter), "0")
            ' Every TOP clause is removed from the text, and only a SELECT's query specification
            ' gets a LIMIT in its place. A TOP in UPDATE, DELETE or INSERT therefore limits
            ' nothing here, unlike in SQL Server.
            Case TypeOf f Is TopRowFilter
                Return ""
            Case TypeOf f Is QuerySpecification
                ' PERCENT and WITH TIES on TOP are not looked at, so both become a plain LIMIT of
                ' that number of rows.
                Return plain() & " LIMIT " & R(CType(f, QuerySpecification).TopRowFilter.Expression)
            Case TypeOf f Is SelectScalarExpression
                Dim se = CType(f, SelectScalarExpression)
                If Not TopElems.Contains(se) Then Return R(se.Expression) & " AS " & Quote(se.ColumnName.Value.ToLowerInvariant())
                Dim name = OutName(se)
                If Source(se.Expression).ToUpperInvariant().Contains("SUM") Then SumNames.Add(name)
                Return R(se.Expression) & " AS " & Quote(If(name = "", "?column?", name))
            Case TypeOf f Is SchemaObjectName
                Dim sn = CType(f, SchemaObjectName), b = Quote(sn.BaseIdentifier.Value.ToLowerInvariant())
                ' When a database name is given, the schema is dropped and the database name takes
                ' the schema's place. SQL Server would instead look the table up in that other
                ' database.
                If sn.DatabaseIdentifier IsNot Nothing Then Return Quote(sn.DatabaseIdentifier.Value.ToLowerInvariant()) & "." & b
                If sn.SchemaIdentifier.Value.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then Return b
                Return Quote(sn.SchemaIdentifier.Value.ToLowerInvariant()) & "." & b
            Case TypeOf f Is BooleanIsNullExpression
                ' @p IS NULL: PostgreSQL cannot type a parameter from this alone
                Dim n = CType(f, BooleanIsNullExpression)
                Return "CAST(" & R(n.Expression) & " AS text) IS " & If(n.IsNot, "NOT ", "") & "NULL"
            Case TypeOf f Is LikePredicate
                Dim lp = CType(f, LikePredicate)
                ' LIKE is always case-insensitive here through ILIKE, whatever the collation of
                ' the column would make it in SQL Server.
                Return "CAST(" & R(lp.FirstExpression) & " AS text) COLLATE ""C"" " & If(lp.NotDefined, "NOT ", "") & "ILIKE CAST(" &
                    R(lp.SecondExpression) & " AS text)" & If(lp.EscapeExpression Is Nothing, "", " ESCAPE " & R(lp.EscapeExpression))
            Case TypeOf f Is ExpressionWithSortOrder
                ' ORDER BY a result column: by its name (after UNION also when written with a table prefix)
                Dim o = CType(f, ExpressionWithSortOrder), cr = TryCast(o.Expression, ColumnReferenceExpression)
                If cr IsNot Nothing AndAlso cr.MultiPartIdentifier IsNot Nothing AndAlso (Union OrElse cr.MultiPartIdentifier.Count = 1) Then
                    Dim last = cr.MultiPartIdentifier.Identifiers.Last().Value
                    Dim hit = OutputNames.FirstOrDefault(Function(n) String.Equals(n, last, StringComparison.OrdinalIgnoreCase))
                    If hit Is Nothing AndAlso Union AndAlso OutputSources.Contains(Source(cr).ToUpperInvariant()) Then hit = OutputNames(OutputSources.IndexOf(Source(cr).ToUpperInvariant()))
                    If hit IsNot Nothing Then Return Quote(hit) & Render(cr.LastTokenIndex + 1, o.LastTokenIndex)
                End If
        End Select
        Return plain()
    End Function

    ''' <summary>The text of a fragment as written.</summary>
    Private Function Source(f As TSqlFragment) As String
        Dim sb As New StringBuilder
        For i = f.FirstTokenIndex To f.LastTokenIndex : sb.Append(Toks(i).Text) : Next
        Return sb.ToString()
    End Function

    ' CONVERT(type, x, style) / CAST(x AS type)
    Private Shared Function ConvertTo(dt As DataTypeReference, x As String, style As String) As String
        Dim t = PgType(dt, 30)
        If t = "text" Then Return "tsql.datetext(" & x & ", " & style & ", 8000)"
        If t.StartsWith("varchar(") OrElse t.StartsWith("char(") Then Return "tsql.datetext(" & x & ", " & style & ", " & t.Substring(t.IndexOf("("c) + 1).TrimEnd(")"c) & ")"
        If t = "integer" Then Return "tsql.toint(" & x & ")"
        ' The CONVERT style reaches only conversions to character types. For other targets, such
        ' as a datetime from a dd/mm/yyyy string with style 103, the style is ignored, where SQL
        ' Server parses the string by it.
        Return "CAST(" & x & " AS " & t & ")"
    End Function

    ''' <summary>PostgreSQL type for a T-SQL type; defLen is the length of VARCHAR/CHAR written without one.</summary>
    Public Shared Function PgType(dt As DataTypeReference, defLen As Integer) As String
        Dim s = TryCast(dt, SqlDataTypeReference)
        If s Is Nothing Then Return If(dt.Name.BaseIdentifier.Value.ToLowerInvariant() = "sysname", "varchar(128)", dt.Name.BaseIdentifier.Value.ToLowerInvariant())
        Dim p = s.Parameters.Select(Function(l) If(TypeOf l Is MaxLiteral, "max", l.Value)).ToList()
        Dim len = If(p.Count > 0, p(0), defLen.ToString())
        Select Case s.SqlDataTypeOption
            Case SqlDataTypeOption.VarChar, SqlDataTypeOption.NVarChar : Return If(len = "max", "text", "varchar(" & len & ")")
            ' Char and nchar written without a length always become char(1), even in CAST and
            ' CONVERT, where SQL Server takes a length of 30.
            Case SqlDataTypeOption.Char, SqlDataTypeOption.NChar : Return "char(" & If(p.Count > 0, p(0), "1") & ")"
            Case SqlDataTypeOption.Text, SqlDataTypeOption.NText : Return "text"
            Case SqlDataTypeOption.Int : Return "integer"
            Case SqlDataTypeOption.BigInt : Return "bigint"
            ' Tinyint becomes smallint, so negative values and values above 255 are accepted where
            ' SQL Server rejects them.
            Case SqlDataTypeOption.SmallInt, SqlDataTypeOption.TinyInt : Return "smallint"
            Case SqlDataTypeOption.Bit : Return "boolean"
            Case SqlDataTypeOption.Numeric, SqlDataTypeOption.Decimal : Return "numeric(" & If(p.Count > 0, p(0), "18") & "," & If(p.Count > 1, p(1), "0") & ")"
            Case SqlDataTypeOption.Money : Return "numeric(19,4)"
            Case SqlDataTypeOption.SmallMoney : Return "numeric(10,4)"
            Case SqlDataTypeOption.Float : Return "double precision"
            Case SqlDataTypeOption.Real : Return "real"
            ' Timestamp(3) rounds to whole milliseconds rather than to the 1/300-second steps of
            ' SQL Server's datetime. Likewise, smalldatetime below rounds to seconds instead of
            ' minutes, and datetime2 keeps microseconds instead of 100 ns units.
            Case SqlDataTypeOption.DateTime : Return "timestamp(3)"
            Case SqlDataTypeOption.SmallDateTime : Return "timestamp(0)"
            Case SqlDataTypeOption.DateTime2 : Return "timestamp"
            Case SqlDataTypeOption.Date : Return "date"
            Case SqlDataTypeOption.Time : Return "time"
            Case SqlDataTypeOption.VarBinary, SqlDataTypeOption.Binary, SqlDataTypeOption.Image : Return "bytea"
            Case SqlDataTypeOption.UniqueIdentifier : Return "uuid"
        End Select
        Return s.SqlDataTypeOption.ToString().ToLowerInvariant()
    End Function
End Class
