Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnLogoutFromFloor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogoutFromFloor.Click
        If barcodePending() Then Exit Sub
        showNumpad()
    End Sub

    Private Sub lnkAddReservation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkAddReservation.Click
        If barcodePending() Then Exit Sub
        frmAddReservation.ShowDialog()
    End Sub

    Private Sub lnkSearchBookings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkSearchBookings.Click
        If barcodePending() Then Exit Sub
        frmSearchReservation.ShowDialog()
    End Sub

End Class
