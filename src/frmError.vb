Public Class frmError

    ''' <summary>
    ''' 1 when the user pressed OK, 2 when Cancel (or Escape).
    ''' </summary>
    Public returnClick As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            returnClick = 2
            Close()
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        returnClick = 1
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        returnClick = 2
        Close()
    End Sub

    Private Sub frmError_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'A caller hides Cancel for one message only.
        btnCancel.Visible = True
    End Sub

End Class
