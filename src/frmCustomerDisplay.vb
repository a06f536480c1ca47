Public Class frmCustomerDisplay

    ''' <summary>
    ''' Fills the screen it was placed on (the caller sets Location to the last screen).
    ''' </summary>
    Private Sub frmCustomerDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.FromPoint(Me.Location).Bounds
        lblTotalText.Width = Me.ClientSize.Width
        lblTotal.Width = Me.ClientSize.Width
    End Sub

End Class
