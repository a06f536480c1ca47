' Stand-in for Microsoft SQL Server (instance SIMPLYTOUCH) used by JALRATIX: the part of TDS that
' System.Data.SqlClient speaks (prelogin without encryption, login, SQL batch, RPC sp_executesql,
' result sets, row counts, errors, attention), one thread per connection.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module Tds
    Public Sub Start(addrs As List(Of IPAddress), port As Integer)
        For Each a In addrs
            Dim l As New TcpListener(a, port)
            l.Start()
            Dim t As New Threading.Thread(Sub()
                                              While True
                                                  Dim c = l.AcceptTcpClient(), peer = CType(c.Client.RemoteEndPoint, IPEndPoint).Address
                                                  If Not (IPAddress.IsLoopback(peer) OrElse addrs.Contains(peer)) Then c.Close() : Continue While ' this machine only
                                                  Dim s As New Session With {.S = c.GetStream()}
                                                  Dim st As New Threading.Thread(Sub() s.Run(c)) With {.IsBackground = True}
                                                  st.Start()
                                              End While
                                          End Sub) With {.IsBackground = True}
            t.Start()
        Next
    End Sub

    Class Out
        Public Ms As New MemoryStream
        Public W As New BinaryWriter(Ms, Encoding.Unicode)
        Sub B(ParamArray v() As Integer)
            For Each x In v : W.Write(CByte(x And 255)) : Next
        End Sub
        Sub U16(v As Integer)
            W.Write(CUShort(v And &HFFFF))
        End Sub
        Sub Str(s As String)
            W.Write(Encoding.Unicode.GetBytes(s))
        End Sub
        Sub BVar(s As String)
            B(s.Length) : Str(s)
        End Sub
        Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
            B(token) : U16(status) : U16(cmd) : W.Write(count)
        End Sub
        Sub EnvChange(type As Integer, nv As String, ov As String)
            B(&HE3) : U16(3 + 2 * (nv.Length + ov.Length)) : B(type) : BVar(nv) : BVar(ov)
        End Sub
    End Class

    ReadOnly Collation As Integer() = {&H9, &H4, &HD0, &H0, &H34}
    ReadOnly Day0 As New DateTime(1900, 1, 1)

    Class Session
        Public S As NetworkStream
        Dim PacketSize As Integer = 4096

        Sub Run(c As TcpClient)
            Try
                Do
                    Dim type As Integer
                    Dim msg = Read(type)
                    If msg Is Nothing Then Exit Do
                    Dim o As New Out
                    Select Case type
                        Case &H12 : Prelogin(o)
                        Case &H10 : Login(msg, o)
                        Case 1
                            Dim h = BitConverter.ToInt32(msg, 0)
                            Results(Engine.RunBatch(Encoding.Unicode.GetString(msg, h, msg.Length - h), New Dictionary(Of String, Object)), False, o)
                        Case 3 : Rpc(msg, o)
                        Case 6 : o.Done(&HFD, &H20, 0, 0) ' attention: the request already ran to its end
                        Case Else : o.Done(&HFD, 0, 0, 0)
                    End Select
                    Send(o)
                Loop
            Catch ex As Exception
                If Not (TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException) Then Console.Error.WriteLine(ex.ToString())
            Finally
                c.Close()
            End Try
        End Sub

        Function ReadFull(n As Integer) As Byte()
            Dim b(n - 1) As Byte, got = 0
            While got < n
                Dim k = S.Read(b, got, n - got)
                If k <= 0 Then Return Nothing
                got += k
            End While
            Return b
        End Function

        Function Read(ByRef type As Integer) As Byte()
            Dim all As New MemoryStream
            Do
                Dim h = ReadFull(8)
                If h Is Nothing Then Return Nothing
                type = h(0)
                Dim body = ReadFull(((CInt(h(2)) << 8) Or h(3)) - 8)
                If body Is Nothing Then Return Nothing
                all.Write(body, 0, body.Length)
                If (h(1) And 1) <> 0 Then Return all.ToArray()
            Loop
        End Function

        Sub Send(o As Out)
            Dim data = o.Ms.ToArray(), size = PacketSize - 8, off = 0, id = 1
            Do
                Dim n = Math.Min(size, data.Length - off), last = off + n >= data.Length
                Dim h = New Byte() {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 51, CByte(id And 255), 0}
                S.Write(h, 0, 8) : S.Write(data, off, n)
                off += n : id += 1
                If last Then Exit Do
            Loop
        End Sub

        Sub Prelogin(o As Out)
            ' VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS off
            Dim opts = New Integer()() {New Integer() {16, 0, 3, &HE8, 0, 0}, New Integer() {2}, New Integer() {0}, New Integer() {}, New Integer() {0}}
            Dim off = opts.Length * 5 + 1
            For k = 0 To opts.Length - 1
                o.B(k, off >> 8, off, 0, opts(k).Length) : off += opts(k).Length
            Next
            o.B(&HFF)
            For Each d In opts : o.B(d) : Next
        End Sub

        ''' <summary>
        ''' Any login name and password are accepted, and the requested database is not checked to
        ''' exist, whereas SQL Server refuses a login whose credentials or database are not valid.
        ''' </summary>
        Sub Login(msg As Byte(), o As Out)
            Dim ps = BitConverter.ToInt32(msg, 8)
            If ps >= 512 AndAlso ps <= 32767 Then PacketSize = ps
            Dim db = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), 2 * BitConverter.ToUInt16(msg, 70))
            o.EnvChange(1, If(db = "", "simplyTouch", db), "master")
            o.EnvChange(2, "us_english", "")
            o.B(&HE3) : o.U16(8) : o.B(7, 5) : o.B(Collation) : o.B(0)
            Dim prog = "Microsoft SQL Server"
            o.B(&HAD) : o.U16(10 + 2 * prog.Length) : o.B(1, &H74, 0, 0, 4) : o.BVar(prog) : o.B(16, 0, 3, &HE8)
            o.EnvChange(4, PacketSize.ToString(), "4096")
            o.Done(&HFD, 0, 0, 0)
        End Sub

        Sub Rpc(msg As Byte(), o As Out)
            Dim p = BitConverter.ToInt32(msg, 0), n = CInt(BitConverter.ToUInt16(msg, p)), proc As String
            p += 2
            If n = &HFFFF Then
                proc = If(BitConverter.ToUInt16(msg, p) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(msg, p)) : p += 2
            Else
                proc = Encoding.Unicode.GetString(msg, p, 2 * n) : p += 2 * n
            End If
            p += 2
            Dim names As New List(Of String), values As New List(Of Object), given As New List(Of Boolean)
            While p < msg.Length
                n = msg(p) : p += 1
                names.Add(Encoding.Unicode.GetString(msg, p, 2 * n).ToLowerInvariant()) : p += 2 * n
                given.Add((msg(p) And 2) = 0) : p += 1 ' a parameter whose Value is Nothing comes flagged "default": not supplied
                values.Add(ReadValue(msg, p))
            End While
            ' Only sp_executesql is executed; any other procedure name gets the not-found error,
            ' whereas SQL Server would run a procedure of that name if it exists in the database.
            If Not proc.ToLowerInvariant().EndsWith("sp_executesql") OrElse values.Count = 0 Then
                Results(New List(Of Result) From {New Result With {.Err = "Could not find stored procedure '" & proc & "'."}}, True, o)
                Return
            End If
            Dim vars As New Dictionary(Of String, Object)
            For k = 2 To values.Count - 1
                If given(k) Then vars(names(k)) = If(TypeOf values(k) Is String, NormDate(CStr(values(k))), values(k))
            Next
            Results(Engine.RunBatch(CStr(values(0)), vars), True, o)
        End Sub

        ' One parameter value of an RPC: TYPE_INFO then the value, as AddWithValue makes them
        ' (Integer/Long, Double, Decimal, Boolean, Date, String, DBNull; the statement itself may come as ntext).
        Function ReadValue(m As Byte(), ByRef p As Integer) As Object
            Dim t = m(p), len As Integer, scale = 0
            p += 1
            Select Case t
                Case &H26, &H6D, &H68, &H6F
                    p += 1 : len = m(p) : p += 1
                Case &H6A, &H6C
                    scale = m(p + 2) : p += 3 : len = m(p) : p += 1
                Case &HE7
                    Dim max = BitConverter.ToUInt16(m, p) : p += 7
                    If max <> &HFFFF Then
                        len = BitConverter.ToUInt16(m, p) : p += 2
                        If len = &HFFFF Then Return DBNull.Value
                        p += len
                        Return Encoding.Unicode.GetString(m, p - len, len)
                    End If
                    Dim total = BitConverter.ToUInt64(m, p) : p += 8
                    If total = ULong.MaxValue Then Return DBNull.Value
                    Dim sb As New StringBuilder
                    Do
                        Dim cl = BitConverter.ToInt32(m, p) : p += 4
                        If cl = 0 Then Return sb.ToString()
                        sb.Append(Encoding.Unicode.GetString(m, p, cl)) : p += cl
                    Loop
                Case &H63
                    p += 9 : len = BitConverter.ToInt32(m, p) : p += 4
                    If len < 0 Then Return DBNull.Value
                    p += len
                    Return Encoding.Unicode.GetString(m, p - len, len)
                Case Else
                    Throw New IOException("parameter type " & t)
            End Select
            Dim st = p : p += len
            If len = 0 Then Return DBNull.Value
            Select Case t
                Case &H26 : Return If(len = 1, CLng(m(st)), If(len = 2, CLng(BitConverter.ToInt16(m, st)), If(len = 4, CLng(BitConverter.ToInt32(m, st)), BitConverter.ToInt64(m, st))))
                Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(m, st)), BitConverter.ToDouble(m, st))
                Case &H68 : Return CLng(If(m(st) <> 0, 1, 0))
                Case &H6F
                    If len = 4 Then Return Day0.AddDays(BitConverter.ToUInt16(m, st)).AddMinutes(BitConverter.ToUInt16(m, st + 2)).ToString(IsoFormat)
                    Return Day0.AddDays(BitConverter.ToInt32(m, st)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, st + 4) * 10 / 3.0)).ToString(IsoFormat)
                Case Else
                    Dim mag As New Numerics.BigInteger(m.Skip(st + 1).Take(len - 1).Concat(New Byte() {0}).ToArray())
                    Return If(m(st) = 1, 1, -1) * CDbl(mag) / Math.Pow(10, scale)
            End Select
        End Function

        Sub Results(res As List(Of Result), rpc As Boolean, o As Out)
            Dim failed = False
            For k = 0 To res.Count - 1
                Dim r = res(k), more = If(rpc OrElse k < res.Count - 1, 1, 0), tok = If(rpc, &HFF, &HFD)
                If r.Err IsNot Nothing Then
                    Dim srv = Environment.MachineName & "\" & Browser.Instance
                    ' Every error goes out with one fixed error number, state and severity,
                    ' whereas SQL Server reports the number, state and severity that belong to
                    ' each particular error.
                    o.B(&HAA) : o.U16(4 + 1 + 1 + 2 + 2 * r.Err.Length + 1 + 2 * srv.Length + 1 + 4) : o.W.Write(50000) : o.B(1, 16)
                    o.U16(r.Err.Length) : o.Str(r.Err) : o.BVar(srv) : o.B(0) : o.W.Write(1)
                    o.Done(tok, 2 Or more, 0, 0) : failed = True
                ElseIf r.IsQuery Then
                    Table(r, o)
                    o.Done(tok, &H10 Or more, &HC1, r.Rows.Count)
                Else
                    o.Done(tok, If(r.Count >= 0, &H10, 0) Or more, r.Cmd, Math.Max(r.Count, 0))
                End If
            Next
            If rpc Then
                o.B(&H79) : o.W.Write(If(failed, 1, 0))
                o.Done(&HFE, If(failed, 2, 0), &HE0, 0)
            ElseIf res.Count = 0 Then
                o.Done(&HFD, 0, 0, 0)
            End If
        End Sub

        ' COLMETADATA and ROWs, each column with the TDS type of its class.
        Sub Table(r As Result, o As Out)
            Dim inv = Globalization.CultureInfo.InvariantCulture, n = r.Names.Count
            Dim max(n - 1) As Boolean
            o.B(&H81) : o.U16(n)
            For k = 0 To n - 1
                o.W.Write(0) : o.U16(1)
                Select Case r.Types(k)
                    Case "int" : o.B(&H26, 4)
                    Case "bigint" : o.B(&H26, 8)
                    Case "bit" : o.B(&H68, 1)
                    Case "float" : o.B(&H6D, 8)
                    ' Every decimal column is described with one fixed precision and a scale of 4,
                    ' and its values are rounded to four places when the rows are written, whereas
                    ' SQL Server describes each column with its declared precision and scale.
                    Case "decimal" : o.B(&H6A, 17, 38, 4)
                    Case "datetime" : o.B(&H6F, 8)
                    Case Else
                        Dim kk = k
                        max(k) = r.Rows.Any(Function(row) Not IsDBNull(row(kk)) AndAlso Convert.ToString(row(kk), inv).Length > 4000)
                        o.B(&HE7) : o.U16(If(max(k), &HFFFF, 8000)) : o.B(Collation)
                End Select
                o.BVar(If(r.Names(k).Length > 128, "", r.Names(k))) ' an unnamed expression: SQLite names it by its text
            Next
            For Each row In r.Rows
                o.B(&HD1)
                For k = 0 To n - 1
                    Dim v = row(k), isNull = v Is Nothing OrElse IsDBNull(v)
                    Dim num As Double, txt = If(isNull, Nothing, Convert.ToString(v, inv))
                    Dim isNum = Not isNull AndAlso (TypeOf v Is Long OrElse TypeOf v Is Double OrElse Double.TryParse(txt, Globalization.NumberStyles.Float, inv, num))
                    If isNum AndAlso (TypeOf v Is Long OrElse TypeOf v Is Double) Then num = Convert.ToDouble(v)
                    Select Case r.Types(k)
                        Case "int", "bigint", "bit", "float", "decimal"
                            If Not isNum Then
                                o.B(0)
                            ElseIf r.Types(k) = "int" Then
                                o.B(4) : o.W.Write(CInt(Math.Max(Math.Min(Math.Round(num), Integer.MaxValue), Integer.MinValue)))
                            ElseIf r.Types(k) = "bigint" Then
                                o.B(8) : o.W.Write(If(TypeOf v Is Long, CLng(v), CLng(Math.Round(num))))
                            ElseIf r.Types(k) = "bit" Then
                                o.B(1, If(num <> 0, 1, 0))
                            ElseIf r.Types(k) = "float" Then
                                o.B(8) : o.W.Write(num)
                            Else
                                Dim d = Decimal.Truncate(Math.Round(CDec(num), 4) * 10000D), bits = Decimal.GetBits(Math.Abs(d))
                                o.B(17, If(d < 0, 0, 1)) : o.W.Write(bits(0)) : o.W.Write(bits(1)) : o.W.Write(bits(2)) : o.W.Write(0)
                            End If
                        Case "datetime"
                            Dim d = If(isNull, Nothing, ParseDate(txt))
                            If d.HasValue Then
                                o.B(8) : o.W.Write((d.Value.Date - Day0).Days)
                                o.W.Write(CUInt(Math.Min(Math.Round(d.Value.TimeOfDay.TotalMilliseconds * 0.3), 25919999)))
                            Else
                                o.B(0)
                            End If
                        Case Else
                            If TypeOf v Is Double Then txt = CDbl(v).ToString("G15", inv)
                            If max(k) Then
                                If isNull Then
                                    o.W.Write(ULong.MaxValue)
                                Else
                                    o.W.Write(CULng(txt.Length * 2))
                                    If txt.Length > 0 Then o.W.Write(txt.Length * 2) : o.Str(txt)
                                    o.W.Write(0)
                                End If
                            ElseIf isNull Then
                                o.U16(&HFFFF)
                            Else
                                o.U16(txt.Length * 2) : o.Str(txt)
                            End If
                    End Select
                Next
            Next
        End Sub
    End Class
End Module
