Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32

''' <summary>
''' frmMain made by the program's start (My.MyApplication: Startup, then OnCreateMainForm) against
''' its own SQL Server stand-in, whose address the registry's serverIP gives, as on a till.
''' </summary>
Public Class FrmMainTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function control(ByVal form As Object, ByVal name As String) As Control
        Return CType(form.GetType().GetProperty(name, Flags).GetValue(form), Control)
    End Function

    Private Shared Sub click(ByVal form As Object, ByVal ParamArray names As String())
        For Each n As String In names
            CType(control(form, n), Button).PerformClick()
            pump()
        Next
    End Sub

    ''' <summary>
    ''' The table and covers handlers find the pressed button by its focus, as a touch gives it.
    ''' </summary>
    Private Shared Sub focus(ByVal form As Form, ByVal name As String)
        Dim c As Control = control(form, name)
        For k As Integer = 1 To 40
            form.Activate()
            c.Focus()
            pump()
            If c.Focused Then Exit Sub
        Next
        Assert.True(c.Focused, name & " takes no focus")
    End Sub

    Private Shared Sub pump()
        For k As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

    Private Shared Function startServer(ByVal address As String, ByVal port As Integer) As Process
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "JALRATIX.slnx"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim exe As String = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories)(0)
        Dim db As String = Path.Combine(Path.GetTempPath(), "frmmain_" & Guid.NewGuid().ToString("N") & ".db")
        Dim info As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --db ""{2}"" --listen {3} --init ""{4}"" --init ""{5}""", exe, port, db, address,
                                         Path.Combine(root, "src", "Database", "schema.sql"), Path.Combine(root, "src", "Database", "seed.sql")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim server As Process = Process.Start(info)
        Dim line As String = server.StandardOutput.ReadLine()
        Assert.True(line IsNot Nothing AndAlso line.Contains("ready"), "stand-in did not start: " & line)
        Return server
    End Function

    <Fact>
    Public Sub StartsLogsInAndTakesAnOrderAndATillExpense()
        Dim address As String = "127.0.0.53"
        Dim server As Process = startServer(address, 14900 + New Random().Next(90))
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
        Dim oldServer As Object = key.GetValue("serverIP")
        Try
            key.SetValue("serverIP", address)
            If key.GetValue("isSQL") Is Nothing Then key.SetValue("isSQL", "1")

            Dim appType As Type = GetType(JALRATIX.frmMain).Assembly.GetType("JALRATIX.My.MyApplication", True)
            Dim app As Object = Activator.CreateInstance(appType, True)
            appType.GetMethod("MyApplication_Startup", Flags).Invoke(app, New Object() {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))})
            Assert.Equal("Data Source=" & address & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>", JALRATIX.Common.Constants.dbConnectionString)
            appType.GetMethod("OnCreateMainForm", Flags).Invoke(app, Nothing)
            Dim main As Form = CType(appType.GetProperty("MainForm", Flags).GetValue(app), Form)
            main.Show()
            pump()

            Assert.True(control(main, "Panel1_Login_New").Location.X < 5000, "login")
            click(main, "btn_1_Login_New", "btn_2_Login_New", "btn_3_Login_New", "btn_4_Login_New", "btnLogin_Login_New")

            Assert.Equal("Admin", JALRATIX.frmMain.theStaffName)
            Assert.True(control(main, "xPanel_Floor").Visible, "floor")
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "Panel1_Login_New").Location)

            ' A free table asks for covers; a covers preset opens the order screen for that table,
            ' where a product button puts the category's first product in the cart.
            focus(main, "tbl1")
            click(main, "tbl1")
            Assert.True(control(main, "xPanel_covers").Location.X < 5000, "covers")
            focus(main, "btn_2_covers")
            click(main, "btn_2_covers")
            Assert.True(control(main, "xPanel_Main").Visible, "order screen")
            Assert.Equal("TABLE: 1", control(main, "btnSelectTable").Text)
            click(main, "btn_pro_1")
            Assert.Equal("Coffee", JALRATIX.frmMain.cartDTO(0).t_productProperty)
            Assert.Equal(String.Format("{0:C}", 4.5), control(main, "lblTotal").Text)

            ' The till-expense keypad and note keyboard, then OK records the expense.
            click(main, "btnTillExpenses_Main", "btn_1_TillExpenses", "btn_2_TillExpenses", "btn_Dot_TillExpenses", "btn_5_TillExpenses")
            Assert.Equal(String.Format("{0:C}", 12.5), control(main, "lblAmount_TillExpenses").Text)
            click(main, "tillExpenseNote_Button13", "tillExpenseNote_Button22")
            click(main, "btnOK_TillExpenses")
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_TillExpenses").Location)
            Using conn As New Data.SqlClient.SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
                conn.Open()
                Assert.Equal("WA", CStr(New Data.SqlClient.SqlCommand("select t_notes from tillExpenses where t_total = 12.5", conn).ExecuteScalar()))
            End Using
            main.Dispose()
        Finally
            If oldServer Is Nothing Then key.DeleteValue("serverIP", False) Else key.SetValue("serverIP", oldServer)
            key.Close()
            server.Kill()
        End Try
    End Sub

End Class
