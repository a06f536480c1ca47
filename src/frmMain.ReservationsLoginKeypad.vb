' Refreshes the reservations panel of the main form and drives a masked numeric login keypad.
' doReservationColorsAndLists binds the shared veryHeavyAllReservations list to dgReservations and
' adds up covers into lunch, tea and dinner labels. It also tags table buttons that match a
' reservation with its time, and colours each grid row by its seated status. The keypad handlers
' build the digit string theLabel_Login_New, keep its integer value in AmountEntered_Login_New and
' show it as asterisks, and the login button passes that value to doLogin_Login_New. While
' barcodeFlag_Login_New is 1, any keypad button instead runs enterKeyPressed_Login_New, which logs
' in with characters taken from barcodeData_Login_New.
Imports System.Data.SqlClient

Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Text 'used with ascii stuff
Imports System.Drawing

Imports System.Windows.Forms
Imports ADODB
Imports ApplicationPath

Imports Tyro.Integ

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports JALRATIX.DAO.Reservations
Imports JALRATIX.DAO.Waitresses
Imports JALRATIX.DAO.Items
Imports JALRATIX.DAO.ItemCategories
Imports JALRATIX.ENTITY
Imports JALRATIX.DAO.Tills
Imports JALRATIX.DAO.VATs
Imports JALRATIX.DAO.Statuses

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub doReservationColorsAndLists()
        ' Returns before any grid, label or table button work when the grid is hidden, so the pax
        ' labels and table buttons keep whatever they last showed.
        If dgReservations.Visible = False Then Exit Sub

        Dim reservationDAO As reservationDAOImpl = New reservationDAOImpl
        Dim lunchPax As Integer
        Dim teaPax As Integer
        Dim dinnerPax As Integer

        Const ALL_RESERVATIONS As Integer = 1

        'BEGIN 'Fill the Reservations Grid Depending on the Filter Checked'
        Dim currentList As Integer = ALL_RESERVATIONS
        ' currentList is set to ALL_RESERVATIONS just above and never changed in this method, so
        ' this branch and the colouring branch after the totals both run on every call that gets
        ' past the visibility check.
        If currentList = ALL_RESERVATIONS Then
            ' Binding the shared list makes every reservation a grid row. The column indices below
            ' follow the column order the binding produces. Columns 5 to 9 stay bound but hidden,
            ' so later code can still read them, as the status check reads column 7.
            dgReservations.DataSource = veryHeavyAllReservations
            ' Width is an Integer property, so these string literals are converted implicitly,
            ' e.g. "47" becomes a width of 47 pixels.
            dgReservations.Columns(0).Width = "47"
            dgReservations.Columns(1).Width = "50"
            dgReservations.Columns(2).Width = "20"
            dgReservations.Columns(3).Width = "80"
            dgReservations.Columns(5).Visible = False
            dgReservations.Columns(6).Visible = False
            dgReservations.Columns(7).Visible = False
            dgReservations.Columns(8).Visible = False
            dgReservations.Columns(9).Visible = False

            ' Column 4 is 17 pixels narrower (134 instead of 151) once the list has more than 22
            ' entries; at exactly 22 it stays 151. The inner checks write the width only when it
            ' differs from the target.
            If veryHeavyAllReservations.Count > 22 Then
                If dgReservations.Columns(4).Width <> "134" Then
                    dgReservations.Columns(4).Width = "134"
                End If
            Else
                If dgReservations.Columns(4).Width <> "151" Then
                    dgReservations.Columns(4).Width = "151"
                End If
            End If
        End If
        'END 'Fill the Reservations Grid Depending on the Filter Checked'

        'BEGIN '6P..Total Pax Like Yesterday'
        For counter = 0 To veryHeavyAllReservations.Count - 1

            ' A starting value of 0 leaves the reservation out of all three pax totals. The GoTo
            ' lands just after the tally, so the table button part below still runs for that
            ' reservation.
            If veryHeavyAllReservations(counter).t_startingProperty = 0 Then GoTo skip
            ' The bands compare the raw starting number: 1130 or less counts as lunch, 1131 to
            ' 1600 as tea, above 1600 as dinner. For example, a reservation starting at 1200 with
            ' 4 covers adds 4 to teaPax, while one at exactly 1130 adds to lunchPax.
            If veryHeavyAllReservations(counter).t_startingProperty <= 1130 Then
                lunchPax += veryHeavyAllReservations(counter).t_coversProperty
            ElseIf veryHeavyAllReservations(counter).t_startingProperty <= 1600 Then
                teaPax += veryHeavyAllReservations(counter).t_coversProperty
            Else
                dinnerPax += veryHeavyAllReservations(counter).t_coversProperty
            End If
