Imports JALRATIX.DAO.Reservations

Public Class frmSearchReservation

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmSearchReservation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If Today differs from the picker's current value, this assignment already raises
        ' ValueChanged and runs doSearch; the call below still fills the list when the value was
        ' Today already.
        dtpDate.Value = Today
        doSearch()
    End Sub

    ''' <summary>
    ''' The reservations of the chosen day: table, time, covers, name and notes.
    ''' </summary>
    Sub doSearch()
        ' Only Year, Month and Day are passed on, so the time of day the picker holds has no
        ' effect.
        Dim d As Date = dtpDate.Value
        ' Each reservation becomes an anonymous row whose property names give the grid its column
        ' headers.
        dg_Search.DataSource = New reservationDAOImpl().getReservationsHomepage(d.Year, d.Month, d.Day).Select(Function(r) New With {.Table = r.t_tableProperty, .Time = r.t_timeProperty, .Covers = r.t_coversProperty, .Name = r.t_nameProperty, .Notes = r.t_notesProperty}).ToList()
    End Sub

    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        doSearch()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
