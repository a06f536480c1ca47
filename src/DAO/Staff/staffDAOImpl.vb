Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Staff
Imports JALRATIX.Common

Namespace DAO.Staff
    ''' <summary>
    ''' Queries open the shared DBConnection and close it in Finally. The clock updates go through
    ''' runNonQuery, which attaches that connection. Failures are logged with an "ST" code and give
    ''' 0, an empty list or a default DTO. ClockIn and the clock-out methods take the staff ID from
    ''' frmMain, so it must be set before they are called.
    ''' </summary>
    Public Class staffDAOImpl

        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' The staff member whose passcode matches; an unknown passcode gives ID 0.
        ''' </summary>
        Function staffLogin(ByVal t_pass As Integer) As staffDTO
            ' Hidden staff are excluded. When several visible staff share a passcode, ordering by
            ' ID returns the lowest t_staffID.
            Dim cmd As New SqlCommand("select top 1 t_staffID, isnull(t_name,'') as t_name, isnull(t_admin,0) as t_admin from staff where t_passcode = @pass and t_show = 1 order by t_staffID", DBConnection)
            cmd.Parameters.AddWithValue("@pass", t_pass)
            ' These defaults stand when no row matches or the query fails, so callers test
            ' t_staffIDProperty for 0.
            Dim s As New staffDTO
            s.t_staffIDProperty = 0
            s.t_nameProperty = ""
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    s.t_staffIDProperty = CInt(r("t_staffID"))
                    s.t_nameProperty = r("t_name")
                    s.t_adminProperty = CInt(r("t_admin"))
                End If
            Catch ex As Exception
                errorDAO.insertError("ST1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return s
        End Function

        ''' <summary>
        ''' Nine values: category, subcategory, page, second category, second subcategory, from,
        ''' second from, until, second until.
        ''' </summary>
        Function getStaffDefaultPage(ByVal staffID As Integer) As List(Of Integer)
            Dim cmd As New SqlCommand("select t_defaultCat, t_defaultSubCat, t_defaultPage, t_defaultCat_2, t_defaultSubCat_2, t_from, t_from_2, t_until, t_until_2 from staff where t_staffID = @staffID", DBConnection)
            cmd.Parameters.AddWithValue("@staffID", staffID)
            Dim theList As New List(Of Integer)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    ' Every one of the nine columns must be non-null. One null clears the list and
                    ' stops, so callers get either all nine values or none. An unknown staffID
                    ' also gives none.
                    For i As Integer = 0 To 8
                        If IsDBNull(r(i)) Then
                            theList.Clear()
                            Exit For
                        End If
                        theList.Add(CInt(r(i)))
                    Next
                End If
            Catch ex As Exception
                errorDAO.insertError("ST2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Today's clock state (client clock): 0 no clock-in today, 1 clocked in, 2 clocked out.
        ''' </summary>
        Function checkClock(ByVal staffID As Integer) As Integer
            ' Ordering by ID descending takes the latest clock row with today's date. For example,
            ' clocking in, out and in again gives 1. The date comes from the client clock, while
            ' t_clockIn is written by the server's {fn now()}.
            Dim cmd As New SqlCommand("select top 1 case when t_clockOut is null then 1 else 2 end as theState from staffClock where t_staffID = @staffID and year(t_clockIn) = @year and month(t_clockIn) = @month and day(t_clockIn) = @day order by ID desc", DBConnection)
            cmd.Parameters.AddWithValue("@staffID", staffID)
            cmd.Parameters.AddWithValue("@year", Now.Year)
            cmd.Parameters.AddWithValue("@month", Now.Month)
            cmd.Parameters.AddWithValue("@day", Now.Day)
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' When there is no clock row for today, result stays 0.
                If r.Read() Then result = CInt(r("theState"))
            Catch ex As Exception
                errorDAO.insertError("ST3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        Private Function runNonQuery(ByVal cmd As SqlCommand, ByVal errCode As String) As Integer
            Dim rows As Integer = 0
            ' ClockIn and clockOutOn build their commands without a connection, so this attaches
            ' the shared one. The method returns the rows affected, or 0 after logging the error
            ' with errCode.
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return rows
        End Function

        ''' <summary>
        ''' Clocks in frmMain.theStaffID / theStaffName.
        ''' </summary>
        Function ClockIn() As Integer
            ' {fn now()} is evaluated by the database server, so clock-in times follow the
            ' server's clock, not the client's.
            Dim cmd As New SqlCommand("insert into staffClock (t_staffID, t_staffName, t_clockIn) values (@staffID, @staffName, {fn now()})")
            ' Reads the staff ID and name from frmMain, so these must hold the right staff member
            ' before the call.
            cmd.Parameters.AddWithValue("@staffID", frmMain.theStaffID)
            cmd.Parameters.AddWithValue("@staffName", If(frmMain.theStaffName, ""))
            Return runNonQuery(cmd, "ST4")
        End Function

        ''' <summary>
        ''' Closes frmMain.theStaffID's open clock-in of today (client clock).
        ''' </summary>
        Function ClockOut() As Integer
            Return clockOutOn(Now, "ST5")
        End Function

        ''' <summary>
        ''' Closes the open clock-in of yesterday, for a shift that ran past midnight.
        ''' </summary>
        Function ClockOutBefore3Am() As Integer
            ' Example: run at 01:30, this closes open clock-ins dated the previous calendar day.
            Return clockOutOn(Now.AddDays(-1), "ST6")
        End Function

        Private Function clockOutOn(ByVal theDay As Date, ByVal errCode As String) As Integer
            ' Every open row for that staff member and day is closed, not just the latest, so the
            ' returned count can be more than 1. When nothing is open, it returns 0.
            Dim cmd As New SqlCommand("update staffClock set t_clockOut = {fn now()} where t_staffID = @staffID and t_clockOut is null and year(t_clockIn) = @year and month(t_clockIn) = @month and day(t_clockIn) = @day")
            cmd.Parameters.AddWithValue("@staffID", frmMain.theStaffID)
            cmd.Parameters.AddWithValue("@year", theDay.Year)
            cmd.Parameters.AddWithValue("@month", theDay.Month)
            cmd.Parameters.AddWithValue("@day", theDay.Day)
            Return runNonQuery(cmd, errCode)
        End Function

        Function getStaffID(ByVal theName As String) As Integer
            ' The name must match exactly. When several visible staff share it, the lowest ID
            ' wins, and 0 means no match.
            Dim cmd As New SqlCommand("select top 1 t_staffID from staff where t_name = @name and t_show = 1 order by t_staffID", DBConnection)
            cmd.Parameters.AddWithValue("@name", If(theName, ""))
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then result = CInt(r("t_staffID"))
            Catch ex As Exception
                errorDAO.insertError("ST7 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

    End Class
End Namespace
