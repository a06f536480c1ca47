' Stand-in for Microsoft SQL Server (instance SIMPLYTOUCH) used by JALRATIX: the SQL Server Browser answer on
' UDP port 1434, which tells SqlClient the TCP port of a named instance.
Imports System.Net
Imports System.Net.Sockets

Public Module Browser
    Public Const Instance As String = "SIMPLYTOUCH"

    Public Sub Start(addrs As List(Of IPAddress), port As Integer)
        For Each a In addrs
            Dim udp As UdpClient
            Try
                udp = New UdpClient(New IPEndPoint(a, 1434))
            Catch ex As SocketException
                Console.Error.WriteLine($"UDP {a}:1434 is taken ({ex.Message}): no instance lookup there, TCP only")
                Continue For
            End Try
            Dim t As New Threading.Thread(Sub() Serve(udp, port)) With {.IsBackground = True}
            t.Start()
        Next
    End Sub

    Sub Serve(udp As UdpClient, port As Integer)
        Dim answer = Text.Encoding.ASCII.GetBytes($"ServerName;{Environment.MachineName.ToUpperInvariant()};InstanceName;{Instance};IsClustered;No;Version;16.0.1000.6;tcp;{port};;")
        Dim reply = New Byte() {5, CByte(answer.Length And 255), CByte(answer.Length >> 8)}.Concat(answer).ToArray()
        While True
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim req As Byte()
            Try
                req = udp.Receive(from)
            Catch ex As SocketException
                Continue While
            End Try
            ' 2/3: list all instances; 4: one instance by name (zero-terminated).
            Dim ok = req.Length > 0 AndAlso (req(0) = 2 OrElse req(0) = 3 OrElse
                (req(0) = 4 AndAlso Text.Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).Equals(Instance, StringComparison.OrdinalIgnoreCase)))
            If ok Then udp.Send(reply, reply.Length, from)
        End While
    End Sub
End Module
