Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnLogoutFromFloor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogoutFromFloor.Click
        ' Every handler in this file returns at once while barcodePending() is True, so a click
        ' cannot act during that state.
        If barcodePending() Then Exit Sub
        showNumpad()
    End Sub

    Private Sub lnkAddReservation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkAddReservation.Click
        If barcodePending() Then Exit Sub
        frmAddReservation.ShowDialog()
    End Sub

    ''' <summary>
    ''' A booking of the day's list: its table, time, guests, name and notes.
    ''' </summary>
    Private Sub dgReservations_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgReservations.CellMouseClick
        If barcodePending() Then Exit Sub
        ' A click on the column header row gives a RowIndex of -1, which has no booking behind it.
        If e.RowIndex < 0 Then Exit Sub
        ' The grid row index picks the booking straight from veryHeavyAllReservations, so that
        ' list must be in the same order as the grid's rows.
        Dim booking As DTO.Reservations.reservationPanelHomepageDTO = veryHeavyAllReservations(e.RowIndex)
        ' Substring(0, 5) keeps the first five characters, so "19:30:00" shows as "19:30"; a time
        ' string shorter than five characters throws here.
        frmInformation.lblInformation.Text = "Table: " & booking.t_tableProperty & " at " & booking.t_timeProperty.Substring(0, 5) & vbNewLine & booking.t_nameProperty & ", " & booking.t_coversProperty & " guests." & vbNewLine & booking.t_notesProperty
        frmInformation.ShowDialog()
    End Sub

    Private Sub lnkSearchBookings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkSearchBookings.Click
        If barcodePending() Then Exit Sub
        frmSearchReservation.ShowDialog()
    End Sub

End Class
