Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32

''' <summary>
''' frmMain made by the program's start (My.MyApplication: Startup, then OnCreateMainForm) against
''' the SQL Server stand-in of test.sh on this machine (serverIP as test.sh sets it), as on a till.
''' </summary>
Public Class FrmMainTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function control(ByVal form As Object, ByVal name As String) As Control
        Return CType(form.GetType().GetProperty(name, Flags).GetValue(form), Control)
    End Function

    Private Shared Sub click(ByVal form As Object, ByVal ParamArray names As String())
        For Each n As String In names
            CType(control(form, n), Button).PerformClick()
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub StartsOnTheLoginScreenAndLogsInToTheFloor()
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
        Dim address As String = key.GetValue("serverIP")
        If address = "." Then address = Environment.UserDomainName
        key.Close()
        Dim appType As Type = GetType(JALRATIX.frmMain).Assembly.GetType("JALRATIX.My.MyApplication", True)
        Dim app As Object = Activator.CreateInstance(appType, True)
        appType.GetMethod("MyApplication_Startup", Flags).Invoke(app, New Object() {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))})
        Assert.Equal("Data Source=" & address & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>", JALRATIX.Common.Constants.dbConnectionString)
        appType.GetMethod("OnCreateMainForm", Flags).Invoke(app, Nothing)
        Dim main As Form = CType(appType.GetProperty("MainForm", Flags).GetValue(app), Form)
        main.Show()
        Application.DoEvents()

        Assert.True(control(main, "Panel1_Login_New").Location.X < 5000)
        click(main, "btn_1_Login_New", "btn_2_Login_New", "btn_3_Login_New", "btn_4_Login_New", "btnLogin_Login_New")

        Assert.Equal("Admin", JALRATIX.frmMain.theStaffName)
        Assert.True(control(main, "xPanel_Floor").Visible)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "Panel1_Login_New").Location)
        main.Dispose()
    End Sub

End Class
