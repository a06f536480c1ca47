' Stand-in for the two SOAP web services the program calls through its WCF clients
' (src/clocksappWS, src/ElrodexSupportWS; endpoints in src/app.config): ClocksApp, the staff
' time clock (doCheckBranch, searchStaffV2, doClockInV1, doClockOutV1), keeping accounts,
' branches, staff and clock times in an XML data file; and ElrodexSupport, the vendor's licence
' and support server, which always refuses (doValidateExtend/doValidateDo 0, doGetSupportCode and
' doCheckReplies ""). Usage: WebServices [--port 8731] [--data FILE]; a missing FILE starts as a
' copy of clocksapp.xml. Prints "listening" once it accepts requests.
Imports System.IO
Imports System.Net
Imports System.Xml.Linq

''' <summary>
''' Serves requests one at a time from a single HttpListener loop. Each request's first SOAP Body
''' element names the operation, and its child elements are read by local name as arguments. The
''' result is wrapped as &lt;operation&gt;Result inside &lt;operation&gt;Response, in the request's
''' own namespace. Any exception, including an argument that is missing or not a number, is answered
''' as a SOAP Fault with status 500, and the loop goes on. Clocking in and out changes the loaded
''' XML document in memory and saves it to the data file straight away.
''' </summary>
Module Program
    ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly DtoNs As XNamespace = "https://clocksapp.example/AWS/ClocksApp/"
    Dim data As XDocument
    Dim dataFile As String

    Sub Main(args As String())
        Dim port = 8731
        Dim shipped = Path.Combine(AppContext.BaseDirectory, "clocksapp.xml")
        dataFile = shipped
        For i = 0 To args.Length - 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--data" Then dataFile = Path.GetFullPath(args(i + 1))
        Next
        If Not File.Exists(dataFile) Then File.Copy(shipped, dataFile)
        data = XDocument.Load(dataFile)
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"WebServices stand-in listening on http://127.0.0.1:{port}/ (data {dataFile})")
        Do
            Dim ctx = listener.GetContext()
            Try
                Answer(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                Send(ctx, 500, New XElement(SoapNs + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message)))
            End Try
        Loop
    End Sub

    Sub Answer(ctx As HttpListenerContext)
        Dim op = XDocument.Load(ctx.Request.InputStream).Root.Element(SoapNs + "Body").Elements().First()
        Dim arg = Function(n As String) op.Elements().First(Function(e) e.Name.LocalName = n).Value
        Dim ns = op.Name.Namespace
        Dim result As Object
        Console.WriteLine($"{DateTime.Now:HH:mm:ss} {op.Name.LocalName}")
        Select Case op.Name.LocalName
            Case "doValidateExtend", "doValidateDo"
                result = 0
            Case "doGetSupportCode", "doCheckReplies"
                result = ""
            Case "doCheckBranch"
                result = CheckBranch(CInt(arg("t_appid")), CInt(arg("t_passcode")), CInt(arg("t_branchid")))
            Case "searchStaffV2"
                result = SearchStaff(CInt(arg("t_userID")), CInt(arg("t_branchID")), ns)
            Case "doClockInV1"
                result = ClockIn(CInt(arg("t_appid")), CInt(arg("t_branchid")), CInt(arg("t_staffid")), arg("t_zone"))
            Case "doClockOutV1"
                result = ClockOut(CInt(arg("t_appid")), CInt(arg("t_branchid")), CInt(arg("t_staffid")))
            Case Else
                Throw New NotSupportedException("Operation not offered by the stand-in: " & op.Name.LocalName)
        End Select
        Send(ctx, 200, New XElement(ns + (op.Name.LocalName & "Response"), New XElement(ns + (op.Name.LocalName & "Result"), result)))
    End Sub

    Sub Send(ctx As HttpListenerContext, status As Integer, body As XElement)
        Dim env As New XElement(SoapNs + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", SoapNs), New XElement(SoapNs + "Body", body))
        Dim bytes = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & env.ToString(SaveOptions.DisableFormatting))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Function FindBranch(appID As Integer, branchID As Integer) As XElement
        Return data.Root.Elements("account").Where(Function(a) CInt(a.@appID) = appID).
            SelectMany(Function(a) a.Elements("branch")).FirstOrDefault(Function(b) CInt(b.@id) = branchID)
    End Function

    ' A branch ID of 0 tells the caller that the app ID, passcode or branch code is wrong.
    Function CheckBranch(appID As Integer, passcode As Integer, code As Integer) As XElement()
        Dim branch = data.Root.Elements("account").Where(Function(a) CInt(a.@appID) = appID AndAlso CInt(a.@passcode) = passcode).
            SelectMany(Function(a) a.Elements("branch")).FirstOrDefault(Function(b) CInt(b.@code) = code)
        If branch Is Nothing Then Return {New XElement(DtoNs + "t_branchIDProperty", 0)}
        Return {New XElement(DtoNs + "t_branchIDProperty", branch.@id), New XElement(DtoNs + "t_branchProperty", branch.@name),
            New XElement(DtoNs + "t_passcodeProperty", branch.@code), New XElement(DtoNs + "t_employeecountProperty", branch.Elements("staff").Count()),
            New XElement(DtoNs + "t_zoneProperty", branch.@zone)}
    End Function

    Function SearchStaff(appID As Integer, branchID As Integer, ns As XNamespace) As XElement()
        Dim branch = FindBranch(appID, branchID)
        If branch Is Nothing Then Return {}
        Return branch.Elements("staff").Select(Function(s) New XElement(ns + "staffDTO",
            New XElement(DtoNs + "t_staffIDProperty", s.@id), New XElement(DtoNs + "t_branchProperty", branch.@name),
            New XElement(DtoNs + "t_staffProperty", s.@name), New XElement(DtoNs + "t_titleProperty", s.@title),
            New XElement(DtoNs + "t_passcodeProperty", s.@passcode), New XElement(DtoNs + "t_branchIDProperty", branch.@id),
            New XElement(DtoNs + "t_contactProperty", s.@contact), New XElement(DtoNs + "t_emailProperty", s.@email))).ToArray()
    End Function

    Function OpenTime(branch As XElement, staffID As Integer) As XElement
        Return branch.Elements("time").FirstOrDefault(Function(t) CInt(t.@staff) = staffID AndAlso t.@out Is Nothing)
    End Function

    ' "OK" clocked in, "NO" already clocked in, "ERROR" no such branch or staff member.
    Function ClockIn(appID As Integer, branchID As Integer, staffID As Integer, zone As String) As String
        Dim branch = FindBranch(appID, branchID)
        If branch Is Nothing OrElse Not branch.Elements("staff").Any(Function(s) CInt(s.@id) = staffID) Then Return "ERROR"
        If OpenTime(branch, staffID) IsNot Nothing Then Return "NO"
        Dim id = branch.Elements("time").Select(Function(t) CInt(t.@id)).DefaultIfEmpty(0).Max() + 1
        branch.Add(New XElement("time", New XAttribute("id", id), New XAttribute("staff", staffID), New XAttribute("in", DateTime.Now.ToString("s")), New XAttribute("zone", zone)))
        data.Save(dataFile)
        Return "OK"
    End Function

    ' The time record's ID when clocked out, -1 when this staff member is not clocked in here.
    Function ClockOut(appID As Integer, branchID As Integer, staffID As Integer) As Integer
        Dim branch = FindBranch(appID, branchID)
        Dim open = If(branch Is Nothing, Nothing, OpenTime(branch, staffID))
        If open Is Nothing Then Return -1
        open.SetAttributeValue("out", DateTime.Now.ToString("s"))
        data.Save(dataFile)
        Return CInt(open.@id)
    End Function
End Module
