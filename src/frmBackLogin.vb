Imports JALRATIX.DAO.simplyTouchForTakeaway

''' <summary>
''' Handles the password prompt that frmBack opens inside itself. Loading clears the field and the
''' error message, and puts focus on the field. The login button asks checkPassword about the typed
''' text. A positive result unlocks frmBack, and anything else asks the user to try again.
''' </summary>
Public Class frmBackLogin

    Private Sub frmBackLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPassword.Text = ""
        lblError.Text = ""
        txtPassword.Select()
    End Sub

    ''' <summary>
    ''' A right password shows the back-office menu and opens the dashboard inside frmBack.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' Only a result above zero counts as accepted, so a result of zero or less goes to the
        ' error branch.
        If New simplyTouchDAOImpl().checkPassword(txtPassword.Text) > 0 Then
            frmBack.MenuStrip1.Visible = True
            Close()
            ' The parent is named explicitly because this login form has just closed.
            frmDashboard.MdiParent = frmBack
            frmDashboard.Show()
        Else
            lblError.Text = "Wrong password, please try again."
            txtPassword.Text = ""
            txtPassword.Select()
        End If
    End Sub

End Class
