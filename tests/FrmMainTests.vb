Imports Microsoft.Win32

Public Class FrmMainTests

    <Fact>
    Public Sub StartsOnTheLoginScreenAndLogsInToTheFloor()
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
        Dim address As String = key.GetValue("serverIP")
        If address = "." Then address = Environment.UserDomainName
        key.Close()
        Dim main = startProgram()
        Assert.Equal("Data Source=" & address & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>", JALRATIX.Common.Constants.dbConnectionString)
        Assert.True(control(main, "Panel1_Login_New").Location.X < 5000)

        login(main, "1234")
        Assert.Equal("Admin", JALRATIX.frmMain.theStaffName)
        Assert.True(control(main, "xPanel_Floor").Visible)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "Panel1_Login_New").Location)
        main.Dispose()
    End Sub

End Class
