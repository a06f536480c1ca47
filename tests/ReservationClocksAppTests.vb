Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32

''' <summary>
''' Reservations on the floor map and the ClocksApp time clock, from the start as a person runs them.
''' </summary>
Public Class ReservationClocksAppTests

    ''' <summary>Answers every message box of the program with its OK, keeping what it said.</summary>
    Private Shared Function answerAll(ByVal said As List(Of String)) As Timer
        ' A 50 ms Windows Forms timer that ticks only while messages are pumped. Each tick answers
        ' at most one message, and the caller must stop it.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible And (f.Name = "frmInformation" Or f.Name = "frmError") Then
                                       ' The label text is kept before OK is pressed, because the
                                       ' press closes the message.
                                       Dim l = f.Controls.Find(If(f.Name = "frmError", "lblError", "lblInformation"), True)(0)
                                       said.Add(l.Text)
                                       CType(f.Controls.Find(If(f.Name = "frmError", "btnOk", "btnPrintReport"), True)(0), Button).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub typeOnKeyboard(ByVal main As Form, ByVal box As String, ByVal text As String)
        ' The action given to StartLoginTests.answer types the text into the on-screen keyboard's
        ' txtInput and presses its OK.
        StartLoginTests.answer("frmKeyboard", Sub(f)
                                                  f.Controls.Find("txtInput", True)(0).Text = text
                                                  CType(f.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                              End Sub)
        ' OnClick is protected, so it is reached through reflection. Raising Click on the box
        ' stands in for touching it.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control(main, box), New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub clockPin(ByVal main As Form, ByVal pin As String, ByVal button As String)
        click(main, "btnClocksApp")
        For Each d As Char In pin
            ' Each digit button gets focus before it is clicked, as a touch would give it.
            control(main, "btnClocks_" & d).Focus()
            click(main, "btnClocks_" & d)
        Next
        click(main, button)
    End Sub

    <Fact>
    Public Sub ClocksAppLinksClocksAStaffMemberInAndOutAndUnlinks()
        ' ClocksApp is set to "0" in HKLM before the start, so the program starts with ClocksApp
        ' not linked. Writing there needs the rights to change that key.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
            key.SetValue("ClocksApp", "0")
        End Using
        Dim main = startProgram()
        Dim said As New List(Of String)
        Dim answering = answerAll(said)
        Try
            click(main, "btnClocksApp")
            Assert.True(control(main, "pnlClocksLogin").Location.X < 5000)
            typeOnKeyboard(main, "t_appID", "1001")
            typeOnKeyboard(main, "t_appPasscode", "2468")
            typeOnKeyboard(main, "t_branchCode", "56")
            click(main, "btnLoginClocksApp")
            ' Branch code 56 is refused; 55 then logs in and brings up the logged-in panel.
            Assert.Equal("We could not log you in, please try again!", said.Last())
            typeOnKeyboard(main, "t_branchCode", "55")
            click(main, "btnLoginClocksApp")
            Assert.True(control(main, "pnlClocksLoggedIn").Location.X < 5000)

            clockPin(main, "2020", "btnClocks_in")
            ' The list is cleared after the first clock-in, so the next message is the only one in
            ' it.
            said.Clear()
            clockPin(main, "2020", "btnClocks_in")
            Assert.Equal({"You are already Clocked In!"}, said)
            clockPin(main, "2020", "btnClocks_out")
            ' Clocking out hides the time-clock panel by moving it to (5000, 5000).
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_ClocksApp").Location)
            clockPin(main, "2020", "btnClocks_out")
            clockPin(main, "9", "btnClocks_in")
            ' said(0) is the "already Clocked In" message, so said(1) comes from the second
            ' clock-out, and the first clock-out added nothing. PIN 9 then gives said(2).
            Assert.Equal("You are not Clocked in yet!", said(1))
            Assert.StartsWith("We could not clock you in - passcode doesn't exist.", said(2))
            clockPin(main, "12345678901", "btnClocks_in")
            Assert.StartsWith("We could not clock you in - passcode doesn't exist.", said.Last())

            click(main, "btnLogoutClocksApp")
            ' Logging out writes "0" back to ClocksApp.
            Assert.Equal("0", Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.").GetValue("ClocksApp"))
        Finally
            ' The timer is stopped before main is disposed, so no tick touches forms that are
            ' being torn down.
            answering.Stop()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AReservationShowsOnTheFloorAndWarnsBeforeItsTableIsSeated()
        Dim main = startProgram()
        Dim said As New List(Of String)
        Try
            login(main, "1234")
            ' Table 1 leaving the default control colour is taken as the sign that the floor has
            ' been drawn.
            Assert.True(StartLoginTests.waitFor(Function() control(main, "tbl1").BackColor <> Drawing.SystemColors.Control))
            ' Tables 30-39: no other test opens them, and this booking stays for the run.
            Dim table As Integer = Enumerable.Range(30, 10).Reverse().First(Function(n) control(main, "tbl" & n).Visible And control(main, "tbl" & n).BackColor = Drawing.Color.FromArgb(51, 51, 51))
            ' The booking name carries the table and the last five digits of the clock ticks, so
            ' the asserts find this run's booking.
            Dim name As String = "Booking " & table & "-" & Now.Ticks Mod 100000
            StartLoginTests.answer("frmAddReservation", Sub(f)
                                                            ' Table, covers and name are filled in before Save
                                                            ' is pressed inside the same answer.
                                                            CType(f.Controls.Find("numTable", True)(0), NumericUpDown).Value = table
                                                            CType(f.Controls.Find("numCovers", True)(0), NumericUpDown).Value = 3
                                                            f.Controls.Find("t_name", True)(0).Text = name
                                                            CType(f.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                                        End Sub)
            click(main, "lnkAddReservation")
            Dim grid = CType(control(main, "dgReservations"), DataGridView)
            ' The floor shows the day's reservations from 06:00 to 23:29 only.
            If Now.Hour >= 6 And Not (Now.Hour = 23 And Now.Minute >= 30) Then
                Assert.True(StartLoginTests.waitFor(Function() grid.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(3).Value) = name)))
                ' Once booked, the table is redrawn in RGB 245, 152, 41. The three reservation
                ' counters then add up to at least this booking's 3 covers.
                Assert.True(StartLoginTests.waitFor(Function() control(main, "tbl" & table).BackColor = Drawing.Color.FromArgb(245, 152, 41)))
                Assert.True({"lblReservation1", "lblReservation2", "lblReservation3"}.Sum(Function(l) CInt(control(main, l).Text)) >= 3)
                Dim row As Integer = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = name).Index
                StartLoginTests.answer("frmInformation", Sub(f)
                                                             said.Add(f.Controls.Find("lblInformation", True)(0).Text)
                                                             f.Close()
                                                         End Sub)
                ' A left click on column 0 of the booking's row is expected to open frmInformation
                ' naming the booking, which the queued answer records and closes.
                GetType(DataGridView).GetMethod("OnCellMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New DataGridViewCellMouseEventArgs(0, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
                Assert.Contains(name, said.Last())
            End If
            StartLoginTests.answer("frmSearchReservation", Sub(f)
                                                               ' The names in column 3 of the search grid are
                                                               ' joined by commas, so Contains can find this
                                                               ' booking among them.
                                                               said.Add(String.Join(",", CType(f.Controls.Find("dg_Search", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value))))
                                                               f.Close()
                                                           End Sub)
            click(main, "lnkSearchBookings")
            Assert.Contains(name, said.Last())

            StartLoginTests.answer("frmTableBooked", Sub(f)
                                                         said.Add(f.Controls.Find("lblInformation", True)(0).Text)
                                                         CType(f.Controls.Find("btnCancel", True)(0), Button).PerformClick()
                                                     End Sub)
            control(main, "tbl" & table).Focus()
            ' Touching the booked table is expected to open frmTableBooked naming the booking.
            ' Cancel leaves the floor shown.
            click(main, "tbl" & table)
            Assert.Contains("for " & name & ".", said.Last())
            Assert.True(control(main, "xPanel_Floor").Visible)
        Finally
            ' main is disposed even when an assert fails, so the next test starts its own program.
            main.Dispose()
        End Try
    End Sub

End Class
