Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Table options open with the bill grid folded away behind this button; it shows the grid.
    ''' </summary>
    Private Sub btnDisplayOrderItems_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplayOrderItems.Click
        btnDisplayOrderItems.Visible = False
        dgTableCart.Visible = True
    End Sub

End Class
