' Sets up the main form's grids and buttons once, on the form's first load. doOnlyOnceOnLoad gives
' six grids the same flat, headerless, read-only look: three on this form, one on the back form's
' menu path, and one on each of two search forms. It then narrows the cart grid down to a few
' visible columns, sets button text and images, and finally draws the floor map. btnRefresh_Click
' is the only event wiring in this file, and it hands its work to openMeLogin_Printing.
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses such as btnRefresh.Click below
    ''' can bind to them. They must already hold their controls before doOnlyOnceOnLoad runs,
    ''' because it writes to them directly.
    ''' </summary>
    Friend WithEvents btnGetTakeaway As System.Windows.Forms.Button
    Friend WithEvents dgTableCart As System.Windows.Forms.DataGridView
    Friend WithEvents btnRefresh As System.Windows.Forms.Button

#Region "This function has to be called only once on the 1st load of this form"
    ''' <summary>
    ''' Call this only after dgCart has its columns, because the indexer below reaches up to
    ''' Columns(41). With fewer than 42 columns it throws ArgumentOutOfRangeException partway
    ''' through, and the grids, buttons and floor map after that point are left unset.
    ''' </summary>
    Public Sub doOnlyOnceOnLoad()

        ' Only the exact value 0 shows the activate item on the back form; any other value of
        ' isTrial hides it. The back form is reached through its default instance.
        If (Common.Constants.isTrial = 0) Then
            frmBack.ActivateToolStripMenuItem.Visible = True
        Else
            frmBack.ActivateToolStripMenuItem.Visible = False
        End If

        ' Rows use the same colour as the background, so filled rows and the empty area below them
        ' look like one dark surface. The block sets no cell borders and no headers, and makes
        ' rows read-only with full-row selection; the same block is repeated for the search grids
        ' below.
        dgReservations.BackgroundColor = System.Drawing.Color.FromArgb(51, 51, 51)
        dgReservations.RowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(51, 51, 51)
        dgReservations.BorderStyle = BorderStyle.None
        dgReservations.CellBorderStyle = DataGridViewCellBorderStyle.None
        dgReservations.ColumnHeadersVisible = False
        dgReservations.RowHeadersVisible = False
        dgReservations.AllowDrop = True
        dgReservations.AllowUserToAddRows = False
        dgReservations.AllowUserToDeleteRows = False
        dgReservations.AllowUserToOrderColumns = True
        dgReservations.AllowUserToResizeColumns = False
        dgReservations.AllowUserToResizeRows = False
        dgReservations.ColumnHeadersHeightSizeMode = AutoSize


        dgReservations.ReadOnly = True
        dgReservations.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '''''''''''''''''cart settings
        dgCart.BackgroundColor = Color.LightGray
        ' The cart grid breaks the dark pattern: it has a LightGray background, and neither the
        ' row colour nor the cell border style is set here, so both keep their current values.
        dgCart.BorderStyle = BorderStyle.None
        dgCart.ColumnHeadersVisible = False
        dgCart.RowHeadersVisible = False
        dgCart.AllowDrop = True
        dgCart.AllowUserToAddRows = False
        dgCart.AllowUserToDeleteRows = False
        dgCart.AllowUserToOrderColumns = True
        dgCart.AllowUserToResizeColumns = False
        dgCart.AllowUserToResizeRows = False
        dgCart.ColumnHeadersHeightSizeMode = AutoSize


        dgCart.ReadOnly = True
        dgCart.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        '''''''''''''' end cart settings
        '''''''''''''''layout '''''''''''''''''''''''''
        dgTableCart.BackgroundColor = System.Drawing.Color.FromArgb(64, 64, 64)
        ' The table cart uses a slightly lighter dark background (64,64,64) and, like the cart,
        ' leaves the row colour and cell borders unchanged.
        dgTableCart.BorderStyle = BorderStyle.None
        dgTableCart.ColumnHeadersVisible = False
        dgTableCart.RowHeadersVisible = False
        dgTableCart.AllowDrop = True
        dgTableCart.AllowUserToAddRows = False
        dgTableCart.AllowUserToDeleteRows = False
        dgTableCart.AllowUserToOrderColumns = True
        dgTableCart.AllowUserToResizeColumns = False
        dgTableCart.AllowUserToResizeRows = False
        dgTableCart.ColumnHeadersHeightSizeMode = AutoSize

        dgTableCart.ReadOnly = True

        dgTableCart.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        '''''''''''''''' end layout ''''''''''''''''

        dgCart.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' VB converts the string widths to Integer implicitly. Column 1 wraps text within 179
        ' pixels, so a long item name grows its row rather than being cut off.
        dgCart.Columns(1).Width = "179"
        dgCart.Columns(5).Width = "29"
        ' After these lines, the only visible cart columns are 1, 5 and 6, plus any past 41.
        ' Column 6 is never touched, so it keeps whatever visibility it already had.
        dgCart.Columns(2).Visible = False
        dgCart.Columns(3).Visible = False
        dgCart.Columns(4).Visible = False
        dgCart.Columns(0).Visible = False
        dgCart.Columns(7).Visible = False
        dgCart.Columns(8).Visible = False
        dgCart.Columns(9).Visible = False
        dgCart.Columns(10).Visible = False
        dgCart.Columns(11).Visible = False
        dgCart.Columns(12).Visible = False
        dgCart.Columns(13).Visible = False
        dgCart.Columns(14).Visible = False
        dgCart.Columns(15).Visible = False
        dgCart.Columns(16).Visible = False
        dgCart.Columns(17).Visible = False
        dgCart.Columns(18).Visible = False
        dgCart.Columns(19).Visible = False
        dgCart.Columns(20).Visible = False
        dgCart.Columns(21).Visible = False
        dgCart.Columns(22).Visible = False
        dgCart.Columns(23).Visible = False
        dgCart.Columns(24).Visible = False
        dgCart.Columns(25).Visible = False
        dgCart.Columns(26).Visible = False
        dgCart.Columns(27).Visible = False
        dgCart.Columns(28).Visible = False
        dgCart.Columns(29).Visible = False
        dgCart.Columns(30).Visible = False
        dgCart.Columns(31).Visible = False
        dgCart.Columns(32).Visible = False
        dgCart.Columns(33).Visible = False
        dgCart.Columns(34).Visible = False
        dgCart.Columns(35).Visible = False
        dgCart.Columns(36).Visible = False
        dgCart.Columns(37).Visible = False
        dgCart.Columns(38).Visible = False
        dgCart.Columns(39).Visible = False
        dgCart.Columns(40).Visible = False
        dgCart.Columns(41).Visible = False

        '''''''''''''''''''''''''' dgSearch frmSearch
        frmSearch.dg_Search.BackgroundColor = System.Drawing.Color.FromArgb(51, 51, 51)
        ' Both search forms are styled through their default instances. The settings reach only
        ' those instances, so a copy made with New would keep its designer look.
        frmSearch.dg_Search.RowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(51, 51, 51)
        frmSearch.dg_Search.BorderStyle = BorderStyle.None
        frmSearch.dg_Search.CellBorderStyle = DataGridViewCellBorderStyle.None
        frmSearch.dg_Search.ColumnHeadersVisible = False
        frmSearch.dg_Search.RowHeadersVisible = False
        frmSearch.dg_Search.AllowDrop = True
        frmSearch.dg_Search.AllowUserToAddRows = False
        frmSearch.dg_Search.AllowUserToDeleteRows = False
        frmSearch.dg_Search.AllowUserToOrderColumns = True
        frmSearch.dg_Search.AllowUserToResizeColumns = False
        frmSearch.dg_Search.AllowUserToResizeRows = False
        frmSearch.dg_Search.ColumnHeadersHeightSizeMode = AutoSize


        frmSearch.dg_Search.ReadOnly = True
        frmSearch.dg_Search.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        frmSearchReservation.dg_Search.BackgroundColor = System.Drawing.Color.FromArgb(51, 51, 51)
        frmSearchReservation.dg_Search.RowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(51, 51, 51)
        frmSearchReservation.dg_Search.BorderStyle = BorderStyle.None
        frmSearchReservation.dg_Search.CellBorderStyle = DataGridViewCellBorderStyle.None
        frmSearchReservation.dg_Search.ColumnHeadersVisible = False
        frmSearchReservation.dg_Search.RowHeadersVisible = False
        frmSearchReservation.dg_Search.AllowDrop = True
        frmSearchReservation.dg_Search.AllowUserToAddRows = False
        frmSearchReservation.dg_Search.AllowUserToDeleteRows = False
        frmSearchReservation.dg_Search.AllowUserToOrderColumns = True
        frmSearchReservation.dg_Search.AllowUserToResizeColumns = False
        frmSearchReservation.dg_Search.AllowUserToResizeRows = False
        frmSearchReservation.dg_Search.ColumnHeadersHeightSizeMode = AutoSize


        frmSearchReservation.dg_Search.ReadOnly = True
        frmSearchReservation.dg_Search.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        '''''''''''''''''''''''''' end dgSearch frmSearch


        ''''''''''''''''''''''' quick sales

        dg_Search.BackgroundColor = System.Drawing.Color.FromArgb(51, 51, 51)
        ' dg_Search here is this form's own quick-sales grid, not the search forms' grid, and it
        ' gets the same dark treatment.
        dg_Search.RowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(51, 51, 51)
        dg_Search.BorderStyle = BorderStyle.None
        dg_Search.CellBorderStyle = DataGridViewCellBorderStyle.None
        dg_Search.ColumnHeadersVisible = False
        dg_Search.RowHeadersVisible = False
        dg_Search.AllowDrop = True
        dg_Search.AllowUserToAddRows = False
        dg_Search.AllowUserToDeleteRows = False
        dg_Search.AllowUserToOrderColumns = True
        dg_Search.AllowUserToResizeColumns = False
        dg_Search.AllowUserToResizeRows = False
        dg_Search.ColumnHeadersHeightSizeMode = AutoSize


        dg_Search.ReadOnly = True
        dg_Search.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        '''''''''''''''''''''' end quick sales

        btn5.TextAlign = ContentAlignment.BottomRight
        ' Upper-casing before Contains makes the test ignore case: any business name holding the
        ' marker gets "Bar/Deck", and every other name gets "Tab". invoiceDTO and its business
        ' name must already be loaded, or ToUpper fails on Nothing.
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("FOYS") Then
            btn5.Text = "Bar/Deck"
        Else
            btn5.Text = "Tab"
        End If
        ' Both button images come from the project's resources; the refresh text is aligned right
        ' so it sits beside the icon.
        btnRefresh.BackgroundImage = My.Resources.reload
        btnGetTakeaway.BackgroundImage = My.Resources.ta

        btnRefresh.TextAlign = ContentAlignment.MiddleRight

        ' The floor map is drawn last, after every grid and button above has been set up.
        drawFloorMapOnlyOnce()


    End Sub
#End Region

    ''' <summary>
    ''' Refresh on the floor runs at once what the 5-second printer loop (checkStatus_Printing)
    ''' refreshes: the clock, the docket log and the printers.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The click does no work of its own and passes straight to the shared routine, so any
        ' change to what a refresh covers belongs there.
        openMeLogin_Printing()
    End Sub

End Class
