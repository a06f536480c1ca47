Imports JALRATIX.DAO.Order

''' <summary>
''' Covers of the table selected on the floor (frmMain.TableTakeawaySelected): shows them and
''' stores the number typed on its open order.
''' </summary>
Public Class frmNumberOfPeople

    Private Function tableName() As String
        Return "TABLE: " & frmMain.getTableName(frmMain.TableTakeawaySelected)
    End Function

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmNumberOfPeople_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCovers.Text = tableName() & " covers:"
        txtCovers.Text = CStr(New orderDAOImpl().getCoversByTable(tableName()))
        txtCovers.SelectAll()
        txtCovers.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Text that is not a number gives 0.
        Dim orders As New orderDAOImpl
        orders.updateCoversByTable(tableName(), CInt(Val(txtCovers.Text)))
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
