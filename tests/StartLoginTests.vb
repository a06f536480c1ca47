Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' The login screen's jobs, from the start as a person runs them.
''' </summary>
Public Class StartLoginTests

    ''' <summary>
    ''' Polls every 50 ms for a visible open form with the given Name and hands it to userAction
    ''' once. The timer stops before the action runs, so an action that pumps messages cannot
    ''' trigger it again. Ticks fire only while messages are pumped, so register it before the step
    ''' that opens the form.
    ''' </summary>
    Friend Shared Sub answer(ByVal formName As String, ByVal userAction As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = formName AndAlso f.Visible Then
                                       t.Stop()
                                       userAction(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Opens a fresh connection for each call and returns the first column of the first row, or
    ''' Nothing when the query yields no rows.
    ''' </summary>
    Friend Shared Function sql(ByVal theSQL As String) As Object
        Using conn As New SqlConnection(Constants.dbConnectionString)
            conn.Open()
            Return New SqlCommand(theSQL, conn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Lets the program run (its timers and the floor refresh) until the condition holds.</summary>
    Friend Shared Function waitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(20)
        ' `And` evaluates both sides, so condition runs on every pass; the deadline is 20 seconds
        ' from the call.
        While Not condition() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' Checks once more so the caller can assert the outcome itself rather than just the
        ' timeout.
        Return condition()
    End Function

    Private Shared Sub key(ByVal main As Form, ByVal k As Keys)
        ' Calls the form's protected OnKeyDown through reflection, raising its KeyDown handlers as
        ' a pressed key would, whatever control has focus.
        main.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {New KeyEventArgs(k)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartShowsTheSubscriptionAndAWrongPinThenTheKeyboardLogsIn()
        Dim main = startProgram()
        Try
            Assert.StartsWith("POS Subscription expires in: ", control(main, "lblTrialDays").Text)
            login(main, "98765")
            Assert.True(control(main, "lblWrongPass_Login_New").Visible)
            ' An eleven-digit entry must be rejected the same way as an unknown PIN.
            login(main, "11111111111")
            Assert.True(control(main, "lblWrongPass_Login_New").Visible)
            ' Mixes top-row and keypad digits; both must count, giving four masked characters.
            For Each k As Keys In {Keys.D1, Keys.NumPad2, Keys.D3, Keys.D4}
                key(main, k)
            Next
            Assert.Equal("****", control(main, "lblNumberEntered_Login_New").Text)
            key(main, Keys.Enter)
            Assert.True(control(main, "xPanel_Floor").Visible)
            click(main, "btnEnd")
            Assert.True(control(main, "xPanel_Floor").Visible)
            click(main, "btnLogoutFromFloor")
            Assert.Equal(0, JALRATIX.frmMain.theStaffID)
            ' Panels are hidden by moving them to (5000, 5000), as other asserts check, so an X
            ' below 5000 means the login panel is back on screen.
            Assert.True(control(main, "Panel1_Login_New").Location.X < 5000)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ATableAsksForTheLoginFirstThenOpensTheCovers()
        Dim main = startProgram()
        Try
            login(main, "1234")
            ' Clearing the flag after logging in makes the table ask for a PIN again.
            Constants.isLoggedIn = 0
            ' Waits until the table shows this colour, which the running timers and floor refresh
            ' must set first, before clicking it.
            Assert.True(waitFor(Function() control(main, "tbl1").BackColor = Drawing.Color.FromArgb(51, 51, 51)))
            control(main, "tbl1").Focus()
            click(main, "tbl1")
            Assert.True(control(main, "xPanel_Login").Location.X < 5000)
            ' A single wrong digit must show the error; then 1234 moves the login panel off screen
            ' and opens the covers panel.
            click(main, "btn_9_login", "btnLogin")
            Assert.True(control(main, "lblWrongPass").Visible)
            click(main, "btn_1_login", "btn_2_login", "btn_3_login", "btn_4_login", "btnLogin")
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_Login").Location)
            Assert.True(control(main, "xPanel_covers").Location.X < 5000)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ClockInAndOutWithAPinOnTheLoginScreen()
        Dim main = startProgram()
        Try
            ' The same PIN clocks in, is refused a second clock-in, then clocks out.
            Dim pin As Integer = 4744
            Dim typePin = Sub(p As String)
                              For Each d As Char In p
                                  click(main, "btn_" & d & "_Login_New")
                              Next
                          End Sub
            typePin(pin.ToString())
            click(main, "btnClockIn_Login_New")
            Assert.Equal("Thanks Shift Manager, you've been clocked-in.", control(main, "lblClock_Login_New").Text)
            Dim said As String = ""
            ' Registered before the click so it is already polling when the information dialog
            ' opens; it keeps that dialog's message and closes it.
            answer("frmInformation", Sub(f)
                                         said = f.Controls.Find("lblInformation", True)(0).Text
                                         f.Close()
                                     End Sub)
            typePin(pin.ToString())
            click(main, "btnClockIn_Login_New")
            Assert.Equal("Hey Shift Manager, you're already clocked-in!", said)
            typePin(pin.ToString())
            click(main, "btnClockOut_Login_New")
            Assert.Equal("Thanks Shift Manager, you've been clocked-out.", control(main, "lblClock_Login_New").Text)
            ' Exactly one closed clock row for this name must exist, so staffClock must hold none
            ' from earlier runs.
            Assert.Equal(1, CInt(sql("select count(*) from staffClock where t_staffName = 'Shift Manager' and t_clockOut is not null")))
            answer("frmError", Sub(f)
                                   said = f.Controls.Find("lblError", True)(0).Text
                                   f.Close()
                               End Sub)
            ' An unknown PIN on clock-out is reported back in an error dialog, which the second
            ' answer catches.
            typePin("98765")
            click(main, "btnClockOut_Login_New")
            Assert.Equal("Password: 98765 doesn't exist, please try again.", said)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheSubscriptionPanelAsksForACode()
        Dim main = startProgram()
        Try
            ' The link is clicked by invoking its protected OnLinkClicked through reflection, with
            ' event arguments that carry no link.
            CType(control(main, "lnkAddDays"), LinkLabel).GetType().GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control(main, "lnkAddDays"), New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
            Assert.True(control(main, "xPanel_extendTrial").Location.X < 5000)
            ' A code of just a space must count as empty, so the box falls back to its prompt
            ' text.
            control(main, "t_trialCode").Text = " "
            click(main, "btnExtendTrial")
            Assert.Equal("Enter code here..", control(main, "t_trialCode").Text)
            click(main, "btnCancelExtend")
            ' Cancel must bring the login panel back on screen.
            Assert.True(control(main, "Panel1_Login_New").Location.X < 5000)
        Finally
            main.Dispose()
        End Try
    End Sub

End Class
