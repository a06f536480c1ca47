' Lets the user rearrange tables on a floor map and switch which floor level is shown. Mouse-down,
' mouse-move and mouse-up handlers are shared across the tbl controls and form one drag cycle: the
' press records which control is being dragged and where inside it the cursor was, each move
' shifts that control by the cursor's travel, and the release clamps the control into the map area
' and stores its position through optionDAO. These three handlers share the fields drag1,
' theButton, ptX1 and ptY1, so they only work in press, move, release order. The tbl129 to tbl150
' controls also have their own double-click handlers, which open the table-level dialog and then
' rebuild the map with doLoad. The level buttons and the reset button also finish with doLoad, so
' the map is always redrawn from stored data after a change.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports JALRATIX.DAO

Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-click handler for one table control; it runs as well as the shared drag handlers,
    ''' because tbl129 also appears in their Handles lists.
    ''' </summary>
    Private Sub tbl129_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl129.MouseDown
        ' Clicks is 2 only on the second press of a double-click, so a single press starts a drag
        ' without opening the dialog.
        If e.Clicks = 2 Then
            ' The dialog's table number is the control's number minus 50, so tbl129 passes 79; the
            ' handlers below keep this offset up to tbl150, which passes 100.
            frmTableLevel.currentTable = 79
            ' ShowDialog is modal, so the doLoad call that follows waits until the level dialog
            ' has closed.
            frmTableLevel.ShowDialog()
            ' Reloading after the dialog closes shows any change the dialog made to this table.
            Me.doLoad()
        End If
    End Sub
    ''' <summary>
    ''' Same double-click pattern as tbl129, with this control's number minus 50 as the table number
    ''' (130 gives 80).
    ''' </summary>
    Private Sub tbl130_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl130.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 80
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl131_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl131.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 81
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl132_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl132.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 82
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl133_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl133.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 83
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl134_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl134.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 84
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl135_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl135.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 85
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl136_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl136.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 86
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl137_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl137.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 87
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl138_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl138.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 88
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl139_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl139.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 89
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl140_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl140.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 90
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl141_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl141.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 91
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl142_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl142.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 92
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl143_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl143.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 93
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl144_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl144.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 94
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl145_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl145.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 95
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl146_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl146.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 96
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl147_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl147.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 97
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl148_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl148.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 98
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    Private Sub tbl149_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl149.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 99
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub
    ''' <summary>
    ''' Last handler in the series: tbl150 maps to table 100, which follows the same minus 50 rule.
    ''' </summary>
    Private Sub tbl150_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl150.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 100
            frmTableLevel.ShowDialog()
            Me.doLoad()
        End If
    End Sub

    ''' <summary>
    ''' Starts a drag for whichever tbl control received the press; every tbl control lists this
    ''' handler, so sender is always the pressed table control.
    ''' </summary>
    Private Sub nodebtn1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl1.MouseDown, tbl2.MouseDown, tbl3.MouseDown, tbl50.MouseDown, tbl4.MouseDown, tbl49.MouseDown, tbl5.MouseDown, tbl48.MouseDown, tbl6.MouseDown, tbl47.MouseDown, tbl7.MouseDown, tbl46.MouseDown, tbl8.MouseDown, tbl45.MouseDown, tbl9.MouseDown, tbl44.MouseDown, tbl10.MouseDown, tbl43.MouseDown, tbl11.MouseDown, tbl42.MouseDown, tbl12.MouseDown, tbl41.MouseDown, tbl13.MouseDown, tbl40.MouseDown, tbl14.MouseDown, tbl39.MouseDown, tbl15.MouseDown, tbl38.MouseDown, tbl16.MouseDown, tbl37.MouseDown, tbl17.MouseDown, tbl36.MouseDown, tbl18.MouseDown, tbl35.MouseDown, tbl19.MouseDown, tbl34.MouseDown, tbl20.MouseDown, tbl33.MouseDown, tbl21.MouseDown, tbl32.MouseDown, tbl22.MouseDown, tbl31.MouseDown, tbl23.MouseDown, tbl24.MouseDown, tbl25.MouseDown, tbl26.MouseDown, tbl27.MouseDown, tbl28.MouseDown, tbl29.MouseDown, tbl30.MouseDown, tbl121.MouseDown, tbl145.MouseDown, tbl120.MouseDown, tbl134.MouseDown, tbl108.MouseDown, tbl122.MouseDown, tbl109.MouseDown, tbl133.MouseDown, tbl119.MouseDown, tbl146.MouseDown, tbl123.MouseDown, tbl118.MouseDown, tbl144.MouseDown, tbl135.MouseDown, tbl107.MouseDown, tbl124.MouseDown, tbl117.MouseDown, tbl110.MouseDown, tbl132.MouseDown, tbl147.MouseDown, tbl125.MouseDown, tbl111.MouseDown, tbl143.MouseDown, tbl136.MouseDown, tbl106.MouseDown, tbl126.MouseDown, tbl116.MouseDown, tbl105.MouseDown, tbl131.MouseDown, tbl148.MouseDown, tbl127.MouseDown, tbl112.MouseDown, tbl142.MouseDown, tbl137.MouseDown, tbl128.MouseDown, tbl115.MouseDown, tbl138.MouseDown, tbl149.MouseDown, tbl129.MouseDown, tbl139.MouseDown, tbl113.MouseDown, tbl141.MouseDown, tbl101.MouseDown, tbl102.MouseDown, tbl103.MouseDown, tbl104.MouseDown, tbl114.MouseDown, tbl130.MouseDown, tbl140.MouseDown, tbl150.MouseDown
        ' Only the left button starts a drag; a right or middle press leaves drag1 and theButton
        ' unchanged.
        If e.Button = MouseButtons.Left Then
            If tbl1.Focused = True Then theButton = tbl1 : GoTo nxt
            If tbl2.Focused = True Then theButton = tbl2 : GoTo nxt
            If tbl3.Focused = True Then theButton = tbl3 : GoTo nxt
            If tbl4.Focused = True Then theButton = tbl4 : GoTo nxt
            If tbl5.Focused = True Then theButton = tbl5 : GoTo nxt
            If tbl6.Focused = True Then theButton = tbl6 : GoTo nxt
            If tbl7.Focused = True Then theButton = tbl7 : GoTo nxt
            If tbl8.Focused = True Then theButton = tbl8 : GoTo nxt
            If tbl9.Focused = True Then theButton = tbl9 : GoTo nxt
            If tbl10.Focused = True Then theButton = tbl10 : GoTo nxt
            If tbl11.Focused = True Then theButton = tbl11 : GoTo nxt
            If tbl12.Focused = True Then theButton = tbl12 : GoTo nxt
            If tbl13.Focused = True Then theButton = tbl13 : GoTo nxt
            If tbl14.Focused = True Then theButton = tbl14 : GoTo nxt
            If tbl15.Focused = True Then theButton = tbl15 : GoTo nxt
            If tbl16.Focused = True Then theButton = tbl16 : GoTo nxt
            If tbl17.Focused = True Then theButton = tbl17 : GoTo nxt
            If tbl18.Focused = True Then theButton = tbl18 : GoTo nxt
            If tbl19.Focused = True Then theButton = tbl19 : GoTo nxt
            If tbl20.Focused = True Then theButton = tbl20 : GoTo nxt
            If tbl21.Focused = True Then theButton = tbl21 : GoTo nxt
            If tbl22.Focused = True Then theButton = tbl22 : GoTo nxt
            If tbl23.Focused = True Then theButton = tbl23 : GoTo nxt
            If tbl24.Focused = True Then theButton = tbl24 : GoTo nxt
            If tbl25.Focused = True Then theButton = tbl25 : GoTo nxt
            If tbl26.Focused = True Then theButton = tbl26 : GoTo nxt
            If tbl27.Focused = True Then theButton = tbl27 : GoTo nxt
            If tbl28.Focused = True Then theButton = tbl28 : GoTo nxt
            If tbl29.Focused = True Then theButton = tbl29 : GoTo nxt
            If tbl30.Focused = True Then theButton = tbl30 : GoTo nxt
            If tbl31.Focused = True Then theButton = tbl31 : GoTo nxt
            If tbl32.Focused = True Then theButton = tbl32 : GoTo nxt
            If tbl33.Focused = True Then theButton = tbl33 : GoTo nxt
            If tbl34.Focused = True Then theButton = tbl34 : GoTo nxt
            If tbl35.Focused = True Then theButton = tbl35 : GoTo nxt
            If tbl36.Focused = True Then theButton = tbl36 : GoTo nxt
            If tbl37.Focused = True Then theButton = tbl37 : GoTo nxt
            If tbl38.Focused = True Then theButton = tbl38 : GoTo nxt
            If tbl39.Focused = True Then theButton = tbl39 : GoTo nxt
            If tbl40.Focused = True Then theButton = tbl40 : GoTo nxt
            If tbl41.Focused = True Then theButton = tbl41 : GoTo nxt
            If tbl42.Focused = True Then theButton = tbl42 : GoTo nxt
            If tbl43.Focused = True Then theButton = tbl43 : GoTo nxt
            If tbl44.Focused = True Then theButton = tbl44 : GoTo nxt
            If tbl45.Focused = True Then theButton = tbl45 : GoTo nxt
            If tbl46.Focused = True Then theButton = tbl46 : GoTo nxt
            If tbl47.Focused = True Then theButton = tbl47 : GoTo nxt
            If tbl48.Focused = True Then theButton = tbl48 : GoTo nxt
            If tbl49.Focused = True Then theButton = tbl49 : GoTo nxt
            If tbl50.Focused = True Then theButton = tbl50 : GoTo nxt
            If tbl101.Focused = True Then theButton = tbl101 : GoTo nxt
            If tbl102.Focused = True Then theButton = tbl102 : GoTo nxt
            If tbl103.Focused = True Then theButton = tbl103 : GoTo nxt
            If tbl104.Focused = True Then theButton = tbl104 : GoTo nxt
            If tbl105.Focused = True Then theButton = tbl105 : GoTo nxt
            If tbl106.Focused = True Then theButton = tbl106 : GoTo nxt
            If tbl107.Focused = True Then theButton = tbl107 : GoTo nxt
            If tbl108.Focused = True Then theButton = tbl108 : GoTo nxt
            If tbl109.Focused = True Then theButton = tbl109 : GoTo nxt
            If tbl110.Focused = True Then theButton = tbl110 : GoTo nxt
            If tbl111.Focused = True Then theButton = tbl111 : GoTo nxt
            If tbl112.Focused = True Then theButton = tbl112 : GoTo nxt
            If tbl113.Focused = True Then theButton = tbl113 : GoTo nxt
            If tbl114.Focused = True Then theButton = tbl114 : GoTo nxt
            If tbl115.Focused = True Then theButton = tbl115 : GoTo nxt
            If tbl116.Focused = True Then theButton = tbl116 : GoTo nxt
            If tbl117.Focused = True Then theButton = tbl117 : GoTo nxt
            If tbl118.Focused = True Then theButton = tbl118 : GoTo nxt
            If tbl119.Focused = True Then theButton = tbl119 : GoTo nxt
            If tbl120.Focused = True Then theButton = tbl120 : GoTo nxt
            If tbl121.Focused = True Then theButton = tbl121 : GoTo nxt
            If tbl122.Focused = True Then theButton = tbl122 : GoTo nxt
            If tbl123.Focused = True Then theButton = tbl123 : GoTo nxt
            If tbl124.Focused = True Then theButton = tbl124 : GoTo nxt
            If tbl125.Focused = True Then theButton = tbl125 : GoTo nxt
            If tbl126.Focused = True Then theButton = tbl126 : GoTo nxt
            If tbl127.Focused = True Then theButton = tbl127 : GoTo nxt
            If tbl128.Focused = True Then theButton = tbl128 : GoTo nxt
            If tbl129.Focused = True Then theButton = tbl129 : GoTo nxt
            If tbl130.Focused = True Then theButton = tbl130 : GoTo nxt
            If tbl131.Focused = True Then theButton = tbl131 : GoTo nxt
            If tbl132.Focused = True Then theButton = tbl132 : GoTo nxt
            If tbl133.Focused = True Then theButton = tbl133 : GoTo nxt
            If tbl134.Focused = True Then theButton = tbl134 : GoTo nxt
            If tbl135.Focused = True Then theButton = tbl135 : GoTo nxt
            If tbl136.Focused = True Then theButton = tbl136 : GoTo nxt
            If tbl137.Focused = True Then theButton = tbl137 : GoTo nxt
            If tbl138.Focused = True Then theButton = tbl138 : GoTo nxt
            If tbl139.Focused = True Then theButton = tbl139 : GoTo nxt
            If tbl140.Focused = True Then theButton = tbl140 : GoTo nxt
            If tbl141.Focused = True Then theButton = tbl141 : GoTo nxt
            If tbl142.Focused = True Then theButton = tbl142 : GoTo nxt
            If tbl143.Focused = True Then theButton = tbl143 : GoTo nxt
            If tbl144.Focused = True Then theButton = tbl144 : GoTo nxt
            If tbl145.Focused = True Then theButton = tbl145 : GoTo nxt
            If tbl146.Focused = True Then theButton = tbl146 : GoTo nxt
            If tbl147.Focused = True Then theButton = tbl147 : GoTo nxt
            If tbl148.Focused = True Then theButton = tbl148 : GoTo nxt
            If tbl149.Focused = True Then theButton = tbl149 : GoTo nxt
            If tbl150.Focused = True Then theButton = tbl150 : GoTo nxt
' Raising drag1 is what lets the shared MouseMove handler start moving the control.
nxt:        drag1 = True
            ' sender is the control under the press, and it becomes the control that MouseMove
            ' repositions and MouseUp saves.
            theButton = sender
            ' e.X and e.Y are measured from the pressed control's top-left corner. Keeping this
            ' grab offset makes the control stay under the cursor at the same spot instead of
            ' jumping so its corner sits on the cursor.
            ptX1 = e.X
            ptY1 = e.Y
        End If
    End Sub

    ''' <summary>
    ''' Moves the grabbed control while drag1 is set. Windows Forms captures the mouse for the
    ''' pressed control, so these events keep coming from that control even when the cursor leaves
    ''' it.
    ''' </summary>
    Private Sub nodebtn1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl1.MouseMove, tbl2.MouseMove, tbl3.MouseMove, tbl50.MouseMove, tbl4.MouseMove, tbl49.MouseMove, tbl5.MouseMove, tbl48.MouseMove, tbl6.MouseMove, tbl47.MouseMove, tbl7.MouseMove, tbl46.MouseMove, tbl8.MouseMove, tbl45.MouseMove, tbl9.MouseMove, tbl44.MouseMove, tbl10.MouseMove, tbl43.MouseMove, tbl11.MouseMove, tbl42.MouseMove, tbl12.MouseMove, tbl41.MouseMove, tbl13.MouseMove, tbl40.MouseMove, tbl14.MouseMove, tbl39.MouseMove, tbl15.MouseMove, tbl38.MouseMove, tbl16.MouseMove, tbl37.MouseMove, tbl17.MouseMove, tbl36.MouseMove, tbl18.MouseMove, tbl35.MouseMove, tbl19.MouseMove, tbl34.MouseMove, tbl20.MouseMove, tbl33.MouseMove, tbl21.MouseMove, tbl32.MouseMove, tbl22.MouseMove, tbl31.MouseMove, tbl23.MouseMove, tbl24.MouseMove, tbl25.MouseMove, tbl26.MouseMove, tbl27.MouseMove, tbl28.MouseMove, tbl29.MouseMove, tbl30.MouseMove, tbl121.MouseMove, tbl145.MouseMove, tbl120.MouseMove, tbl134.MouseMove, tbl108.MouseMove, tbl122.MouseMove, tbl109.MouseMove, tbl133.MouseMove, tbl119.MouseMove, tbl146.MouseMove, tbl123.MouseMove, tbl118.MouseMove, tbl144.MouseMove, tbl135.MouseMove, tbl107.MouseMove, tbl124.MouseMove, tbl117.MouseMove, tbl110.MouseMove, tbl132.MouseMove, tbl147.MouseMove, tbl125.MouseMove, tbl111.MouseMove, tbl143.MouseMove, tbl136.MouseMove, tbl106.MouseMove, tbl126.MouseMove, tbl116.MouseMove, tbl105.MouseMove, tbl131.MouseMove, tbl148.MouseMove, tbl127.MouseMove, tbl112.MouseMove, tbl142.MouseMove, tbl137.MouseMove, tbl128.MouseMove, tbl115.MouseMove, tbl138.MouseMove, tbl149.MouseMove, tbl129.MouseMove, tbl139.MouseMove, tbl113.MouseMove, tbl141.MouseMove, tbl101.MouseMove, tbl102.MouseMove, tbl103.MouseMove, tbl104.MouseMove, tbl114.MouseMove, tbl130.MouseMove, tbl140.MouseMove, tbl150.MouseMove
        ' Without a preceding left press drag1 is False, so moving the cursor over a table does
        ' nothing.
        If drag1 Then
            ' The cursor position is relative to the control, and the control moves with each
            ' event, so the difference from the grab offset is the travel since the last event.
            ' For example, a control at (100, 50) grabbed at (10, 8) that sees the cursor at (15,
            ' 12) moves to (105, 54); the next event then measures from the new spot.
            theButton.Location = New Point(theButton.Location.X + e.X - ptX1, theButton.Location.Y + e.Y - ptY1)
            ' Repainting the whole form on each move clears traces of the control's old position.
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag, keeps the control inside the map area and saves its final position. This runs
    ''' for every button's release, so it acts on whatever control theButton held from the last
    ''' press.
    ''' </summary>
    Private Sub nodebtn1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl1.MouseUp, tbl2.MouseUp, tbl3.MouseUp, tbl50.MouseUp, tbl4.MouseUp, tbl49.MouseUp, tbl5.MouseUp, tbl48.MouseUp, tbl6.MouseUp, tbl47.MouseUp, tbl7.MouseUp, tbl46.MouseUp, tbl8.MouseUp, tbl45.MouseUp, tbl9.MouseUp, tbl44.MouseUp, tbl10.MouseUp, tbl43.MouseUp, tbl11.MouseUp, tbl42.MouseUp, tbl12.MouseUp, tbl41.MouseUp, tbl13.MouseUp, tbl40.MouseUp, tbl14.MouseUp, tbl39.MouseUp, tbl15.MouseUp, tbl38.MouseUp, tbl16.MouseUp, tbl37.MouseUp, tbl17.MouseUp, tbl36.MouseUp, tbl18.MouseUp, tbl35.MouseUp, tbl19.MouseUp, tbl34.MouseUp, tbl20.MouseUp, tbl33.MouseUp, tbl21.MouseUp, tbl32.MouseUp, tbl22.MouseUp, tbl31.MouseUp, tbl23.MouseUp, tbl24.MouseUp, tbl25.MouseUp, tbl26.MouseUp, tbl27.MouseUp, tbl28.MouseUp, tbl29.MouseUp, tbl30.MouseUp, tbl121.MouseUp, tbl145.MouseUp, tbl120.MouseUp, tbl134.MouseUp, tbl108.MouseUp, tbl122.MouseUp, tbl109.MouseUp, tbl133.MouseUp, tbl119.MouseUp, tbl146.MouseUp, tbl123.MouseUp, tbl118.MouseUp, tbl144.MouseUp, tbl135.MouseUp, tbl107.MouseUp, tbl124.MouseUp, tbl117.MouseUp, tbl110.MouseUp, tbl132.MouseUp, tbl147.MouseUp, tbl125.MouseUp, tbl111.MouseUp, tbl143.MouseUp, tbl136.MouseUp, tbl106.MouseUp, tbl126.MouseUp, tbl116.MouseUp, tbl105.MouseUp, tbl131.MouseUp, tbl148.MouseUp, tbl127.MouseUp, tbl112.MouseUp, tbl142.MouseUp, tbl137.MouseUp, tbl128.MouseUp, tbl115.MouseUp, tbl138.MouseUp, tbl149.MouseUp, tbl129.MouseUp, tbl139.MouseUp, tbl113.MouseUp, tbl141.MouseUp, tbl101.MouseUp, tbl102.MouseUp, tbl103.MouseUp, tbl104.MouseUp, tbl114.MouseUp, tbl130.MouseUp, tbl140.MouseUp, tbl150.MouseUp
        ' Clearing the flag first stops any further MouseMove events from moving the control after
        ' release.
        drag1 = False

        'cannot be placed off panel grid
        If theButton.Location.X < 0 Then theButton.Location = New Point(0, theButton.Location.Y)
        ' X is held to the range 0 to 551 and Y to 0 to 452, so a drop at (-20, 600) ends at (0,
        ' 452).
        If theButton.Location.X > 551 Then theButton.Location = New Point(551, theButton.Location.Y)
        If theButton.Location.Y < 0 Then theButton.Location = New Point(theButton.Location.X, 0)
        ' After these four checks the location lies inside the rectangle from (0, 0) to (551,
        ' 452).
        If theButton.Location.Y > 452 Then theButton.Location = New Point(theButton.Location.X, 452)

        ' Only a drop that clamps to exactly the bottom-right corner takes this branch. For
        ' example, a drop at (600, 500) clamps to (551, 452) and then moves to (612, 452).
        If theButton.Location.X = 551 And theButton.Location.Y = 452 Then
            ' The corner position is replaced by X 612, which is past the clamp limit of 551. Y
            ' stays at 452.
            theButton.Location = New Size(612, 452)
            ' In this corner case the new position is also saved under buttonSelected, before the
            ' general save below runs.
            optionDAO.updateFloorMap(buttonSelected, theButton.Location.X, theButton.Location.Y)
        End If

        ' Every release saves the control's position under an id taken from its trimmed Name. CInt
        ' throws if that text cannot convert to an integer. In the corner case this second call
        ' stores the same (612, 452) position.
        optionDAO.updateFloorMap(CInt(theButton.Name.Trim), theButton.Location.X, theButton.Location.Y)

    End Sub

    ''' <summary>
    ''' Puts every table back in its default position, but only after the user confirms.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' frmError serves as a yes/no prompt here. The message is set before ShowDialog so it
        ' appears when the dialog opens.
        frmError.lblError.Text = "You are about to reset all tables to default positions." & vbCrLf & "Are you sure?"
        frmError.ShowDialog()
        ' A returnClick of 1 is taken as confirmation. Any other value leaves the positions
        ' unchanged and skips the reload.
        If frmError.returnClick = 1 Then
            ' resetTables rewrites the stored positions, so the reload below shows the table
            ' controls at their defaults.
            optionDAO.resetTables()
            ' Without this reload the controls would stay where they were dragged, even though
            ' their stored positions have changed.
            Me.doLoad()
        End If

    End Sub
    ''' <summary>
    ''' Closes the form directly. Positions need no saving here, because each drag is already saved
    ''' on release.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects level 1 and redraws the map. The five level buttons share one rule: the chosen
    ''' button turns red, the other four turn blue, and doLoad runs last, after levelSelected has
    ''' its new value.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' levelSelected is set before doLoad so the reload uses the newly chosen level.
        levelSelected = 1
        ' The red back colour marks the active level button. Each level handler sets all five
        ' buttons, so only one stays highlighted.
        btn1.BackColor = Color.FromArgb(243, 73, 74)
        ' The other buttons go back to blue, which clears the highlight from the previously chosen
        ' level.
        btn2.BackColor = Color.FromArgb(0, 173, 238)
        btn3.BackColor = Color.FromArgb(0, 173, 238)
        btn4.BackColor = Color.FromArgb(0, 173, 238)
        btn5.BackColor = Color.FromArgb(0, 173, 238)
        ' Reloading replaces the displayed tables with those stored for the new level.
        Me.doLoad()
    End Sub
    ''' <summary>
    ''' Selects level 2; this follows the same highlight and reload steps as btn1.
    ''' </summary>
    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        levelSelected = 2
        btn2.BackColor = Color.FromArgb(243, 73, 74)
        btn1.BackColor = Color.FromArgb(0, 173, 238)
        btn3.BackColor = Color.FromArgb(0, 173, 238)
        btn4.BackColor = Color.FromArgb(0, 173, 238)
        btn5.BackColor = Color.FromArgb(0, 173, 238)
        Me.doLoad()
    End Sub
    ''' <summary>
    ''' Selects level 3 with the same steps.
    ''' </summary>
    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        levelSelected = 3
        btn3.BackColor = Color.FromArgb(243, 73, 74)
        btn2.BackColor = Color.FromArgb(0, 173, 238)
        btn1.BackColor = Color.FromArgb(0, 173, 238)
        btn4.BackColor = Color.FromArgb(0, 173, 238)
        btn5.BackColor = Color.FromArgb(0, 173, 238)
        Me.doLoad()
    End Sub
    ''' <summary>
    ''' Selects level 4 with the same steps.
    ''' </summary>
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        levelSelected = 4
        btn4.BackColor = Color.FromArgb(243, 73, 74)
        btn2.BackColor = Color.FromArgb(0, 173, 238)
        btn3.BackColor = Color.FromArgb(0, 173, 238)
        btn1.BackColor = Color.FromArgb(0, 173, 238)
        btn5.BackColor = Color.FromArgb(0, 173, 238)
        Me.doLoad()
    End Sub
    ''' <summary>
    ''' The fifth button stores level 6, so from these five handlers levelSelected only ever takes
    ''' the values 1, 2, 3, 4 or 6.
    ''' </summary>
    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        levelSelected = 6 'Notice it is 6!
        btn5.BackColor = Color.FromArgb(243, 73, 74)
        btn2.BackColor = Color.FromArgb(0, 173, 238)
        btn3.BackColor = Color.FromArgb(0, 173, 238)
        btn1.BackColor = Color.FromArgb(0, 173, 238)
        btn4.BackColor = Color.FromArgb(0, 173, 238)
        ' doLoad runs with levelSelected at 6, so the map shows the tables stored for level 6.
        Me.doLoad()
    End Sub

End Class