skip:

            'END '6P..Total Pax Like Yesterday'

            'BEGIN '6B..Yesterday's Solid Red Table'
            Dim buttonX As Button = New Button
            ' Walks the table buttons by index: 1 to 50 map to tbl1 to tbl50, and 51 and 52 map to
            ' tbl151 and tbl152. This whole scan runs again for every reservation, so the work
            ' grows with reservations times buttons.
            For tableCounter = 1 To 52
                If tableCounter = 1 Then
                    buttonX = tbl1
                ElseIf tableCounter = 2 Then
                    buttonX = tbl2
                ElseIf tableCounter = 3 Then
                    buttonX = tbl3
                ElseIf tableCounter = 4 Then
                    buttonX = tbl4
                ElseIf tableCounter = 5 Then
                    buttonX = tbl5
                ElseIf tableCounter = 6 Then
                    buttonX = tbl6
                ElseIf tableCounter = 7 Then
                    buttonX = tbl7
                ElseIf tableCounter = 8 Then
                    buttonX = tbl8
                ElseIf tableCounter = 9 Then
                    buttonX = tbl9
                ElseIf tableCounter = 10 Then
                    buttonX = tbl10
                ElseIf tableCounter = 11 Then
                    buttonX = tbl11
                ElseIf tableCounter = 12 Then
                    buttonX = tbl12
                ElseIf tableCounter = 13 Then
                    buttonX = tbl13
                ElseIf tableCounter = 14 Then
                    buttonX = tbl14
                ElseIf tableCounter = 15 Then
                    buttonX = tbl15
                ElseIf tableCounter = 16 Then
                    buttonX = tbl16
                ElseIf tableCounter = 17 Then
                    buttonX = tbl17
                ElseIf tableCounter = 18 Then
                    buttonX = tbl18
                ElseIf tableCounter = 19 Then
                    buttonX = tbl19
                ElseIf tableCounter = 20 Then
                    buttonX = tbl20
                ElseIf tableCounter = 21 Then
                    buttonX = tbl21
                ElseIf tableCounter = 22 Then
                    buttonX = tbl22
                ElseIf tableCounter = 23 Then
                    buttonX = tbl23
                ElseIf tableCounter = 24 Then
                    buttonX = tbl24
                ElseIf tableCounter = 25 Then
                    buttonX = tbl25
                ElseIf tableCounter = 26 Then
                    buttonX = tbl26
                ElseIf tableCounter = 27 Then
                    buttonX = tbl27
                ElseIf tableCounter = 28 Then
                    buttonX = tbl28
                ElseIf tableCounter = 29 Then
                    buttonX = tbl29
                ElseIf tableCounter = 30 Then
                    buttonX = tbl30
                ElseIf tableCounter = 31 Then
                    buttonX = tbl31
                ElseIf tableCounter = 32 Then
                    buttonX = tbl32
                ElseIf tableCounter = 33 Then
                    buttonX = tbl33
                ElseIf tableCounter = 34 Then
                    buttonX = tbl34
                ElseIf tableCounter = 35 Then
                    buttonX = tbl35
                ElseIf tableCounter = 36 Then
                    buttonX = tbl36
                ElseIf tableCounter = 37 Then
                    buttonX = tbl37
                ElseIf tableCounter = 38 Then
                    buttonX = tbl38
                ElseIf tableCounter = 39 Then
                    buttonX = tbl39
                ElseIf tableCounter = 40 Then
                    buttonX = tbl40
                ElseIf tableCounter = 41 Then
                    buttonX = tbl41
                ElseIf tableCounter = 42 Then
                    buttonX = tbl42
                ElseIf tableCounter = 43 Then
                    buttonX = tbl43
                ElseIf tableCounter = 44 Then
                    buttonX = tbl44
                ElseIf tableCounter = 45 Then
                    buttonX = tbl45
                ElseIf tableCounter = 46 Then
                    buttonX = tbl46
                ElseIf tableCounter = 47 Then
                    buttonX = tbl47
                ElseIf tableCounter = 48 Then
                    buttonX = tbl48
                ElseIf tableCounter = 49 Then
                    buttonX = tbl49
                ElseIf tableCounter = 50 Then
                    buttonX = tbl50
                ElseIf tableCounter = 51 Then
                    buttonX = tbl151
                ElseIf tableCounter = 52 Then
                    buttonX = tbl152
                ElseIf tableCounter = 53 Then
                    buttonX = tbl153
                ElseIf tableCounter = 54 Then
                    buttonX = tbl154
                ElseIf tableCounter = 55 Then
                    buttonX = tbl155
                ElseIf tableCounter = 56 Then
                    buttonX = tbl156
                ElseIf tableCounter = 57 Then
                    buttonX = tbl157
                ElseIf tableCounter = 58 Then
                    buttonX = tbl158
                ElseIf tableCounter = 59 Then
                    buttonX = tbl159
                ElseIf tableCounter = 60 Then
                    buttonX = tbl160
                ElseIf tableCounter = 61 Then
                    buttonX = tbl161
                ElseIf tableCounter = 62 Then
                    buttonX = tbl162
                ElseIf tableCounter = 63 Then
                    buttonX = tbl163
                ElseIf tableCounter = 64 Then
                    buttonX = tbl164
                ElseIf tableCounter = 65 Then
                    buttonX = tbl165
                ElseIf tableCounter = 66 Then
                    buttonX = tbl166
                ElseIf tableCounter = 67 Then
                    buttonX = tbl167
                ElseIf tableCounter = 68 Then
                    buttonX = tbl168
                ElseIf tableCounter = 69 Then
                    buttonX = tbl169
                ElseIf tableCounter = 70 Then
                    buttonX = tbl170
                ElseIf tableCounter = 71 Then
                    buttonX = tbl171
                ElseIf tableCounter = 72 Then
                    buttonX = tbl172
                ElseIf tableCounter = 73 Then
                    buttonX = tbl173
                ElseIf tableCounter = 74 Then
                    buttonX = tbl174
                ElseIf tableCounter = 75 Then
                    buttonX = tbl175
                ElseIf tableCounter = 76 Then
                    buttonX = tbl176
                ElseIf tableCounter = 77 Then
                    buttonX = tbl177
                ElseIf tableCounter = 78 Then
                    buttonX = tbl178
                ElseIf tableCounter = 79 Then
                    buttonX = tbl179
                ElseIf tableCounter = 80 Then
                    buttonX = tbl180
                ElseIf tableCounter = 81 Then
                    buttonX = tbl181
                ElseIf tableCounter = 82 Then
                    buttonX = tbl182
                ElseIf tableCounter = 83 Then
                    buttonX = tbl183
                ElseIf tableCounter = 84 Then
                    buttonX = tbl184
                ElseIf tableCounter = 85 Then
                    buttonX = tbl185
                ElseIf tableCounter = 86 Then
                    buttonX = tbl186
                ElseIf tableCounter = 87 Then
                    buttonX = tbl187
                ElseIf tableCounter = 88 Then
                    buttonX = tbl188
                ElseIf tableCounter = 89 Then
                    buttonX = tbl189
                ElseIf tableCounter = 90 Then
                    buttonX = tbl190
                ElseIf tableCounter = 91 Then
                    buttonX = tbl191
                ElseIf tableCounter = 92 Then
                    buttonX = tbl192
                ElseIf tableCounter = 93 Then
                    buttonX = tbl193
                ElseIf tableCounter = 94 Then
                    buttonX = tbl194
                ElseIf tableCounter = 95 Then
                    buttonX = tbl195
                ElseIf tableCounter = 96 Then
                    buttonX = tbl196
                ElseIf tableCounter = 97 Then
                    buttonX = tbl197
                ElseIf tableCounter = 98 Then
                    buttonX = tbl198
                ElseIf tableCounter = 99 Then
                    buttonX = tbl199
                ElseIf tableCounter = 100 Then
                    buttonX = tbl200

                End If

                ' A button matches when its text equals the reservation's table value. Once the
                ' time is appended, its text no longer equals the bare table number, so on a
                ' single refresh only the first reservation in list order for a table marks that
                ' button.
                If buttonX.Text = veryHeavyAllReservations(counter).t_tableProperty Then
                    ' Buttons already painted with this orange back colour are skipped, so their
                    ' text and fore colour stay as they are.
                    If buttonX.BackColor <> Color.FromArgb(245, 152, 41) Then
                        ' Appends a second line with the first five characters of the reservation
                        ' time, such as "19:30" from "19:30:00". A time whose text is shorter than
                        ' five characters makes Substring throw.
                        buttonX.Text &= vbCrLf & veryHeavyAllReservations(counter).t_timeProperty.ToString.Substring(0, 5)
                        buttonX.ForeColor = Color.Aqua
                    End If
                End If
            Next

        Next

        ' The totals are written only after every reservation has been counted. Each starts at 0,
        ' so with an empty list all three labels show 0.
        lblReservation1.Text = lunchPax
        lblReservation2.Text = teaPax
        lblReservation3.Text = dinnerPax
        'END '6P..Total Pax Like Yesterday'
        If currentList = ALL_RESERVATIONS Then
            ' Colouring is skipped when the grid has no columns bound, because the loop reads
            ' Cells(7) of each row.
            If dgReservations.ColumnCount <> 0 Then
                For Each r As System.Windows.Forms.DataGridViewRow In dgReservations.Rows
                    Dim SeatedStatus As Integer
                    ' Column 7, hidden above, holds the seated status. "1" gives the pink
                    ' not-seated colour, "2" gives the green gone colour, and any other value
                    ' falls through to cyan as up.
                    If r.Cells(7).Value = "1" Then
                        SeatedStatus = 0 'NOT SEATED
                    ElseIf r.Cells(7).Value = "2" Then
                        SeatedStatus = 2 'GONE
                    Else
                        SeatedStatus = 1 'UP
                    End If

                    If SeatedStatus = 0 Then
                        ' The colour is set on each cell's style rather than on the row, so every
                        ' cell in the row, hidden ones included, takes the status colour.
                        For Each c As System.Windows.Forms.DataGridViewCell In r.Cells
                            c.Style.ForeColor = Color.FromArgb(255, 128, 128)
                        Next
                    ElseIf SeatedStatus = 2 Then
                        For Each c As System.Windows.Forms.DataGridViewCell In r.Cells
                            c.Style.ForeColor = Color.FromArgb(132, 196, 72)
                        Next
                    Else
                        For Each c As System.Windows.Forms.DataGridViewCell In r.Cells
                            c.Style.ForeColor = Color.Cyan
                        Next
                    End If

                Next
            End If

            ' With the setting at 1, the grid scrolls so the last row is in view; otherwise it
            ' returns to the first row and drops any selection. Both RowCount checks keep the
            ' index from being -1 on an empty grid, which the grid would reject.
            If alwaysScrollReservationsToBottom = 1 Then
                If dgReservations.RowCount > 0 Then dgReservations.FirstDisplayedScrollingRowIndex = dgReservations.RowCount - 1
            Else
                If dgReservations.RowCount > 0 Then dgReservations.FirstDisplayedScrollingRowIndex = 0
                dgReservations.ClearSelection()
            End If
        End If

    End Sub

