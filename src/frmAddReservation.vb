Imports JALRATIX.DAO.Reservations
Imports JALRATIX.DTO.Reservations

Public Class frmAddReservation

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Starts on today, the half-hour slot now, two hours and two guests.
    ''' </summary>
    Private Sub frmAddReservation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If cmbTime.Items.Count = 0 Then
            ' The 48 half-hour slots run from 00:00 to 23:30, so a slot's index times 30 is its
            ' minutes past midnight; they are added only on the first load, which keeps a reused
            ' form from listing them twice.
            For slot As Integer = 0 To 47
                cmbTime.Items.Add(Today.AddMinutes(slot * 30).ToString("HH:mm"))
            Next
        End If
        dtpDate.Value = Today
        ' Picks the slot at or before the current time, e.g. 14:45 gives 14 * 2 + 1 = 29, the
        ' "14:30" slot.
        cmbTime.SelectedIndex = Now.Hour * 2 + If(Now.Minute >= 30, 1, 0)
        numTable.Value = 1
        numDuration.Value = 2
        numCovers.Value = 2
        t_name.Text = ""
        t_contact.Text = ""
        t_notes.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A blank or all-space name stops the save before anything is written.
        If t_name.Text.Trim = "" Then
            lblError.Text = "Please enter the name of the booking."
            t_name.Select()
            Exit Sub
        End If
        ' The slot index becomes the time of day on the picked date: index 39 adds 39 * 30 = 1170
        ' minutes, giving 19:30.
        Dim theDate As Date = dtpDate.Value.Date.AddMinutes(cmbTime.SelectedIndex * 30)
        Dim booking As New reservationDTO
        booking.t_staffIDProperty = frmMain.theStaffID
        booking.tableIDProperty = numTable.Value
        ' Year, month and day are stored alongside the full t_dateProperty, and all four come from
        ' the same theDate, so they always agree.
        booking.t_yearProperty = theDate.Year
        booking.t_monthProperty = theDate.Month
        booking.t_dayProperty = theDate.Day
        booking.t_durationProperty = numDuration.Value
        booking.t_notesProperty = t_notes.Text
        booking.t_dateProperty = theDate
        Dim reservDAO As New reservationDAOImpl
        Dim bookingID As Integer = reservDAO.addReservation(booking)
        ' addReservation returns the new booking's ID; 0 is taken as failure, in which case no
        ' contact row is added and the form stays open for another try.
        If bookingID = 0 Then
            lblError.Text = "The reservation could not be saved, please try again."
            Exit Sub
        End If
        Dim contact As New reservationContactDTO
        ' The contact is linked through the ID returned above, so it can only be written after the
        ' booking; the email is stored as "" rather than left Nothing.
        contact.reservationIDProperty = bookingID
        contact.t_nameProperty = t_name.Text.Trim
        contact.t_contactProperty = t_contact.Text.Trim
        contact.t_emailProperty = ""
        contact.t_coversProperty = numCovers.Value
        reservDAO.addReservationContact(contact)
        ' The form closes only after both the booking and its contact have been passed to the DAO.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
