' Stand-in for Microsoft SQL Server (instance SIMPLYTOUCH) used by JALRATIX: the SQL Server Browser answer on
' UDP port 1434, which tells SqlClient the TCP port of a named instance.
Imports System.Net
Imports System.Net.Sockets

Public Module Browser
    Public Const Instance As String = "SIMPLYTOUCH"

    Public Function Start(addrs As List(Of IPAddress), port As Integer) As List(Of IPAddress)
        Dim bound As New List(Of IPAddress)
        For Each a In addrs
            Dim udp As UdpClient
            Try
                udp = New UdpClient(New IPEndPoint(a, 1434))
            Catch ex As SocketException
                Console.Error.WriteLine($"UDP {a}:1434 is taken ({ex.Message}): no instance lookup there, TCP only")
                Continue For
            End Try
            Dim t As New Threading.Thread(Sub() Serve(udp, port, addrs)) With {.IsBackground = True}
            t.Start()
            bound.Add(a)
        Next
        Return bound
    End Function

    Sub Serve(udp As UdpClient, port As Integer, own As List(Of IPAddress))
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
            ' 4: the TCP port of one instance, by name (zero-terminated); asked from this machine only.
            Dim ok = (IPAddress.IsLoopback(from.Address) OrElse own.Contains(from.Address)) AndAlso req.Length > 0 AndAlso req(0) = 4 AndAlso Text.Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).Equals(Instance, StringComparison.OrdinalIgnoreCase)
            If ok Then udp.Send(reply, reply.Length, from)
        End While
    End Sub
End Module
