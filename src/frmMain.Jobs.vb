Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub btnLogoutFromFloor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogoutFromFloor.Click
        If barcodePending() Then Exit Sub
        showNumpad()
    End Sub

End Class