#Region "Login New Sales"

    Private Sub btn_0_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0_Login_New.Click
        ' While a barcode scan is pending (flag 1), a press adds no digit. It hands off to
        ' enterKeyPressed_Login_New, which clears the flag and logs in with the scanned data.
        ' Every keypad button in this region follows this same pattern.
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            ' Each digit press blanks the clock label and hides the wrong-password label before
            ' the digit is stored.
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            ' The raw digit string is kept alongside its numeric value, because the mask length
            ' comes from the string while the login uses the number.
            theLabel_Login_New &= "0"
            ' Only the numeric value is used to log in, so leading zeros are lost and "007" logs
            ' in as 7. A digit that would take the value past the Integer range is not kept.
            SetAmountEntered_Login_New()
            ' Order matters here: SetAmountEntered_Login_New may drop the new digit, and the mask
            ' is rebuilt afterwards so the asterisk count matches the string that was kept.
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_1_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "1"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_2_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "2"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_3_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "3"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_4_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "4"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_5_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "5"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_6_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "6"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_7_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "7"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_8_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "8"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    Private Sub btn_9_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New &= "9"
            SetAmountEntered_Login_New()
            PopulateLabel_Login_New()
        End If
    End Sub

    'Clear everything out
    Private Sub btnClear_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear_Login_New.Click
        ' Clear resets both the digit string and its value, so the next digit starts a fresh
        ' number. A pending barcode scan takes priority here too, so while the flag is 1 this
        ' button logs in instead of clearing.
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            lblNumberEntered_Login_New.Text = ""
            lblWrongPass_Login_New.Visible = False
            theLabel_Login_New = ""
            AmountEntered_Login_New = 0
            PopulateLabel_Login_New()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the mask from scratch with one asterisk per stored digit, e.g. "4071" shows "****".
    ''' An empty string leaves the label blank.
    ''' </summary>
    Sub PopulateLabel_Login_New()
        lblNumberEntered_Login_New.Text = ""
        If theLabel_Login_New.Length > 0 Then
            ' Count on a String counts its characters, giving the same number as Length.
            For x = 0 To theLabel_Login_New.Count - 1
                lblNumberEntered_Login_New.Text &= "*"
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps AmountEntered_Login_New in step with theLabel_Login_New after each digit. Parsing into
    ''' a Double first lets a value past the Integer range be compared instead of overflowing CInt.
    ''' </summary>
    Private Sub SetAmountEntered_Login_New()
        Dim value As Double = CDbl(theLabel_Login_New)
        ' For example, with "2147483647" stored, pressing 0 gives 21474836470, which exceeds
        ' 2147483647. The trailing 0 is removed from the string, and AmountEntered_Login_New keeps
        ' 2147483647.
        If value > Integer.MaxValue Then
            theLabel_Login_New = theLabel_Login_New.Substring(0, theLabel_Login_New.Length - 1)
        Else
            AmountEntered_Login_New = CInt(value)
        End If
    End Sub

    Private Sub btnLogin_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            lblClock_Login_New.Text = ""
            ' Submits the integer built from the keypad, not the digit string. After Clear, that
            ' value is 0.
            doLogin_Login_New(AmountEntered_Login_New)
        End If
    End Sub

    Sub enterKeyPressed_Login_New()
        ' The flag is reset before anything else, so even if the login below fails, the next
        ' keypad press goes back to digit entry.
        barcodeFlag_Login_New = 0
        If barcodeData_Login_New <> "" Then
            ' Only characters 2 to 4 of the scan are passed, e.g. "A0421" yields "042". A scan
            ' shorter than four characters makes Substring throw. That exception, and any thrown
            ' by doLogin_Login_New, is caught and discarded with no message shown.
            ' barcodeData_Login_New itself is left as it is here.
            Try
                doLogin_Login_New(barcodeData_Login_New.Substring(1, 3))
            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region

End Class
