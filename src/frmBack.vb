''' <summary>
''' Acts as the back-office window that hosts the other screens as child windows. On load it hides
''' the menu and opens the login inside itself. The menu items then open the dashboard and floor map
''' as children, or the activation form as a separate modal dialog.
''' </summary>
Public Class frmBack

    ''' <summary>
    ''' The back office opens on its login; the menu shows once the password is accepted.
    ''' </summary>
    Private Sub frmBack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MenuStrip1.Visible = False
        ' Clears the shared flag so that checkHeadOffice adds its menu again to this newly loaded
        ' frmBack.
        frmDashboard.isHeadOfficeMenuCreated = 0
        frmBackLogin.MdiParent = Me
        frmBackLogin.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' The parent must be set before Show so the dashboard opens inside this window. Activate
        ' brings it to the front if it is already open.
        frmDashboard.MdiParent = Me
        frmDashboard.Show()
        frmDashboard.Activate()
    End Sub

    Private Sub FloorMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FloorMapToolStripMenuItem.Click
        frmFloorMap.MdiParent = Me
        frmFloorMap.Show()
        frmFloorMap.Activate()
    End Sub

    Private Sub ActivateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateToolStripMenuItem.Click
        ' Opens modally and outside the child area, so it blocks the back office until it is
        ' closed.
        frmActivate.ShowDialog()
    End Sub

End Class
