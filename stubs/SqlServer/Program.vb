' Stand-in for Microsoft SQL Server (instance SIMPLYTOUCH) used by JALRATIX: starts the SQL Browser answer
' and the TDS listener, and runs each T-SQL batch on a SQLite file.
Imports System.Net
Imports Microsoft.Data.Sqlite

Public Class Result
    Public Names As New List(Of String), Types As New List(Of String), Rows As New List(Of Object())
    Public IsQuery As Boolean, Count As Long = -1, Cmd As Integer = 0, Err As String
End Class

Public Module Engine
    Public Conn As SqliteConnection
    ''' <summary>
    ''' Every RunBatch call takes this one lock, so batches never run side by side here, unlike SQL
    ''' Server, which runs sessions at the same time.
    ''' </summary>
    ReadOnly Gate As New Object
    Dim SchemaDirty As Boolean = True
    Public Trace As Boolean

    Public Sub Open(file As String)
        Conn = New SqliteConnection("Data Source=" & file)
        Conn.Open()
        Dim d1 = Function(f As Func(Of DateTime, Long)) New Func(Of Object, Object)(Function(v) If(ParseDate(v).HasValue, CObj(f(ParseDate(v).Value)), Nothing))
        Conn.CreateFunction("year", d1(Function(d) d.Year), True)
        Conn.CreateFunction("month", d1(Function(d) d.Month), True)
        Conn.CreateFunction("day", d1(Function(d) d.Day), True)
        Conn.CreateFunction("todatetime", New Func(Of Object, Object)(Function(v) If(ParseDate(v).HasValue, ParseDate(v).Value.ToString(IsoFormat), Nothing)), True)
        Conn.CreateFunction("datepart", New Func(Of String, Object, Object)(Function(p, v) If(ParseDate(v).HasValue, CObj(DatePart(p, ParseDate(v).Value)), Nothing)), True)
        Conn.CreateFunction("dateadd", New Func(Of String, Object, Object, Object)(Function(p, n, v) If(ParseDate(v).HasValue AndAlso n IsNot Nothing AndAlso Not IsDBNull(n), DateAdd(p, CLng(n), ParseDate(v).Value).ToString(IsoFormat), Nothing)), True)
        Conn.CreateFunction("datediff", New Func(Of String, Object, Object, Object)(Function(p, a, b) If(ParseDate(a).HasValue AndAlso ParseDate(b).HasValue, CObj(DateDiff(p, ParseDate(a).Value, ParseDate(b).Value)), Nothing)), True)
        ' The catalogue lookups of dbFieldsDAOImpl: INFORMATION_SCHEMA.TABLES / COLUMNS and sys.indexes.
        For Each s In {"PRAGMA synchronous=OFF",
            "CREATE TEMP VIEW information_schema_tables AS SELECT name AS TABLE_NAME FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%'",
            "CREATE TEMP VIEW information_schema_columns AS SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' AND m.name NOT LIKE 'sqlite%'",
            "CREATE TEMP VIEW sys_indexes AS SELECT name FROM sqlite_master WHERE type = 'index'"}
            ' These views give only TABLE_NAME, COLUMN_NAME or name. Any other catalogue column
            ' SQL Server offers, such as DATA_TYPE, does not exist here, so SQLite rejects a query
            ' that names it.
            Using c = Conn.CreateCommand() : c.CommandText = s : c.ExecuteNonQuery() : End Using
        Next
    End Sub

    ' Date parts the program names: m, minute, mi, ss, hh (and their long forms).
    Function Unit(p As String) As String
        Select Case p.ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return "y"
            Case "month", "mm", "m" : Return "m"
            Case "hour", "hh" : Return "h"
            Case "minute", "mi", "n" : Return "n"
            Case "second", "ss", "s" : Return "s"
            ' Every other part falls through to day here, including week, quarter, weekday,
            ' dayofyear and millisecond. So DATEPART(weekday, d) gives the day of the month and
            ' DATEADD(week, 1, d) adds one day, where SQL Server gives the weekday number and adds
            ' seven days.
            Case Else : Return "d"
        End Select
    End Function

    Function DatePart(p As String, d As DateTime) As Long
        Select Case Unit(p)
            Case "y" : Return d.Year
            Case "m" : Return d.Month
            Case "h" : Return d.Hour
            Case "n" : Return d.Minute
            Case "s" : Return d.Second
            Case Else : Return d.Day
        End Select
    End Function

    Function DateAdd(p As String, n As Long, d As DateTime) As DateTime
        Select Case Unit(p)
            Case "y" : Return d.AddYears(CInt(n))
            Case "m" : Return d.AddMonths(CInt(n))
            Case "h" : Return d.AddHours(n)
            Case "n" : Return d.AddMinutes(n)
            Case "s" : Return d.AddSeconds(n)
            Case Else : Return d.AddDays(n)
        End Select
    End Function

    ' SQL Server counts the unit boundaries crossed between a and b.
    Function DateDiff(p As String, a As DateTime, b As DateTime) As Long
        Dim u = Unit(p), unitTicks = If(u = "h", TimeSpan.TicksPerHour, If(u = "n", TimeSpan.TicksPerMinute, TimeSpan.TicksPerSecond))
        Select Case u
            Case "y" : Return b.Year - a.Year
            Case "m" : Return (b.Year * 12 + b.Month) - (a.Year * 12 + a.Month)
            Case "d" : Return (b.Date - a.Date).Days
            Case Else : Return b.Ticks \ unitTicks - a.Ticks \ unitTicks
        End Select
    End Function

    Sub LoadColumns()
        Columns.Clear() : Tables.Clear()
        Using c = Conn.CreateCommand()
            c.CommandText = "SELECT m.name, p.name, p.type FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table'"
            Using r = c.ExecuteReader()
                While r.Read()
                    Dim tb = r.GetString(0).ToLowerInvariant(), n = r.GetString(1).ToLowerInvariant(), t = TypeClass(r.GetString(2)), o As String = Nothing
                    If t <> "text" AndAlso t <> "datetime" Then t = "n"
                    Columns(n) = If(Columns.TryGetValue(n, o) AndAlso o <> t, "?", t)
                    If Not Tables.ContainsKey(tb) Then Tables(tb) = New Dictionary(Of String, String)
                    Tables(tb)(n) = t
                End While
            End Using
        End Using
        SchemaDirty = False
    End Sub

    ' Runs one T-SQL batch. vars holds the parameters (@name, lower case) and DECLAREd variables.
    Public Function RunBatch(sql As String, vars As Dictionary(Of String, Object)) As List(Of Result)
        Dim res As New List(Of Result)
        SyncLock Gate
            If Not vars.ContainsKey("@__ident") Then vars("@__ident") = DBNull.Value
            Try
                For Each s In SplitStatements(sql)
                    RunStatement(s, vars, res)
                Next
            Catch ex As Exception
                res.Add(New Result With {.Err = ex.Message})
            End Try
        End SyncLock
        Return res
    End Function

    Function Word(s As List(Of Tok), k As Integer) As String
        Return If(k < s.Count, s(k).Up, "")
    End Function

    Function StrVars(vars As Dictionary(Of String, Object)) As HashSet(Of String)
        Return New HashSet(Of String)(vars.Where(Function(kv) (TypeOf kv.Value Is String AndAlso kv.Key.StartsWith("@")) OrElse (kv.Key.StartsWith("%") AndAlso CStr(kv.Value) = "text")).Select(Function(kv) kv.Key.Replace("%type%", "")))
    End Function

    Function Scalar(expr As List(Of Tok), vars As Dictionary(Of String, Object)) As Object
        Dim e As New List(Of Tok) From {New Tok("I"c, "SELECT")}
        e.AddRange(expr)
        Dim r = Exec(ToSqlite(e, StrVars(vars))(0), vars, "SELECT")
        Return If(r.Rows.Count > 0, r.Rows(0)(0), DBNull.Value)
    End Function

    Sub RunStatement(s As List(Of Tok), vars As Dictionary(Of String, Object), res As List(Of Result))
        Dim w0 = Word(s, 0)
        Select Case w0
            Case "DECLARE"
                Dim k = 1
                While k + 1 < s.Count
                    Dim name = s(k).Text.ToLowerInvariant(), e = k + 1, depth = 0
                    If s(e).Up = "AS" Then e += 1
                    vars("%type%" & name) = TypeClass(s(e).Text)
                    While e < s.Count AndAlso Not (depth = 0 AndAlso s(e).Is_(","))
                        If s(e).Is_("(") Then depth += 1
                        If s(e).Is_(")") Then depth -= 1
                        e += 1
                    End While
                    Dim eq = s.FindIndex(k, e - k, Function(t) t.Is_("="))
                    SetVar(vars, name, If(eq > 0, Scalar(s.GetRange(eq + 1, e - eq - 1), vars), DBNull.Value))
                    k = e + 1
                End While
                Return
            Case "SET"
                If s.Count > 2 AndAlso s(1).Text.StartsWith("@") AndAlso s(2).Is_("=") Then SetVar(vars, s(1).Text, Scalar(s.GetRange(3, s.Count - 3), vars))
                Return ' SET NOCOUNT / ANSI_NULLS / DATEFORMAT … change nothing here
            Case "EXEC", "EXECUTE"
                If s.Count > 1 AndAlso s(1).Is_("(") Then
                    Dim q = Scalar(s.GetRange(1, s.Count - 1), vars)
                    If Not IsDBNull(q) Then
                        Dim inner = New Dictionary(Of String, Object) From {{"@__ident", vars("@__ident")}}
                        For Each st In SplitStatements(CStr(q)) : RunStatement(st, inner, res) : Next
                    End If
                    Return
                End If
                Throw New Exception("Could not find stored procedure '" & Word(s, 1).ToLowerInvariant() & "'.")
        End Select
        If SchemaDirty Then LoadColumns()
        For Each q In ToSqlite(s, StrVars(vars))
            Dim r = Exec(q, vars, w0)
            If w0 = "INSERT" OrElse w0 = "UPDATE" OrElse w0 = "DELETE" OrElse r.IsQuery Then res.Add(r)
            ' @__ident stands in for both @@IDENTITY and SCOPE_IDENTITY(), so the two never differ
            ' here as they can with triggers in SQL Server. It is set after any INSERT that adds
            ' rows, to SQLite's last rowid, even for a table with no IDENTITY column.
            If w0 = "INSERT" AndAlso r.Count > 0 Then vars("@__ident") = Exec("SELECT last_insert_rowid()", vars, "SELECT").Rows(0)(0)
        Next
        If w0 = "CREATE" OrElse w0 = "ALTER" OrElse w0 = "DROP" Then LoadColumns()
    End Sub

    ' A variable keeps the type it was declared with.
    Sub SetVar(vars As Dictionary(Of String, Object), name As String, v As Object)
        Dim t As Object = Nothing
        name = name.ToLowerInvariant()
        vars.TryGetValue("%type%" & name, t)
        If v Is Nothing OrElse IsDBNull(v) Then
            v = DBNull.Value
        ElseIf t = "text" Then
            v = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        ElseIf t = "datetime" Then
            v = If(ParseDate(v).HasValue, ParseDate(v).Value.ToString(IsoFormat), v)
        ElseIf (t = "int" OrElse t = "bigint" OrElse t = "bit") AndAlso IsNumeric(v) Then
            ' The number is rounded to the nearest value here, with halves going to even. So
            ' DECLARE @i int = 2.7 holds 3, where SQL Server truncates to 2, and a bit given 5
            ' keeps 5 rather than becoming 1. Decimal variables become Double, not exact decimals.
            v = CLng(Math.Round(CDbl(v)))
        ElseIf (t = "float" OrElse t = "decimal") AndAlso IsNumeric(v) Then
            v = CDbl(v)
        End If
        vars(name) = v
    End Sub

    Function Exec(sql As String, vars As Dictionary(Of String, Object), w0 As String) As Result
        Dim r As New Result With {.Cmd = If(w0 = "INSERT", &HC3, If(w0 = "DELETE", &HC4, If(w0 = "UPDATE", &HC5, &HC1)))}
        If Trace Then Console.Error.WriteLine(sql)
        Using c = Conn.CreateCommand()
            c.CommandText = sql
            For Each kv In vars
                If sql.Contains(kv.Key) Then c.Parameters.AddWithValue(kv.Key, If(kv.Value, DBNull.Value))
            Next
            Using rd = c.ExecuteReader()
                If rd.FieldCount = 0 Then
                    r.Count = If(w0 = "INSERT" OrElse w0 = "UPDATE" OrElse w0 = "DELETE", rd.RecordsAffected, -1)
                    Return r
                End If
                r.IsQuery = True
                Dim decl(rd.FieldCount - 1) As String, first = True
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    rd.GetValues(row)
                    r.Rows.Add(row)
                    If first Then
                        For k = 0 To rd.FieldCount - 1 : decl(k) = rd.GetDataTypeName(k) : Next
                        first = False
                    End If
                End While
                For k = 0 To rd.FieldCount - 1
                    r.Names.Add(rd.GetName(k))
                    If first Then decl(k) = rd.GetDataTypeName(k)
                    ' Upper-case names are SQLite storage classes (an expression): type from the values.
                    r.Types.Add(If(decl(k) IsNot Nothing AndAlso decl(k) <> decl(k).ToUpperInvariant(), TypeClass(decl(k)), FromValues(r.Rows, k)))
                Next
                r.Count = r.Rows.Count
            End Using
        End Using
        Return r
    End Function

    ''' <summary>
    ''' A column SQLite reports no declared type for, such as an expression, takes its type from the
    ''' returned values: 1 and 2.5 give float, 1 and 'a' give text. A column of only NULLs, or with
    ''' no rows, is reported as text whatever SQL Server would have typed it.
    ''' </summary>
    Function FromValues(rows As List(Of Object()), k As Integer) As String
        Dim t As String = Nothing
        For Each row In rows
            Dim v = row(k), c As String
            If v Is Nothing OrElse IsDBNull(v) Then Continue For
            If TypeOf v Is Long Then
                c = If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int")
            ElseIf TypeOf v Is Double Then
                c = "float"
            ElseIf TypeOf v Is String AndAlso Text.RegularExpressions.Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$") Then
                c = "datetime"
            Else
                Return "text"
            End If
            If t Is Nothing OrElse t = c OrElse (t = "int" AndAlso c = "bigint") Then
                t = c
            ElseIf (t = "int" OrElse t = "bigint" OrElse t = "float") AndAlso (c = "int" OrElse c = "bigint" OrElse c = "float") Then
                t = If(t = "bigint" AndAlso c = "int", t, "float")
            Else
                Return "text"
            End If
        Next
        Return If(t, "text")
    End Function
End Module

Module Program
    Function Main(args As String()) As Integer
        Dim port = 1433, db = "simplyTouch.db", inits As New List(Of String), listen As New List(Of IPAddress), alsoPorts As New List(Of Integer)
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--also-port" : i += 1 : alsoPorts.Add(CInt(args(i))) ' the same database on another TCP port, e.g. the head office's 43279
                Case "--db" : i += 1 : db = args(i)
                Case "--init" : i += 1 : inits.Add(args(i))
                Case "--listen" : i += 1 : listen.Add(IPAddress.Parse(args(i))) ' another loopback address, e.g. one per test
                Case "--trace" : Engine.Trace = True
                Case "--host-addresses"
                    ' Mono resolves the machine's own name (Environment.MachineName) to its non-loopback interface addresses.
                    For Each ni In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                        If ni.NetworkInterfaceType = NetworkInformation.NetworkInterfaceType.Loopback Then Continue For
                        For Each a In ni.GetIPProperties().UnicastAddresses
                            If a.Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then listen.Add(a.Address)
                        Next
                    Next
                Case Else
                    Console.Error.WriteLine("usage: SqlServer [--port N] [--also-port N]... [--db FILE] [--init FILE]... [--listen ADDRESS]... [--host-addresses] [--trace]")
                    Return 2
            End Select
            i += 1
        End While
        Dim isNew = Not IO.File.Exists(db)
        Engine.Open(db)
        If isNew Then
            For Each f In inits
                Dim batches = Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(f), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                Using c = Engine.Conn.CreateCommand() : c.CommandText = "BEGIN" : c.ExecuteNonQuery() : End Using
                For Each b In batches
                    Dim err = Engine.RunBatch(b, New Dictionary(Of String, Object)).FirstOrDefault(Function(r) r.Err IsNot Nothing)
                    If err IsNot Nothing Then
                        Console.Error.WriteLine(f & ": " & err.Err & vbLf & b.Trim())
                        Engine.Conn.Close() : SqliteConnection.ClearAllPools()
                        IO.File.Delete(db)
                        Return 1
                    End If
                Next
                Using c = Engine.Conn.CreateCommand() : c.CommandText = "COMMIT" : c.ExecuteNonQuery() : End Using
            Next
        End If
        If Not listen.Any(Function(a) IPAddress.IsLoopback(a)) Then listen.Insert(0, IPAddress.Loopback)
        Dim addrs = listen.Distinct().ToList()
        Dim udp = Browser.Start(addrs, port)
        Tds.Start(addrs, port)
        For Each p In alsoPorts : Tds.Start(addrs, p) : Next
        Console.WriteLine($"SqlServer stand-in ready: instance SIMPLYTOUCH, TCP {String.Join(", ", alsoPorts.Prepend(port))} on {String.Join(", ", addrs)}, UDP 1434 on {If(udp.Count = 0, "none", String.Join(", ", udp))}, database {IO.Path.GetFullPath(db)}")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function
End Module
