Public Class frmTips

    ''' <summary>
    ''' The tip typed in; 0 when the user cancels or types nothing.
    ''' </summary>
    Public theAmount As Double = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            theAmount = 0
            Close()
        End If
    End Sub

    Private Sub frmTips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        theAmount = 0
        txtAmount.Text = ""
        txtAmount.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A leading "$" is allowed; text that is not a number gives 0.
        theAmount = Math.Round(Val(txtAmount.Text.Replace("$", "").Trim), 2)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        theAmount = 0
        Close()
    End Sub

End Class
