Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports JALRATIX.Common
Imports JALRATIX.DAO.simplyTouchForTakeaway

' Tests here and in FormsTests set the program's global Constants.dbConnectionString and open modal forms: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The SQL Server stand-in on a new database (schema and seed), shared by the tests below.
''' </summary>
Public Class FormsDbFixture
    Implements IDisposable
    Public server As Process

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test output folder, one parent at a time, until it reaches the folder
        ' that holds JALRATIX.slnx. The stubs and src/Database paths below are resolved from
        ' there. If no parent has the file, root ends as Nothing and Path.Combine throws.
        While Not File.Exists(Path.Combine(root, "JALRATIX.slnx"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        ' Binding port 0 makes the OS choose a free loopback port. The listener is stopped again
        ' so the server process can bind that port itself.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        ' Takes the first SqlServer.dll found anywhere under the stub's bin folder, so the stub
        ' must be built before the tests run.
        Dim exe As String = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories)(0)
        ' A new database file for each fixture, named with a dashless GUID, so separate runs and
        ' test classes never share rows.
        Dim db As String = Path.Combine(Path.GetTempPath(), "forms_" & Guid.NewGuid().ToString("N") & ".db")
        ' The two --init scripts are passed schema first, then seed, so the seed rows go into
        ' tables that already exist.
        Dim info As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --db ""{2}"" --init ""{3}"" --init ""{4}""", exe, port, db,
                                         Path.Combine(root, "src", "Database", "schema.sql"), Path.Combine(root, "src", "Database", "seed.sql")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        server = Process.Start(info)
        ' Blocks until the server writes its first line of output. That line must contain "ready",
        ' or the fixture fails before any test runs.
        Dim line As String = server.StandardOutput.ReadLine()
        If line Is Nothing OrElse Not line.Contains("ready") Then Throw New Exception("stand-in did not start: " & line)
        Constants.dbConnectionString = "Data Source=127.0.0.1," & port & ";Initial Catalog=simplyTouch;User ID=sa;Password=x"
        ' Runs only after the global connection string is set, so these settings are read from the
        ' new database.
        Call New simplyTouchDAOImpl().setAllSettings()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class

Public Class FormsDaoTests
    Implements IClassFixture(Of FormsDbFixture)

    ''' <summary>
    ''' The fixture is taken only so that xUnit starts the server before these tests and kills it
    ''' after them.
    ''' </summary>
    Public Sub New(ByVal fixture As FormsDbFixture)
    End Sub

    <Fact>
    Public Sub GiftVoucherOffersWhatVoucherPaymentsLeftOfIt()
        Using conn As New SqlConnection(Constants.dbConnectionString)
            conn.Open()
            Dim cmd As New SqlCommand("insert into payments (t_orderID, t_paid, t_datePaid, t_paymentMethod, cashDrawer, paidBy, t_voucherID) values (1, 20, {fn now()}, 'Voucher', '', 1, 'GV1001')", conn)
            cmd.ExecuteNonQuery()
        End Using
        ' Single fails if GV1001 is missing or appears twice. The expected 30 is the seeded $50
        ' balance less the 20 paid by the voucher payment just inserted.
        Dim voucher = New simplyTouchDAOImpl().getGiftVouchers().Single(Function(v) v.t_voucherIDProperty = "GV1001")
        Assert.Equal(30.0, CDbl(voucher.t_voucherAmountProperty))
    End Sub

End Class
