Imports JALRATIX.DAO.simplyTouchForTakeaway

''' <summary>
''' Lists every table from getTableNames as a button and, once the form closes, leaves the choice in
''' tableToMerge for the caller to read.
''' </summary>
Public Class floorPlanTables

    ''' <summary>
    ''' The table chosen to move the order to; 0 when the user cancels.
    ''' </summary>
    Public tableToMerge As Integer = 0

    ''' <summary>
    ''' Escape (character 27) closes the form with tableToMerge reset to 0, the same result as
    ''' Cancel, so the caller sees a cancel.
    ''' </summary>
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            tableToMerge = 0
            Close()
        End If
    End Sub

    Private Sub floorPlanTables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first keeps a repeated Load from adding a second set of buttons.
        pnlTables.Controls.Clear()
        For Each t In New simplyTouchDAOImpl().getTableNames()
            Dim btnTable As New Button
            ' An unnamed table shows its ID; since VB's = treats Nothing as "", a Nothing name
            ' also shows the ID, e.g. table 7 with no name reads "7".
            btnTable.Text = If(t.t_nameProperty = "", CStr(t.tableIDProperty), t.t_nameProperty)
            btnTable.Tag = t.tableIDProperty
            btnTable.Size = New Size(76, 56)
            btnTable.FlatStyle = FlatStyle.Flat
            btnTable.ForeColor = Color.White
            AddHandler btnTable.Click, AddressOf table_Click
            pnlTables.Controls.Add(btnTable)
        Next
    End Sub

    Private Sub table_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Tag holds the table ID set at load, so the click needs no lookup; CInt turns the
        ' boxed value back into the Integer the caller reads.
        tableToMerge = CInt(CType(sender, Button).Tag)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        tableToMerge = 0
        Close()
    End Sub

End Class
