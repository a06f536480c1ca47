' Stand-in for Microsoft SQL Server (instance SIMPLYTOUCH) used by JALRATIX: splits a T-SQL batch into
' statements and rewrites the T-SQL dialect the program uses into SQLite.
Imports System.Text.RegularExpressions

Public Class Tok
    Public Kind As Char ' W space/comment, S string, I identifier/keyword, N number, P punctuation, R raw SQLite text
    Public Text As String
    Public Sub New(k As Char, t As String)
        Kind = k : Text = t
    End Sub
    Public ReadOnly Property Up As String
        Get
            Return If(Kind = "I"c, Text.Trim("["c, "]"c).ToUpperInvariant(), "")
        End Get
    End Property
    Public Function Is_(ParamArray words() As String) As Boolean
        Return (Kind = "I"c AndAlso words.Contains(Up)) OrElse (Kind = "P"c AndAlso words.Contains(Text))
    End Function
    Public Overrides Function ToString() As String
        Return If(Kind = "S"c, "'" & Text.Replace("'", "''") & "'", Text)
    End Function
End Class

Public Module Rewrite
    ''' <summary>
    ''' Only month-first m/d/yyyy and yyyy-m-d strings count as dates here, each with an optional
    ''' time and AM/PM. SQL Server also takes forms such as 'yyyymmdd' or '4 March 2020' and follows
    ''' SET DATEFORMAT, which this stub ignores.
    ''' </summary>
    ReadOnly UsDate As New Regex("^(\d{1,2})/(\d{1,2})/(\d{4})(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?\s*([AaPp][Mm])?)?$")
    ReadOnly IsoDate As New Regex("^(\d{4})-(\d{1,2})-(\d{1,2})(?:[ T]+(\d{1,2}):(\d{1,2})(?::(\d{1,2})(?:\.(\d{1,7}))?)?\s*([AaPp][Mm])?)?$")
    Public Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    Const NowSql As String = "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
    ' Column name (lower case) -> type class of the tables in the database, for isnull and + typing
    Public Columns As New Dictionary(Of String, String)
    Public Tables As New Dictionary(Of String, Dictionary(Of String, String))
    ' Table and derived-table aliases of the statement being rewritten.
    ReadOnly Aliases As New Dictionary(Of String, Object)
    ReadOnly NotAlias As String() = {"WHERE", "ON", "LEFT", "RIGHT", "INNER", "OUTER", "JOIN", "CROSS", "GROUP", "ORDER", "UNION", "AND", "OR", "HAVING", "SELECT", "SET"}

    Public Function ParseDate(v As Object) As DateTime?
        If TypeOf v Is DateTime Then Return CType(v, DateTime)
        If Not TypeOf v Is String Then Return Nothing
        Dim s = CStr(v).Trim()
        Dim m = UsDate.Match(s), y, mo, d As Integer
        If m.Success Then
            mo = CInt(m.Groups(1).Value) : d = CInt(m.Groups(2).Value) : y = CInt(m.Groups(3).Value)
        Else
            m = IsoDate.Match(s)
            If Not m.Success Then Return Nothing
            y = CInt(m.Groups(1).Value) : mo = CInt(m.Groups(2).Value) : d = CInt(m.Groups(3).Value)
        End If
        If mo < 1 OrElse mo > 12 OrElse d < 1 OrElse d > DateTime.DaysInMonth(y, mo) Then Return Nothing
        Dim h = If(m.Groups(4).Success, CInt(m.Groups(4).Value), 0), mi = If(m.Groups(5).Success, CInt(m.Groups(5).Value), 0)
        Dim se = If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)
        Dim ms = If(m.Groups(7).Success, CDbl("0." & m.Groups(7).Value) * 1000, 0)
        If m.Groups(8).Success Then
            If h = 12 Then h = 0
            If m.Groups(8).Value.ToUpperInvariant() = "PM" Then h += 12
        End If
        If h > 23 OrElse mi > 59 OrElse se > 59 Then Return Nothing
        Return New DateTime(y, mo, d, h, mi, se).AddMilliseconds(Math.Round(ms))
    End Function

    ' A string that SQL Server would take for a date becomes the stored form, which sorts and compares right.
    Public Function NormDate(s As String) As String
        Dim d = If(UsDate.IsMatch(s.Trim()) OrElse IsoDate.IsMatch(s.Trim()), ParseDate(s), Nothing)
        Return If(d.HasValue, d.Value.ToString(IsoFormat), s)
    End Function

    Public Function TypeClass(decl As String) As String
        Dim t = If(decl, "").Trim("["c, "]"c, " "c).ToLowerInvariant()
        If t = "bigint" Then Return "bigint"
        If t.Contains("int") Then Return "int"
        If t = "bit" Then Return "bit"
        If t.Contains("float") OrElse t.Contains("real") OrElse t.Contains("double") Then Return "float"
        If t.Contains("money") OrElse t.Contains("dec") OrElse t.Contains("numeric") Then Return "decimal"
        If t.Contains("date") OrElse t.Contains("time") Then Return "datetime"
        Return "text"
    End Function

    Public Function Lex(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), j = i + 1
            If Char.IsWhiteSpace(c) Then
                While j < n AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                r.Add(New Tok("W"c, " "))
            ElseIf c = "-"c AndAlso j < n AndAlso sql(j) = "-"c Then
                While j < n AndAlso sql(j) <> vbLf : j += 1 : End While
                r.Add(New Tok("W"c, " "))
            ElseIf c = "/"c AndAlso j < n AndAlso sql(j) = "*"c Then
                j = sql.IndexOf("*/", j + 1) : j = If(j < 0, n, j + 2)
                r.Add(New Tok("W"c, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso sql(j) = "'"c) Then
                If c <> "'"c Then j += 1
                Dim sb As New Text.StringBuilder
                While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then sb.Append("'"c) : j += 2 : Continue While
                        j += 1 : Exit While
                    End If
                    sb.Append(sql(j)) : j += 1
                End While
                r.Add(New Tok("S"c, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                Dim e = sql.IndexOf(If(c = "["c, "]"c, """"c), j) : e = If(e < 0, n - 1, e)
                r.Add(New Tok("I"c, "[" & sql.Substring(j, e - j) & "]")) : j = e + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < n AndAlso Char.IsDigit(sql(j))) Then
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse
                    ((sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c)))
                    j += If(sql(j) = "e"c OrElse sql(j) = "E"c, 2, 1)
                End While
                r.Add(New Tok("N"c, sql.Substring(i, j - i)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".Contains(sql(j))) : j += 1 : End While
                r.Add(New Tok("I"c, sql.Substring(i, j - i)))
            Else
                If j < n AndAlso {"<>", "!=", "<=", ">=", "||"}.Contains(sql.Substring(i, 2)) Then j += 1
                r.Add(New Tok("P"c, sql.Substring(i, j - i)))
            End If
            i = j
        End While
        Return r
    End Function

    ' Splits a batch on ";" and where a new statement begins without one (T-SQL allows both).
    Public Function SplitStatements(sql As String) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0, caseDepth = 0
        Dim seenSet = False, seenSel = False, seenValues = False
        Dim flush = Sub()
                        If cur.Count > 0 Then res.Add(cur)
                        cur = New List(Of Tok) : seenSet = False : seenSel = False : seenValues = False
                    End Sub
        For Each t In Lex(sql)
            If t.Kind = "W"c Then Continue For
            If t.Is_("(") Then depth += 1
            If t.Is_(")") Then depth -= 1
            If t.Is_(";") AndAlso depth = 0 Then flush() : Continue For
            If depth = 0 AndAlso t.Kind = "I"c Then
                Dim u = t.Up, first = If(cur.Count > 0, cur(0).Up, ""), prev = If(cur.Count > 0, cur(cur.Count - 1).Up, "")
                Dim ddl = first = "CREATE" OrElse first = "ALTER" OrElse first = "DROP"
                Dim starts = False
                Select Case u
                    Case "CASE" : caseDepth += 1
                    Case "END" : caseDepth -= 1 : cur.Add(t) : Continue For
                    Case "INSERT", "DECLARE", "EXEC", "EXECUTE", "CREATE", "ALTER" : starts = True
                    Case "DELETE", "UPDATE", "DROP" : starts = Not ddl
                    Case "SET" : starts = Not ddl AndAlso Not (first = "UPDATE" AndAlso Not seenSet)
                        seenSet = True
                    Case "SELECT"
                        starts = Not {"UNION", "ALL", "EXCEPT", "INTERSECT"}.Contains(prev) AndAlso
                            Not (first = "INSERT" AndAlso Not seenSel AndAlso Not seenValues)
                        seenSel = True
                    Case "VALUES" : seenValues = True
                End Select
                If caseDepth = 0 AndAlso starts Then flush()
            End If
            cur.Add(t)
        Next
        flush()
        Return res
    End Function

    ' Nested form: a "(" token followed by its contents, then ")"; groups are List(Of Object).
    Function Tree(toks As List(Of Tok), ByRef i As Integer) As List(Of Object)
        Dim r As New List(Of Object)
        While i < toks.Count
            Dim t = toks(i) : i += 1
            If t.Kind = "P"c AndAlso t.Text = "(" Then
                r.Add(Tree(toks, i))
            ElseIf t.Kind = "P"c AndAlso t.Text = ")" Then
                Return r
            Else
                r.Add(t)
            End If
        End While
        Return r
    End Function

    Function Flat(g As List(Of Object), Optional paren As Boolean = False) As String
        Dim parts = g.Select(Function(o) If(TypeOf o Is Tok, o.ToString(), Flat(CType(o, List(Of Object)), True)))
        Return If(paren, "(" & String.Join(" ", parts) & ")", String.Join(" ", parts))
    End Function

    Function TokAt(g As List(Of Object), i As Integer) As Tok
        Return If(i >= 0 AndAlso i < g.Count AndAlso TypeOf g(i) Is Tok, CType(g(i), Tok), New Tok("X"c, ""))
    End Function

    Function Args(g As List(Of Object)) As List(Of List(Of Object))
        Dim r As New List(Of List(Of Object)) From {New List(Of Object)}
        For Each o In g
            If TypeOf o Is Tok AndAlso CType(o, Tok).Is_(",") Then r.Add(New List(Of Object)) Else r(r.Count - 1).Add(o)
        Next
        Return r
    End Function

    Function Join(a As List(Of List(Of Object))) As List(Of Object)
        Dim r As New List(Of Object)
        For k = 0 To a.Count - 1
            If k > 0 Then r.Add(New Tok("P"c, ","))
            r.AddRange(a(k))
        Next
        Return r
    End Function

    Function SqliteType(typeToks As List(Of Object)) As String
        Select Case TypeClass(If(typeToks.Count > 0, typeToks(0).ToString(), ""))
            Case "int", "bigint", "bit" : Return "INTEGER"
            Case "float", "decimal" : Return "REAL"
            Case "datetime" : Return "datetime"
            Case Else : Return "TEXT"
        End Select
    End Function

    Function ColType(o As Object) As String
        If Not TypeOf o Is Tok Then Return "?"
        Dim t = CType(o, Tok), v As String = Nothing
        If t.Kind = "S"c Then Return "text"
        If t.Kind = "N"c Then Return "n"
        If t.Kind = "I"c AndAlso Columns.TryGetValue(t.Text.Trim("["c, "]"c).ToLowerInvariant(), v) Then Return v
        Return "?"
    End Function

    Function Name(o As Object) As String
        Return If(TypeOf o Is Tok AndAlso CType(o, Tok).Kind = "I"c, CType(o, Tok).Text.Trim("["c, "]"c).ToLowerInvariant(), "")
    End Function

    Sub FindAliases(g As List(Of Object))
        For k = 0 To g.Count - 1
            Dim q = TryCast(g(k), List(Of Object)), n = If(TokAt(g, k + 1).Up = "AS", k + 2, k + 1)
            If q IsNot Nothing Then
                FindAliases(q)
                If TokAt(q, 0).Up = "SELECT" AndAlso TokAt(g, n).Kind = "I"c AndAlso Not NotAlias.Contains(TokAt(g, n).Up) Then Aliases(Name(g(n))) = q
            ElseIf TokAt(g, k).Is_("FROM", "JOIN", ",") AndAlso Tables.ContainsKey(Name(TokAt(g, k + 1))) Then
                Dim tb = Name(g(k + 1))
                n = If(TokAt(g, k + 2).Up = "AS", k + 3, k + 2)
                Aliases(tb) = tb
                If TokAt(g, n).Kind = "I"c AndAlso Not NotAlias.Contains(TokAt(g, n).Up) Then Aliases(Name(g(n))) = tb
            End If
        Next
    End Sub

    ' Type class of a column, an A.column (through table and derived-table aliases) or a literal; "?" when unknown.
    Function ExprType(e As List(Of Object), Optional depth As Integer = 0) As String
        If e.Count = 1 Then Return ColType(e(0))
        If e.Count <> 3 OrElse Not TokAt(e, 1).Is_(".") Then Return "?"
        Dim src As Object = Nothing, v As String = Nothing, tbl As Dictionary(Of String, String) = Nothing, col = Name(e(2))
        If depth < 5 AndAlso Aliases.TryGetValue(Name(e(0)), src) Then
            If TypeOf src Is String Then Return If(Tables.TryGetValue(CStr(src), tbl) AndAlso tbl.TryGetValue(col, v), v, "?")
            Dim g = CType(src, List(Of Object)), f = g.FindIndex(Function(o) Name(o) = "from")
            For Each item In Args(g.GetRange(1, If(f < 0, g.Count, f) - 1))
                Dim a = item.FindIndex(Function(o) Name(o) = "as")
                If a < 0 AndAlso item.Count > 1 AndAlso Not TokAt(item, item.Count - 2).Is_(".") Then a = item.Count - 2
                If Name(item.Last) = col Then Return ExprType(If(a < 0, item, item.GetRange(0, a + If(Name(item(a)) = "as", 0, 1))), depth + 1)
                If item.Count = 3 AndAlso TokAt(item, 2).Is_("*") Then
                    Dim r = ExprType(New List(Of Object) From {item(0), item(1), e(2)}, depth + 1)
                    If r <> "?" Then Return r
                End If
            Next
        End If
        Return ColType(e(2))
    End Function

    ' Rewrites one group (recursively) from T-SQL into SQLite.
    Sub Fix(g As List(Of Object), strVars As HashSet(Of String))
        For Each o In g
            If TypeOf o Is List(Of Object) Then Fix(CType(o, List(Of Object)), strVars)
        Next
        Dim i = 0, limit As String = Nothing
        While i < g.Count
            Dim t = TokAt(g, i), nx = If(i + 1 < g.Count, g(i + 1), Nothing)
            Dim grp = TryCast(nx, List(Of Object))
            ' TOP n PERCENT becomes LIMIT n, so TOP 10 PERCENT returns ten rows here rather than a
            ' tenth of the rows as in SQL Server.
            If t.Up = "TOP" AndAlso (TokAt(g, i + 1).Kind = "N"c OrElse grp IsNot Nothing) Then
                limit = Flat(New List(Of Object) From {nx}) : g.RemoveRange(i, 2)
                If TokAt(g, i).Up = "PERCENT" Then g.RemoveAt(i)
                Continue While
            End If
            If grp IsNot Nothing AndAlso t.Kind = "I"c Then
                Select Case t.Up
                    Case "CAST", "CONVERT"
                        Dim expr As List(Of Object), typ As List(Of Object)
                        If t.Up = "CAST" Then
                            Dim k = grp.FindLastIndex(Function(x) TypeOf x Is Tok AndAlso CType(x, Tok).Up = "AS")
                            If k < 0 Then Exit Select
                            expr = grp.GetRange(0, k) : typ = grp.GetRange(k + 1, grp.Count - k - 1)
                        Else
                            ' Any third argument of CONVERT, the style, is dropped. So
                            ' CONVERT(varchar, d, 103) gives the stored yyyy-MM-dd form rather
                            ' than the format SQL Server would produce for that style.
                            Dim a = Args(grp) : typ = a(0) : expr = a(1)
                        End If
                        Dim st = SqliteType(typ)
                        ' A value that todatetime cannot parse becomes NULL here, where SQL
                        ' Server's CAST or CONVERT to datetime raises a conversion error.
                        If st = "datetime" Then
                            g(i) = New Tok("I"c, "todatetime") : g(i + 1) = expr
                        Else
                            t.Text = "CAST" : expr.Add(New Tok("I"c, "AS")) : expr.Add(New Tok("I"c, st)) : g(i + 1) = expr
                        End If
                    Case "ISNULL"
                        Dim a = Args(grp)
                        If a.Count = 2 AndAlso a(1).Count = 1 AndAlso TypeOf a(1)(0) Is Tok Then
                            Dim kind = ExprType(a(0)), b = CType(a(1)(0), Tok), dv As Double
                            If kind = "text" AndAlso b.Kind = "N"c Then
                                a(1)(0) = New Tok("S"c, b.Text)
                            ElseIf kind <> "text" AndAlso kind <> "datetime" AndAlso b.Kind = "S"c AndAlso (b.Text = "" OrElse Double.TryParse(b.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dv)) Then
                                a(1)(0) = New Tok("N"c, If(b.Text = "", "0", b.Text))
                            End If
                        End If
                        t.Text = "coalesce" : g(i + 1) = Join(a)
                    Case "DATEADD", "DATEDIFF", "DATEPART"
                        If grp.Count > 0 AndAlso TypeOf grp(0) Is Tok AndAlso CType(grp(0), Tok).Kind = "I"c Then grp(0) = New Tok("S"c, CType(grp(0), Tok).Up.ToLowerInvariant())
                    Case "NOW", "GETDATE", "SYSDATETIME"
                        If grp.Count = 0 Then g(i) = New Tok("R"c, NowSql) : g.RemoveAt(i + 1)
                    Case "SCOPE_IDENTITY"
                        g(i) = New Tok("I"c, "@__ident") : g.RemoveAt(i + 1)
                End Select
            End If
            i += 1
        End While
        ' "+" next to a string operand is concatenation; it spreads along a chain of + operands.
        Dim isStr = Function(o As Object) As Boolean
                        Dim sg = TryCast(o, List(Of Object))
                        If sg IsNot Nothing Then Return sg.Any(Function(x) TypeOf x Is Tok AndAlso CType(x, Tok).Is_("||")) OrElse (sg.Count = 1 AndAlso ColType(sg(0)) = "text")
                        Dim tk = CType(o, Tok)
                        Return ColType(tk) = "text" OrElse (tk.Kind = "I"c AndAlso strVars.Contains(tk.Text))
                    End Function
        Dim changed = True
        While changed
            changed = False
            For k = 1 To g.Count - 2
                ' A non-numeric string literal on either side turns + into concatenation even
                ' beside a number. So intcol + 'x' gives text here, where SQL Server tries to
                ' convert 'x' to int and fails.
                If TokAt(g, k).Is_("+") AndAlso (TypeOf g(k - 1) IsNot Tok OrElse CType(g(k - 1), Tok).Kind <> "P"c) Then
                    If isStr(g(k - 1)) OrElse isStr(g(k + 1)) OrElse TokAt(g, k - 2).Is_("||") OrElse TokAt(g, k + 2).Is_("||") Then
                        g(k) = New Tok("P"c, "||") : changed = True
                    End If
                End If
            Next
        End While
        If limit IsNot Nothing Then g.Add(New Tok("I"c, "LIMIT")) : g.Add(New Tok("R"c, limit))
    End Sub

    ' Token-level changes that need no nesting.
    Function Prep(toks As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0
        While i < toks.Count
            Dim t = toks(i), nx = If(i + 1 < toks.Count, toks(i + 1), New Tok("X"c, ""))
            Dim nx2 = If(i + 2 < toks.Count, toks(i + 2), New Tok("X"c, ""))
            If t.Up = "DBO" AndAlso nx.Is_(".") Then
                i += 2 : Continue While
            ElseIf t.Is_("{") AndAlso nx.Up = "FN" Then
                i += 2 : Continue While
            ElseIf t.Is_("}") Then
                i += 1 : Continue While
            ElseIf t.Up = "COLLATE" Then
                ' The COLLATE clause is dropped together with its collation name, so comparisons
                ' keep the column's own collation (NOCASE for text columns) instead of the
                ' collation named.
                i += 2 : Continue While
            ElseIf (t.Up = "INFORMATION_SCHEMA" OrElse t.Up = "SYS") AndAlso nx.Is_(".") Then ' INFORMATION_SCHEMA.TABLES/COLUMNS, sys.indexes
                r.Add(New Tok("I"c, t.Up.ToLowerInvariant() & "_" & nx2.Up.ToLowerInvariant())) : i += 3 : Continue While
            ElseIf t.Up = "@@IDENTITY" Then
                r.Add(New Tok("I"c, "@__ident"))
            ElseIf t.Up = "CURRENT_TIMESTAMP" Then
                r.Add(New Tok("R"c, NowSql))
            ElseIf t.Kind = "I"c AndAlso t.Text.StartsWith("@") Then
                r.Add(New Tok("I"c, t.Text.ToLowerInvariant()))
            ElseIf t.Kind = "S"c AndAlso Regex.IsMatch(t.Text, "^(0|-?[1-9]\d{0,8})$") Then
                r.Add(New Tok("N"c, t.Text))
            ElseIf t.Kind = "S"c Then
                ' Every string literal that reads as a date is rewritten to the stored form, even
                ' one bound for a text column. So inserting '3/4/2020' into a varchar column
                ' stores '2020-03-04 00:00:00.000', where SQL Server keeps the literal as written.
                r.Add(New Tok("S"c, NormDate(t.Text)))
            Else
                r.Add(t)
            End If
            i += 1
        End While
        Return r
    End Function

    ' A column definition of CREATE TABLE / ALTER TABLE ADD; an IDENTITY(seed, 1) column gives its seed.
    Function ColumnDef(c As List(Of Object), ByRef seed As String) As List(Of Object)
        Dim r As New List(Of Object) From {c(0)}
        Dim k = c.FindIndex(Function(o) TypeOf o Is Tok AndAlso CType(o, Tok).Up = "IDENTITY")
        If k > 0 Then
            seed = If(k + 1 < c.Count AndAlso TypeOf c(k + 1) Is List(Of Object), CType(c(k + 1), List(Of Object))(0).ToString(), "1")
            ' IDENTITY keeps only its seed, and any increment is treated as 1. The column becomes
            ' the table's integer primary key, and the rest of its definition, such as its
            ' declared type and NOT NULL, is dropped.
            r.Add(New Tok("R"c, "integer PRIMARY KEY AUTOINCREMENT"))
            Return r
        End If
        Dim typ = TokAt(c, 1).Text.Trim("["c, "]"c).ToLowerInvariant()
        k = 2
        If k < c.Count AndAlso TypeOf c(k) Is List(Of Object) Then
            Dim a = CType(c(k), List(Of Object)) : k += 1
            If Not a.Any(Function(o) TypeOf o Is Tok AndAlso CType(o, Tok).Up = "MAX") Then typ &= Flat(a, True)
        End If
        ' The declared length stays in the type text, but SQLite does not enforce it. So a
        ' varchar(10) column accepts longer strings here, where SQL Server raises a truncation
        ' error.
        r.Add(New Tok("R"c, typ))
        If TypeClass(typ) = "text" Then r.Add(New Tok("R"c, "COLLATE NOCASE"))
        r.AddRange(c.Skip(k))
        Return r
    End Function

    ' Gives the SQLite statements for one T-SQL statement (DDL may become several or none).
    Public Function ToSqlite(stmt As List(Of Tok), strVars As HashSet(Of String)) As List(Of String)
        Dim p = 0, g = Tree(Prep(stmt), p)
        Aliases.Clear()
        FindAliases(g)
        Fix(g, strVars)
        Dim w0 = TokAt(g, 0).Up, w1 = TokAt(g, 1).Up
        If w0 = "CREATE" AndAlso w1 = "TABLE" Then
            Dim k = g.FindIndex(Function(o) TypeOf o Is List(Of Object)), seed As String = Nothing
            Dim defs = Args(CType(g(k), List(Of Object))).Select(Function(c) ColumnDef(c, seed)).ToList()
            Dim res As New List(Of String) From {Flat(g.GetRange(0, k)) & " " & Flat(Join(defs), True)}
            If seed IsNot Nothing AndAlso seed <> "1" Then res.Add($"INSERT INTO sqlite_sequence (name, seq) VALUES ('{g(k - 1).ToString().Trim("["c, "]"c)}', {seed} - 1)")
            Return res
        End If
        If w0 = "ALTER" AndAlso w1 = "TABLE" AndAlso TokAt(g, 3).Up = "ADD" Then
            Return New List(Of String) From {"ALTER TABLE " & g(2).ToString() & " ADD COLUMN " & Flat(ColumnDef(g.GetRange(4, g.Count - 4), Nothing))}
        End If
        Return New List(Of String) From {Flat(g)}
    End Function
End Module
