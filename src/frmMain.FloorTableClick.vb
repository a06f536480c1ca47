' Handles a tap on any of the floor-plan table buttons tbl1–tbl50 and tbl151–tbl200 through one
' shared Click handler. It works out which button was tapped from keyboard focus, converts it to a
' top-table number with returnTopTable, and stores that number in TableTakeawaySelected. Tables
' drawn in one of two specific back colours go through a reservation check for the current and the
' next half-hour slot, then a login check, then showCovers. Tables in any other colour go straight
' to selectTableTakeaway. While barcodeFlag is 1 the tap is not treated as a table selection at
' all.
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports SystemFramework
Imports CrystalDecisions.Shared
Imports Tyro.Integ
Imports System.Media
Imports JALRATIX.interfaces
Imports JALRATIX.connection.connector
Imports System.Drawing.Printing
Imports JALRATIX.common
Imports System.Net.Mail
Imports JALRATIX.Classes
Imports JALRATIX.DAO.Reservations
Imports System.Drawing.Imaging
Imports JALRATIX.beans


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every table button, so the body never uses sender to tell buttons apart
    ''' except to give it focus. The tapped button is identified by which button ends up focused.
    ''' </summary>
    Private Sub tbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl151.Click, tbl152.Click, tbl160.Click, tbl159.Click, tbl158.Click, tbl157.Click, tbl156.Click, tbl155.Click, tbl154.Click, tbl153.Click,
        tbl1.Click, tbl2.Click, tbl3.Click, tbl4.Click, tbl5.Click, tbl6.Click, tbl7.Click, tbl8.Click, tbl9.Click, tbl10.Click, tbl11.Click, tbl12.Click, tbl13.Click, tbl14.Click, tbl15.Click, tbl16.Click, tbl17.Click, tbl18.Click, tbl19.Click, tbl20.Click, tbl21.Click, tbl22.Click, tbl23.Click, tbl24.Click, tbl25.Click, tbl26.Click, tbl27.Click, tbl28.Click, tbl29.Click, tbl30.Click, tbl31.Click, tbl32.Click, tbl33.Click, tbl34.Click, tbl35.Click, tbl36.Click, tbl37.Click, tbl38.Click, tbl39.Click, tbl40.Click, tbl41.Click, tbl42.Click, tbl43.Click, tbl44.Click, tbl45.Click, tbl46.Click, tbl47.Click, tbl48.Click, tbl49.Click, tbl50.Click,
        tbl170.Click, tbl169.Click, tbl168.Click, tbl167.Click, tbl166.Click, tbl165.Click, tbl164.Click, tbl163.Click, tbl162.Click, tbl161.Click,
        tbl180.Click, tbl179.Click, tbl178.Click, tbl177.Click, tbl176.Click, tbl175.Click, tbl174.Click, tbl173.Click, tbl172.Click, tbl171.Click,
        tbl190.Click, tbl189.Click, tbl188.Click, tbl187.Click, tbl186.Click, tbl185.Click, tbl184.Click, tbl183.Click, tbl182.Click, tbl181.Click,
        tbl200.Click, tbl199.Click, tbl198.Click, tbl197.Click, tbl196.Click, tbl195.Click, tbl194.Click, tbl193.Click, tbl192.Click, tbl191.Click
        ' In barcode mode the table tap is ignored. showBarcodeError runs only when
        ' enterKeyPressed() returns 1; otherwise the click does nothing.
        If (barcodeFlag = 1) Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            ' theBox starts as a throwaway Button. Every branch that lets execution continue
            ' replaces it with a real table button, and the remaining branch exits.
            Dim theBox As Button = New Button
            ' boxNumber ends up equal to the digits in the focused button's name, for example 163
            ' for tbl163. It is passed to returnTopTable together with the button.
            Dim boxNumber As Integer = 0
            ' Mono moves focus on a click only while the form already holds it.
            CType(sender, Button).Focus()

            ' The first focused button in this cascade wins. The order runs tbl1 to tbl50 and then
            ' tbl151 to tbl200. Because sender was just given focus, the match is normally the
            ' tapped button itself.
            If tbl1.Focused Then
                theBox = tbl1
                boxNumber = 1
            ElseIf tbl2.Focused Then
                theBox = tbl2
                boxNumber = 2
            ElseIf tbl3.Focused Then
                theBox = tbl3
                boxNumber = 3
            ElseIf tbl4.Focused Then
                theBox = tbl4
                boxNumber = 4
            ElseIf tbl5.Focused Then
                theBox = tbl5
                boxNumber = 5
            ElseIf tbl6.Focused Then
                theBox = tbl6
                boxNumber = 6
            ElseIf tbl7.Focused Then
                theBox = tbl7
                boxNumber = 7
            ElseIf tbl8.Focused Then
                theBox = tbl8
                boxNumber = 8
            ElseIf tbl9.Focused Then
                theBox = tbl9
                boxNumber = 9
            ElseIf tbl10.Focused Then
                theBox = tbl10
                boxNumber = 10
            ElseIf tbl11.Focused Then
                theBox = tbl11
                boxNumber = 11
            ElseIf tbl12.Focused Then
                theBox = tbl12
                boxNumber = 12
            ElseIf tbl13.Focused Then
                theBox = tbl13
                boxNumber = 13
            ElseIf tbl14.Focused Then
                theBox = tbl14
                boxNumber = 14
            ElseIf tbl15.Focused Then
                theBox = tbl15
                boxNumber = 15
            ElseIf tbl16.Focused Then
                theBox = tbl16
                boxNumber = 16
            ElseIf tbl17.Focused Then
                theBox = tbl17
                boxNumber = 17
            ElseIf tbl18.Focused Then
                theBox = tbl18
                boxNumber = 18
            ElseIf tbl19.Focused Then
                theBox = tbl19
                boxNumber = 19
            ElseIf tbl20.Focused Then
                theBox = tbl20
                boxNumber = 20
            ElseIf tbl21.Focused Then
                theBox = tbl21
                boxNumber = 21
            ElseIf tbl22.Focused Then
                theBox = tbl22
                boxNumber = 22
            ElseIf tbl23.Focused Then
                theBox = tbl23
                boxNumber = 23
            ElseIf tbl24.Focused Then
                theBox = tbl24
                boxNumber = 24
            ElseIf tbl25.Focused Then
                theBox = tbl25
                boxNumber = 25
            ElseIf tbl26.Focused Then
                theBox = tbl26
                boxNumber = 26
            ElseIf tbl27.Focused Then
                theBox = tbl27
                boxNumber = 27
            ElseIf tbl28.Focused Then
                theBox = tbl28
                boxNumber = 28
            ElseIf tbl29.Focused Then
                theBox = tbl29
                boxNumber = 29
            ElseIf tbl30.Focused Then
                theBox = tbl30
                boxNumber = 30
            ElseIf tbl31.Focused Then
                theBox = tbl31
                boxNumber = 31
            ElseIf tbl32.Focused Then
                theBox = tbl32
                boxNumber = 32
            ElseIf tbl33.Focused Then
                theBox = tbl33
                boxNumber = 33
            ElseIf tbl34.Focused Then
                theBox = tbl34
                boxNumber = 34
            ElseIf tbl35.Focused Then
                theBox = tbl35
                boxNumber = 35
            ElseIf tbl36.Focused Then
                theBox = tbl36
                boxNumber = 36
            ElseIf tbl37.Focused Then
                theBox = tbl37
                boxNumber = 37
            ElseIf tbl38.Focused Then
                theBox = tbl38
                boxNumber = 38
            ElseIf tbl39.Focused Then
                theBox = tbl39
                boxNumber = 39
            ElseIf tbl40.Focused Then
                theBox = tbl40
                boxNumber = 40
            ElseIf tbl41.Focused Then
                theBox = tbl41
                boxNumber = 41
            ElseIf tbl42.Focused Then
                theBox = tbl42
                boxNumber = 42
            ElseIf tbl43.Focused Then
                theBox = tbl43
                boxNumber = 43
            ElseIf tbl44.Focused Then
                theBox = tbl44
                boxNumber = 44
            ElseIf tbl45.Focused Then
                theBox = tbl45
                boxNumber = 45
            ElseIf tbl46.Focused Then
                theBox = tbl46
                boxNumber = 46
            ElseIf tbl47.Focused Then
                theBox = tbl47
                boxNumber = 47
            ElseIf tbl48.Focused Then
                theBox = tbl48
                boxNumber = 48
            ElseIf tbl49.Focused Then
                theBox = tbl49
                boxNumber = 49
            ElseIf tbl50.Focused Then
                theBox = tbl50
                boxNumber = 50
            ElseIf tbl151.Focused Then
                theBox = tbl151
                boxNumber = 151
            ElseIf tbl152.Focused Then
                theBox = tbl152
                boxNumber = 152
            ElseIf tbl153.Focused Then
                theBox = tbl153
                boxNumber = 153
            ElseIf tbl154.Focused Then
                theBox = tbl154
                boxNumber = 154
            ElseIf tbl155.Focused Then
                theBox = tbl155
                boxNumber = 155
            ElseIf tbl156.Focused Then
                theBox = tbl156
                boxNumber = 156
            ElseIf tbl157.Focused Then
                theBox = tbl157
                boxNumber = 157
            ElseIf tbl158.Focused Then
                theBox = tbl158
                boxNumber = 158
            ElseIf tbl159.Focused Then
                theBox = tbl159
                boxNumber = 159
            ElseIf tbl160.Focused Then
                theBox = tbl160
                boxNumber = 160
            ElseIf tbl161.Focused Then
                theBox = tbl161
                boxNumber = 161
            ElseIf tbl162.Focused Then
                theBox = tbl162
                boxNumber = 162
            ElseIf tbl163.Focused Then
                theBox = tbl163
                boxNumber = 163
            ElseIf tbl164.Focused Then
                theBox = tbl164
                boxNumber = 164
            ElseIf tbl165.Focused Then
                theBox = tbl165
                boxNumber = 165
            ElseIf tbl166.Focused Then
                theBox = tbl166
                boxNumber = 166
            ElseIf tbl167.Focused Then
                theBox = tbl167
                boxNumber = 167
            ElseIf tbl168.Focused Then
                theBox = tbl168
                boxNumber = 168
            ElseIf tbl169.Focused Then
                theBox = tbl169
                boxNumber = 169
            ElseIf tbl170.Focused Then
                theBox = tbl170
                boxNumber = 170
            ElseIf tbl171.Focused Then
                theBox = tbl171
                boxNumber = 171
            ElseIf tbl172.Focused Then
                theBox = tbl172
                boxNumber = 172
            ElseIf tbl173.Focused Then
                theBox = tbl173
                boxNumber = 173
            ElseIf tbl174.Focused Then
                theBox = tbl174
                boxNumber = 174
            ElseIf tbl175.Focused Then
                theBox = tbl175
                boxNumber = 175
            ElseIf tbl176.Focused Then
                theBox = tbl176
                boxNumber = 176
            ElseIf tbl177.Focused Then
                theBox = tbl177
                boxNumber = 177
            ElseIf tbl178.Focused Then
                theBox = tbl178
                boxNumber = 178
            ElseIf tbl179.Focused Then
                theBox = tbl179
                boxNumber = 179
            ElseIf tbl180.Focused Then
                theBox = tbl180
                boxNumber = 180
            ElseIf tbl181.Focused Then
                theBox = tbl181
                boxNumber = 181
            ElseIf tbl182.Focused Then
                theBox = tbl182
                boxNumber = 182
            ElseIf tbl183.Focused Then
                theBox = tbl183
                boxNumber = 183
            ElseIf tbl184.Focused Then
                theBox = tbl184
                boxNumber = 184
            ElseIf tbl185.Focused Then
                theBox = tbl185
                boxNumber = 185
            ElseIf tbl186.Focused Then
                theBox = tbl186
                boxNumber = 186
            ElseIf tbl187.Focused Then
                theBox = tbl187
                boxNumber = 187
            ElseIf tbl188.Focused Then
                theBox = tbl188
                boxNumber = 188
            ElseIf tbl189.Focused Then
                theBox = tbl189
                boxNumber = 189
            ElseIf tbl190.Focused Then
                theBox = tbl190
                boxNumber = 190
            ElseIf tbl191.Focused Then
                theBox = tbl191
                boxNumber = 191
            ElseIf tbl192.Focused Then
                theBox = tbl192
                boxNumber = 192
            ElseIf tbl193.Focused Then
                theBox = tbl193
                boxNumber = 193
            ElseIf tbl194.Focused Then
                theBox = tbl194
                boxNumber = 194
            ElseIf tbl195.Focused Then
                theBox = tbl195
                boxNumber = 195
            ElseIf tbl196.Focused Then
                theBox = tbl196
                boxNumber = 196
            ElseIf tbl197.Focused Then
                theBox = tbl197
                boxNumber = 197
            ElseIf tbl198.Focused Then
                theBox = tbl198
                boxNumber = 198
            ElseIf tbl199.Focused Then
                theBox = tbl199
                boxNumber = 199
            ElseIf tbl200.Focused Then
                theBox = tbl200
                boxNumber = 200
            Else
                ' This branch runs only when none of the listed table buttons holds focus after
                ' the Focus call. The error text is placed on frmError before hideThenShow(0) is
                ' called.
                frmError.lblError.Text = "Oops! ELRODEX POS has detected that more than 1 table were selected." & vbNewLine & "Please select 1 table, touch screen is too sensitive :("
                ' The handler exits here before TableTakeawaySelected or any reservation state is
                ' touched.
                hideThenShow(0)
                Exit Sub
            End If

            'return the top table if you are selecting a table on second view using asc button.
            Dim topBox As Integer = returnTopTable(theBox, boxNumber)
            ' TableTakeawaySelected is stored before any later branch. It therefore keeps this
            ' value even when the handler later exits for a declined booking or for login.
            TableTakeawaySelected = topBox
            ' This maps the top-table number back to a button. Numbers 1–50 map to tbl1–tbl50, and
            ' 51–100 map to tbl151–tbl200, so topBox 63 selects tbl163. If topBox falls outside
            ' 1–100, theBox keeps the button found from focus.
            If topBox = 1 Then
                theBox = tbl1
            ElseIf topBox = 2 Then
                theBox = tbl2
            ElseIf topBox = 3 Then
                theBox = tbl3
            ElseIf topBox = 4 Then
                theBox = tbl4
            ElseIf topBox = 5 Then
                theBox = tbl5
            ElseIf topBox = 6 Then
                theBox = tbl6
            ElseIf topBox = 7 Then
                theBox = tbl7
            ElseIf topBox = 8 Then
                theBox = tbl8
            ElseIf topBox = 9 Then
                theBox = tbl9
            ElseIf topBox = 10 Then
                theBox = tbl10
            ElseIf topBox = 11 Then
                theBox = tbl11
            ElseIf topBox = 12 Then
                theBox = tbl12
            ElseIf topBox = 13 Then
                theBox = tbl13
            ElseIf topBox = 14 Then
                theBox = tbl14
            ElseIf topBox = 15 Then
                theBox = tbl15
            ElseIf topBox = 16 Then
                theBox = tbl16
            ElseIf topBox = 17 Then
                theBox = tbl17
            ElseIf topBox = 18 Then
                theBox = tbl18
            ElseIf topBox = 19 Then
                theBox = tbl19
            ElseIf topBox = 20 Then
                theBox = tbl20
            ElseIf topBox = 21 Then
                theBox = tbl21
            ElseIf topBox = 22 Then
                theBox = tbl22
            ElseIf topBox = 23 Then
                theBox = tbl23
            ElseIf topBox = 24 Then
                theBox = tbl24
            ElseIf topBox = 25 Then
                theBox = tbl25
            ElseIf topBox = 26 Then
                theBox = tbl26
            ElseIf topBox = 27 Then
                theBox = tbl27
            ElseIf topBox = 28 Then
                theBox = tbl28
            ElseIf topBox = 29 Then
                theBox = tbl29
            ElseIf topBox = 30 Then
                theBox = tbl30
            ElseIf topBox = 31 Then
                theBox = tbl31
            ElseIf topBox = 32 Then
                theBox = tbl32
            ElseIf topBox = 33 Then
                theBox = tbl33
            ElseIf topBox = 34 Then
                theBox = tbl34
            ElseIf topBox = 35 Then
                theBox = tbl35
            ElseIf topBox = 36 Then
                theBox = tbl36
            ElseIf topBox = 37 Then
                theBox = tbl37
            ElseIf topBox = 38 Then
                theBox = tbl38
            ElseIf topBox = 39 Then
                theBox = tbl39
            ElseIf topBox = 40 Then
                theBox = tbl40
            ElseIf topBox = 41 Then
                theBox = tbl41
            ElseIf topBox = 42 Then
                theBox = tbl42
            ElseIf topBox = 43 Then
                theBox = tbl43
            ElseIf topBox = 44 Then
                theBox = tbl44
            ElseIf topBox = 45 Then
                theBox = tbl45
            ElseIf topBox = 46 Then
                theBox = tbl46
            ElseIf topBox = 47 Then
                theBox = tbl47
            ElseIf topBox = 48 Then
                theBox = tbl48
            ElseIf topBox = 49 Then
                theBox = tbl49
            ElseIf topBox = 50 Then
                theBox = tbl50
            ElseIf topBox = 51 Then
                ' This is where the numbering shifts. Index 51 is button tbl151, an offset of 100
                ' that holds for the rest of the chain.
                theBox = tbl151
            ElseIf topBox = 52 Then
                theBox = tbl152
            ElseIf topBox = 53 Then
                theBox = tbl153
            ElseIf topBox = 54 Then
                theBox = tbl154
            ElseIf topBox = 55 Then
                theBox = tbl155
            ElseIf topBox = 56 Then
                theBox = tbl156
            ElseIf topBox = 57 Then
                theBox = tbl157
            ElseIf topBox = 58 Then
                theBox = tbl158
            ElseIf topBox = 59 Then
                theBox = tbl159
            ElseIf topBox = 60 Then
                theBox = tbl160
            ElseIf topBox = 61 Then
                theBox = tbl161
            ElseIf topBox = 62 Then
                theBox = tbl162
            ElseIf topBox = 63 Then
                theBox = tbl163
            ElseIf topBox = 64 Then
                theBox = tbl164
            ElseIf topBox = 65 Then
                theBox = tbl165
            ElseIf topBox = 66 Then
                theBox = tbl166
            ElseIf topBox = 67 Then
                theBox = tbl167
            ElseIf topBox = 68 Then
                theBox = tbl168
            ElseIf topBox = 69 Then
                theBox = tbl169
            ElseIf topBox = 70 Then
                theBox = tbl170
            ElseIf topBox = 71 Then
                theBox = tbl171
            ElseIf topBox = 72 Then
                theBox = tbl172
            ElseIf topBox = 73 Then
                theBox = tbl173
            ElseIf topBox = 74 Then
                theBox = tbl174
            ElseIf topBox = 75 Then
                theBox = tbl175
            ElseIf topBox = 76 Then
                theBox = tbl176
            ElseIf topBox = 77 Then
                theBox = tbl177
            ElseIf topBox = 78 Then
                theBox = tbl178
            ElseIf topBox = 79 Then
                theBox = tbl179
            ElseIf topBox = 80 Then
                theBox = tbl180
            ElseIf topBox = 81 Then
                theBox = tbl181
            ElseIf topBox = 82 Then
                theBox = tbl182
            ElseIf topBox = 83 Then
                theBox = tbl183
            ElseIf topBox = 84 Then
                theBox = tbl184
            ElseIf topBox = 85 Then
                theBox = tbl185
            ElseIf topBox = 86 Then
                theBox = tbl186
            ElseIf topBox = 87 Then
                theBox = tbl187
            ElseIf topBox = 88 Then
                theBox = tbl188
            ElseIf topBox = 89 Then
                theBox = tbl189
            ElseIf topBox = 90 Then
                theBox = tbl190
            ElseIf topBox = 91 Then
                theBox = tbl191
            ElseIf topBox = 92 Then
                theBox = tbl192
            ElseIf topBox = 93 Then
                theBox = tbl193
            ElseIf topBox = 94 Then
                theBox = tbl194
            ElseIf topBox = 95 Then
                theBox = tbl195
            ElseIf topBox = 96 Then
                theBox = tbl196
            ElseIf topBox = 97 Then
                theBox = tbl197
            ElseIf topBox = 98 Then
                theBox = tbl198
            ElseIf topBox = 99 Then
                theBox = tbl199
            ElseIf topBox = 100 Then
                theBox = tbl200
            End If

            ' Only these two exact RGB back colours take the booking, login and covers path; any
            ' other colour goes to selectTableTakeaway. The comparison is .NET Color equality,
            ' which also compares whether a colour is a named colour. A BackColor set to a named
            ' colour with the same RGB would therefore not match.
            If theBox.BackColor = Color.FromArgb(51, 51, 51) Or theBox.BackColor = Color.FromArgb(245, 152, 41) Then
                'check if the table is booked and show a message

                Dim reservDAO As New reservationDAOImpl()

                ' This builds the reservation column key for the current half-hour slot. For
                ' example, 14:10 gives "t_14" and 14:45 gives "t_14_half". Hour is on the 24-hour
                ' clock, so the key has no am/pm part.
                Dim timeSlot As String = "t_" & Hour(Now)
                If Minute(Now) >= 30 Then
                    timeSlot = timeSlot & "_half"
                End If

                ' The booking lookup uses the top-table number, not the tapped button's number. An
                ' empty string means nothing is booked in this slot. Any other value is treated as
                ' the booking name and shown in frmTableBooked.
                Dim available As String = reservDAO.isAvailableNow(topBox, timeSlot)
                Dim askForReservations As Integer = 1
                ' This block runs only when the current slot is already booked. It lets the user
                ' either back out or carry on despite the booking.
                If available <> "" Then
                    'show who is booked for that time

                    Dim AMPM As String = "am"
                    Dim hourDisplay As String = ""
                    Dim minuteDisplay As String = ""
                    ' This converts the 24-hour clock to a 12-hour display. hourDisplay is a
                    ' String, so the subtraction relies on VB implicit numeric conversion. For
                    ' example, 14 gives "2" pm, 12 gives "12" pm, 0 gives "12" am, and 9 gives "9"
                    ' am.
                    hourDisplay = Hour(Now)
                    If Hour(Now) > 12 Then
                        AMPM = "pm"
                        hourDisplay = hourDisplay - 12
                    ElseIf Hour(Now) = 12 Then
                        AMPM = "pm"
                    ElseIf Hour(Now) = 0 Then
                        hourDisplay = 12
                    End If
                    ' Minutes are rounded down to the slot. Any time from :30 to :59 shows ".30",
                    ' and earlier minutes show nothing.
                    If Minute(Now) >= 30 Then
                        minuteDisplay = ".30"
                    End If

                    ' The text shows the start of the current slot, not the exact time. For
                    ' example, 14:45 gives "2.30 pm" and 14:10 gives "2 pm".
                    frmTableBooked.bookingTime = "" & hourDisplay & "" & minuteDisplay & " " & AMPM & ""
                    frmTableBooked.bookingName = available
                    ' returnedValue is reset to 0 before the dialog opens. If the dialog closes
                    ' without setting it, the result is read as the user backing out.
                    frmTableBooked.returnedValue = 0
                    ' The main form is disabled around the modal dialog and re-enabled afterwards,
                    ' so taps on the floor plan are blocked while the booking prompt is open.
                    Me.Enabled = False
                    frmTableBooked.ShowDialog()
                    Me.Enabled = True

                    ' A result of 0 abandons the selection. numberOfPeople is cleared, the floor
                    ' map is redrawn, and neither the login check nor showCovers runs.
                    If frmTableBooked.returnedValue = 0 Then
                        numberOfPeople = 0
                        showFloorMap()
                        Exit Sub
                    Else
                        ' The user has already accepted the current booking, so the next-slot
                        ' warning below is skipped.
                        askForReservations = 0
                    End If
                End If

                ' This check runs when the current slot was free, or when it was booked and the
                ' user backed out. In the second case the handler has already exited.
                If askForReservations = 1 Then
                    'ask if this table is a reservation for the next 30 mins
                    Dim next30mins As String = "1.30pm"
                    Dim next30minsDAO As String = ""
                    ' Before half past, the next slot is the half of the current hour. For
                    ' example, 14:10 gives the key "t_14_half" and the label "2.30 pm".
                    If Minute(Now) < 30 Then
                        next30minsDAO = "t_" & Hour(Now) & "_half"

                        ' This repeats the 24-hour to 12-hour conversion for the next-slot label.
                        ' Hour 0 shows as 12 am, and 12 stays 12 with pm.
                        Dim slotHour As Integer = Hour(Now)
                        Dim ampm_next30mins As String = "am"
                        If Hour(Now) > 12 Then
                            slotHour = slotHour - 12
                            ampm_next30mins = "pm"
                        ElseIf Hour(Now) = 12 Then
                            ampm_next30mins = "pm"
                        ElseIf Hour(Now) = 0 Then
                            slotHour = 12
                        End If
                        next30mins = "" & slotHour & ".30 " & ampm_next30mins & ""
                    Else
                        ' From half past onwards, the next slot is the top of the following hour,
                        ' and the key wraps with Mod 24. For example, 14:40 gives "t_15" and 23:40
                        ' gives "t_0".
                        next30minsDAO = "t_" & (Hour(Now) + 1) Mod 24

                        ' slotHour is not wrapped, so 23:xx produces 24. The branch below turns
                        ' that into 12 am for the label.
                        Dim slotHour As Integer = Hour(Now) + 1
                        Dim ampm_next30mins As String = "am"
                        If slotHour = 24 Then
                            slotHour = 12
                        ElseIf slotHour > 12 Then
                            slotHour = slotHour - 12
                            ampm_next30mins = "pm"
                        ElseIf slotHour = 12 Then
                            ampm_next30mins = "pm"
                        End If
                        ' This label has no space before am/pm, unlike the ".30 " form above. For
                        ' example, 14:40 produces "3pm" and 23:40 produces "12am".
                        next30mins = "" & slotHour & "" & ampm_next30mins & ""
                    End If
                    ' Reuses available, which is empty when this point is reached. Bookings are
                    ' looked up for today only, so the midnight slot after 23:30 is not checked.
                    If next30minsDAO <> "t_0" Then available = reservDAO.isAvailableNow(topBox, next30minsDAO)
                    ' This is only a warning. After frmTableIsBooked closes, the handler continues
                    ' to the login check and showCovers whether or not the next slot is booked.
                    If available <> "" Then
                        'this table is booked
                        Me.Enabled = False
                        ' next30mins is the label built above, so the message reads, for example,
                        ' "This table is booked" followed by "for 2.30 pm.".
                        frmTableIsBooked.lblInformation.Text = "This table is booked" & vbNewLine & "for " & next30mins & "."
                        frmTableIsBooked.ShowDialog()
                        Me.Enabled = True
                    End If
                End If

                ' Without a login, the covers step is deferred. The floor panel is hidden, the
                ' flag is set, showLogin is called, and the handler exits before showCovers.
                If isLoggedIn = 0 Then
                    ' panelToHideFloor is sized to match xPanel_Floor before the floor panel is
                    ' hidden, so it occupies the floor panel's full size.
                    panelToHideFloor.Size = New Size(xPanel_Floor.Width, xPanel_Floor.Height)
                    xPanel_Floor.Visible = False
                    ' goBackAfterLogin is set to 1 before showLogin is called, so the flag is
                    ' already in place while login runs.
                    goBackAfterLogin = 1
                    showLogin()
                    Exit Sub
                End If
                ' This point is reached only for the two matched colours, after the booking
                ' prompts have passed and with a user logged in.
                showCovers()
            Else
                ' Tables in any other back colour bypass the reservation and login checks
                ' entirely. TableTakeawaySelected is already set to topBox at this point.
                selectTableTakeaway()
            End If
        End If

    End Sub

End Class
