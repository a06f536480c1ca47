Imports JALRATIX.Common
Imports JALRATIX.DAO.simplyTouchForTakeaway

Public Class frmOptions

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows the stored POS options (printers, cash drawer, printing, display, EFTPOS, stock and
    ''' logout switches) for editing.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pgOptions.SelectedObject = New simplyTouchDAOImpl().getOptions()
    End Sub

    ''' <summary>
    ''' Stores the options and puts them in force for this session.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dao As New simplyTouchDAOImpl
        dao.updateOptions(pgOptions.SelectedObject)
        Constants.optionsDTO = dao.getOptions()
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
