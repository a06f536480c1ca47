Imports JALRATIX.DAO.simplyTouchForTakeaway

Public Class frmTableLevel

    ''' <summary>
    ''' The table (1 to 100) whose level and shape are set.
    ''' </summary>
    Public currentTable As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the table's current level and shape (style 0 to 4, as frmFloorMap draws them).
    ''' </summary>
    Private Sub frmTableLevel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTable.Text = "Table " & currentTable
        nudLevel.Value = 1
        cboShape.SelectedIndex = 0
        Dim maps = New simplyTouchDAOImpl().getFloorMap()
        ' The floor map is read by position, so table n is taken from entry n - 1; a table of 0 or
        ' past the list's end keeps level 1 and the first shape set above.
        If currentTable >= 1 And currentTable <= maps.Count Then
            ' The stored level is clamped to 1..6 before it reaches the NumericUpDown, e.g. a
            ' stored 0 shows as 1 and a 9 as 6.
            nudLevel.Value = Math.Min(Math.Max(maps(currentTable - 1).t_levelProperty, 1), 6)
            ' A style outside 0..4 keeps the first shape rather than setting an index the combo
            ' box may not have.
            If maps(currentTable - 1).t_styleProperty >= 0 And maps(currentTable - 1).t_styleProperty <= 4 Then cboShape.SelectedIndex = maps(currentTable - 1).t_styleProperty
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dao As New simplyTouchDAOImpl
        ' The shape is saved as the combo box's index, so the order of its items must follow the
        ' style numbers 0 to 4.
        dao.changeTableLevel(currentTable, CInt(nudLevel.Value), cboShape.SelectedIndex)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
