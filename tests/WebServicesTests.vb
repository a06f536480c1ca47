Imports JALRATIX

' Needs the stand-in stubs/WebServices on 127.0.0.1:8731 (src/app.config) with a fresh data file.
Public Class WebServicesTests
    <Fact>
    Public Sub ClocksAppLinksTheBranchAndClocksStaffInAndOut()
        Dim ws As New clocksappWS.ClocksApp_WSSoapClient
        Assert.Equal(0, ws.doCheckBranch(946634, 1001, 2468, 99, "New App v2", "ELRODEX").t_branchIDProperty)
        Dim branchID = ws.doCheckBranch(946634, 1001, 2468, 55, "New App v2", "ELRODEX").t_branchIDProperty
        Assert.True(branchID > 0)
        Dim staffID = ws.searchStaffV2(1001, branchID).First(Function(s) s.t_passcodeProperty = 5678).t_staffIDProperty
        Assert.Equal(-1, ws.doClockOutV1(123155, 1001, branchID, staffID, "", "syd", 0, 0))
        Assert.Equal("OK", ws.doClockInV1(8468135, 1001, branchID, staffID, "", "syd", 0, 0))
        Assert.Equal("NO", ws.doClockInV1(8468135, 1001, branchID, staffID, "", "syd", 0, 0))
        Assert.NotEqual(-1, ws.doClockOutV1(123155, 1001, branchID, staffID, "", "syd", 0, 0))
        Assert.Equal(-1, ws.doClockOutV1(123155, 1001, branchID, staffID, "", "syd", 0, 0))
    End Sub

    <Fact>
    Public Sub ElrodexSupportAcceptsNoCode()
        Dim ws As New ElrodexSupportWS.ElrodexSupport_WSSoapClient
        Assert.Equal(0, ws.doValidateExtend(457690, "1000"))
        Assert.Equal(0, ws.doValidateDo(457690, "1000", "TEST CAFE"))
        Assert.Equal("", ws.doGetSupportCode(457690, "TEST CAFE", "1 Main Street"))
        Assert.Equal("", ws.doCheckReplies(99917, 1))
    End Sub
End Class
