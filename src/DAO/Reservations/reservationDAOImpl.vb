Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Reservations
Imports JALRATIX.Common

Namespace DAO.Reservations
    ''' <summary>
    ''' Each method opens the shared DBConnection, runs its query and closes the connection in
    ''' Finally. Failures are logged with an "R" code and give an empty list, "" or 0. Bookings live
    ''' in reservations, with one row per booking. The table's busy half-hour slots for that day are
    ''' kept in reservationTimes as flag columns named like t_19 and t_19_half.
    ''' </summary>
    Public Class reservationDAOImpl

        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        Private Sub addToday(ByVal cmd As SqlCommand)
            cmd.Parameters.AddWithValue("@year", Now.Year)
            cmd.Parameters.AddWithValue("@month", Now.Month)
            cmd.Parameters.AddWithValue("@day", Now.Day)
        End Sub

        ''' <summary>
        ''' Tables booked today in the half-hour slots theSQL names (e.g. "t_14_half = 1 or t_15 = 1").
        ''' </summary>
        Function getBookedTablesSoon(ByVal theSQL As String) As List(Of Integer)
            ' theSQL is wrapped in parentheses, so "or" terms inside it stay under the date and
            ' t_show conditions. Distinct lists a table once even when several of its slots match.
            Dim cmd As New SqlCommand("select distinct T.tableID from reservationTimes T, reservations R where T.reservationID = R.ID and R.t_show = 1 and T.t_year = @year and T.t_month = @month and T.t_day = @day and (" & theSQL & ")", DBConnection)
            addToday(cmd)
            Dim theList As New List(Of Integer)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    theList.Add(CInt(r("tableID")))
                End While
            Catch ex As Exception
                errorDAO.insertError("R1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' The name booked on the table today in slot theSQL (a column such as "t_14_half"), or "".
        ''' </summary>
        Function isAvailableNow(ByVal tableID As Integer, ByVal theSQL As String) As String
            ' theSQL must be a single column name. It is appended after "T." and compared with 1,
            ' so "t_14_half" gives T.t_14_half = 1. Top 1 has no order by, so if several bookings
            ' match, the query does not fix which name comes back.
            Dim cmd As New SqlCommand("select top 1 isnull(C.t_name, '') as t_name from reservationTimes T, reservations R, reservationContacts C where T.reservationID = R.ID and C.reservationID = R.ID and R.t_show = 1 and T.tableID = @tableID and T.t_year = @year and T.t_month = @month and T.t_day = @day and T." & theSQL & " = 1", DBConnection)
            cmd.Parameters.AddWithValue("@tableID", tableID)
            addToday(cmd)
            Dim theName As String = ""
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' Only the first row is read. When nothing matches, theName stays "".
                If r.Read() Then theName = r("t_name")
            Catch ex As Exception
                errorDAO.insertError("R2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theName
        End Function

        ''' <summary>
        ''' The day's bookings for the home page, by start time. t_isdue: 1 not seated, 2 gone
        ''' (seated and past its end), 0 seated.
        ''' </summary>
        Function getReservationsHomepage(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of reservationPanelHomepageDTO)
            ' The left joins keep bookings that have no contact or table name. The table then
            ' shows as its tableID in text, and the name and covers fall back to "" and 0. Rows
            ' come sorted by start time, then ID.
            Dim cmd As New SqlCommand("select R.ID, isnull(N.t_name, CAST(R.tableID as varchar(10))) as t_table, R.t_date, isnull(R.t_duration, 0) as t_duration, isnull(R.t_notes, '') as t_notes, isnull(R.isArrived, 0) as isArrived, isnull(R.isSeated, 0) as t_seated, isnull(C.t_name, '') as t_name, isnull(C.t_covers, 0) as t_covers " &
                "from reservations R left join reservationContacts C on C.reservationID = R.ID left join tableNames N on N.tableID = R.tableID where R.t_show = 1 and R.t_year = @year and R.t_month = @month and R.t_day = @day order by R.t_date, R.ID", DBConnection)
            cmd.Parameters.AddWithValue("@year", theYear)
            cmd.Parameters.AddWithValue("@month", theMonth)
            cmd.Parameters.AddWithValue("@day", theDay)
            Dim theList As New List(Of reservationPanelHomepageDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim startTime As Date = CDate(r("t_date"))
                    ' A null duration reads as 0, which makes the end time equal the start time.
                    Dim endTime As Date = startTime.AddHours(CDbl(r("t_duration")))
                    Dim h As New reservationPanelHomepageDTO
                    h.t_tableProperty = CStr(r("t_table"))
                    h.t_timeProperty = startTime.ToString("HH:mm:ss")
                    h.t_coversProperty = CStr(r("t_covers"))
                    h.t_nameProperty = r("t_name")
                    h.t_notesProperty = r("t_notes")
                    ' Times are stored as HHMM numbers. For example, 19:30 gives 1930, and an end
                    ' of 19:30 plus 2.5 hours gives 2200. A booking that runs past midnight wraps,
                    ' so 23:00 plus 2 hours gives 100.
                    h.t_startingProperty = startTime.Hour * 100 + startTime.Minute
                    h.t_endProperty = endTime.Hour * 100 + endTime.Minute
                    ' The unseated check comes first. A booking that was never seated stays 1 even
                    ' after its end time has passed.
                    If CInt(r("t_seated")) = 0 Then
                        h.t_isdueProperty = 1
                    ElseIf endTime < Now Then
                        h.t_isdueProperty = 2
                    Else
                        h.t_isdueProperty = 0
                    End If
                    h.t_bookingIDProperty = CInt(r("ID"))
                    h.t_isArrivedProperty = CInt(r("isArrived"))
                    theList.Add(h)
                End While
            Catch ex As Exception
                errorDAO.insertError("R3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Saves a booking and marks its table busy in each half-hour slot from t_date for t_duration
        ''' hours (reservationTimes); the new booking's ID, or 0.
        ''' </summary>
        Function addReservation(ByVal theDTO As reservationDTO) As Integer
            Dim slots As New List(Of String)
            ' Rounds the start down to a half hour. For example, 19:40 loses 40 Mod 30 = 10
            ' minutes and becomes 19:30. Seconds are not trimmed.
            Dim slot As Date = theDTO.t_dateProperty.AddMinutes(-(theDTO.t_dateProperty.Minute Mod 30))
            ' Example: 19:40 for 1.5 hours ends at 21:10. That gives slots t_19_half, t_20,
            ' t_20_half and t_21, and the 21:30 slot fails the test. The date check stops at
            ' midnight, so 23:00 for 2 hours gives only t_23 and t_23_half.
            While slot < theDTO.t_dateProperty.AddHours(theDTO.t_durationProperty) And slot.Date = theDTO.t_dateProperty.Date
                ' The hour is not zero-padded, so a 09:00 slot is named t_9.
                slots.Add("t_" & slot.Hour & If(slot.Minute >= 30, "_half", ""))
                slot = slot.AddMinutes(30)
            End While
            ' scope_identity in the same batch returns the ID of the row this insert created.
            Dim cmd As New SqlCommand("insert into reservations (t_staffID, tableID, t_year, t_month, t_day, t_duration, t_notes, t_date, t_KitchenNotes) values (@staffID, @tableID, @year, @month, @day, @duration, @notes, @date, @kitchenNotes); select cast(scope_identity() as int) as ID", DBConnection)
            cmd.Parameters.AddWithValue("@staffID", theDTO.t_staffIDProperty)
            cmd.Parameters.AddWithValue("@tableID", theDTO.tableIDProperty)
            cmd.Parameters.AddWithValue("@year", CInt(theDTO.t_yearProperty))
            cmd.Parameters.AddWithValue("@month", CInt(theDTO.t_monthProperty))
            cmd.Parameters.AddWithValue("@day", theDTO.t_dayProperty)
            cmd.Parameters.AddWithValue("@duration", theDTO.t_durationProperty)
            cmd.Parameters.AddWithValue("@notes", theDTO.t_notesProperty)
            cmd.Parameters.AddWithValue("@date", theDTO.t_dateProperty)
            cmd.Parameters.AddWithValue("@kitchenNotes", If(theDTO.t_KitchenNotesProperty, ""))
            Dim theID As Integer = 0
            Try
                DBConnection.Open()
                ' If this insert fails, theID stays 0 and the slots insert is skipped. If only the
                ' slots insert fails, the error is logged and this ID is still returned.
                theID = CInt(cmd.ExecuteScalar())
                ' Adds one column per slot, each set to the literal 1. With no slots, only the key
                ' columns are written. For example, a start of 19:30 with duration 0 gives no
                ' slots, because 19:30 < 19:30 is false.
                Dim times As New SqlCommand("insert into reservationTimes (reservationID, tableID, t_year, t_month, t_day" & String.Concat(slots.Select(Function(c) ", " & c)) & ") values (@ID, @tableID, @year, @month, @day" & String.Concat(slots.Select(Function(c) ", 1")) & ")", DBConnection)
                times.Parameters.AddWithValue("@ID", theID)
                times.Parameters.AddWithValue("@tableID", theDTO.tableIDProperty)
                times.Parameters.AddWithValue("@year", CInt(theDTO.t_yearProperty))
                times.Parameters.AddWithValue("@month", CInt(theDTO.t_monthProperty))
                times.Parameters.AddWithValue("@day", theDTO.t_dayProperty)
                times.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("R4 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theID
        End Function

        ''' <summary>
        ''' reservationID must be an ID returned by addReservation. getReservationsHomepage and
        ''' isAvailableNow join contacts on it to get the name and covers.
        ''' </summary>
        Function addReservationContact(ByVal theDTO As reservationContactDTO) As Integer
            Dim cmd As New SqlCommand("insert into reservationContacts (reservationID, t_name, t_contact, t_email, t_covers) values (@ID, @name, @contact, @email, @covers)", DBConnection)
            cmd.Parameters.AddWithValue("@ID", theDTO.reservationIDProperty)
            cmd.Parameters.AddWithValue("@name", theDTO.t_nameProperty)
            cmd.Parameters.AddWithValue("@contact", theDTO.t_contactProperty)
            cmd.Parameters.AddWithValue("@email", If(theDTO.t_emailProperty, ""))
            ' Val reads a leading number, so "4 people" gives 4 and "abc" gives 0.
            cmd.Parameters.AddWithValue("@covers", CInt(Val(theDTO.t_coversProperty)))
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                result = cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("R5 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            ' This is 1 when the row is inserted and 0 when the insert fails.
            Return result
        End Function

    End Class
End Namespace
