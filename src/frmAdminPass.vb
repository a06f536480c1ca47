''' <summary>
''' A modal prompt that leaves the typed password in thePass; Escape, Cancel and each new Load set
''' it to "", so a caller reads thePass after the form closes and treats "" as cancelled.
''' </summary>
Public Class frmAdminPass

    ''' <summary>
    ''' The password typed in; "" when the user cancels.
    ''' </summary>
    Public thePass As String = ""

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            thePass = ""
            Close()
        End If
    End Sub

    Private Sub frmAdminPass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        thePass = ""
        txtPass.Text = ""
        txtPass.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The text is taken as typed, without trimming, so leading or trailing spaces count as
        ' part of the password.
        thePass = txtPass.Text
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        thePass = ""
        Close()
    End Sub

End Class
