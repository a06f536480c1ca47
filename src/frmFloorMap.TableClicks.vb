Imports System.Data.SqlClient
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form

 ''' <summary>
 ''' Click handlers from tbl109 to tbl150 store the control's number minus 50 as the selection, so
 ''' tbl109 stores 59 and tbl150 stores 100. The MouseDown handler for the same control passes the
 ''' same number as currentTable, so if the numbering changes, both handlers must change together.
 ''' </summary>
 Private Sub tbl109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl109.Click
        ' 109 minus 50 gives 59. This is also the value tbl109_MouseDown passes to the table
        ' dialog.
        buttonSelected = 59

        ' The reset has to come before the highlight. The other way round, the reset would repaint
        ' this table along with the rest, and no table would show as selected.
        resetAllTables()
        ' With three arguments, FromArgb takes red, green and blue and fixes alpha at 255. The
        ' result is an opaque pale red of 255, 192, 192, shared by every table's selected state.
        tbl109.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' 110 minus 50 gives 60, the next number after tbl109's 59.
    ''' </summary>
    Private Sub tbl110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl110.Click
        ' Assigning the field outright replaces any earlier selection, so clicking tbl109 and then
        ' tbl110 leaves 60, not 59, as the stored number.
        buttonSelected = 60

        ' Clicking tbl110 when it is already selected runs the same three steps, so the stored
        ' number and the colour come out unchanged rather than toggling off.
        resetAllTables()
        ' The same colour literal appears in every Click handler from tbl109 to tbl150, forty-two
        ' copies in all, so changing the selected colour means editing each one.
        tbl110.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' A Handles clause must name an existing WithEvents field, so renaming tbl111 without changing
    ''' this clause stops the project from compiling.
    ''' </summary>
    Private Sub tbl111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl111.Click
        ' 111 minus 50 gives 61. The number is a literal written by hand, not worked out from the
        ' control's name, so renaming or moving the control leaves it unchanged.
        buttonSelected = 61

        resetAllTables()
        ' The highlight targets tbl111 by name rather than through sender, so a copy of this
        ' handler for another table needs this line changed as well as the Handles clause and the
        ' number.
        tbl111.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl112.Click
        ' 112 minus 50 gives 62.
        buttonSelected = 62

        resetAllTables()
        ' Setting BackColor last means the pale red is the final colour tbl112 receives during
        ' this click, whatever the reset above gave it.
        tbl112.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl113.Click
        ' 113 minus 50 gives 63, the same number tbl113_MouseDown passes as currentTable on a
        ' double-click.
        buttonSelected = 63

        resetAllTables()
        tbl113.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' 114 minus 50 gives 64, the same number tbl114_MouseDown uses as currentTable.
    ''' </summary>
    Private Sub tbl114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl114.Click
        buttonSelected = 64

        ' From tbl109 to tbl150 each Click handler stores a different number, 59 to 100 with no
        ' gaps, so buttonSelected alone tells which of these tables was clicked last.
        resetAllTables()
        tbl114.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl115.Click
        ' 115 minus 50 gives 65.
        buttonSelected = 65

        resetAllTables()
        tbl115.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl116.Click
        ' 116 minus 50 gives 66.
        buttonSelected = 66

        resetAllTables()
        tbl116.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl117.Click
        ' 117 minus 50 gives 67.
        buttonSelected = 67

        resetAllTables()
        tbl117.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl118.Click
        ' 118 minus 50 gives 68.
        buttonSelected = 68

        resetAllTables()
        tbl118.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl119.Click
        ' 119 minus 50 gives 69.
        buttonSelected = 69

        resetAllTables()
        tbl119.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl120.Click
        ' 120 minus 50 gives 70, so the selection numbers reach the seventies as the control names
        ' reach the 120s.
        buttonSelected = 70

        resetAllTables()
        tbl120.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl121.Click
        ' 121 minus 50 gives 71.
        buttonSelected = 71

        resetAllTables()
        tbl121.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl122.Click
        ' 122 minus 50 gives 72.
        buttonSelected = 72

        resetAllTables()
        tbl122.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl123.Click
        ' 123 minus 50 gives 73.
        buttonSelected = 73

        resetAllTables()
        tbl123.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl124.Click
        ' 124 minus 50 gives 74.
        buttonSelected = 74

        resetAllTables()
        tbl124.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl125.Click
        ' 125 minus 50 gives 75.
        buttonSelected = 75

        resetAllTables()
        tbl125.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl126.Click
        ' 126 minus 50 gives 76.
        buttonSelected = 76

        resetAllTables()
        tbl126.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl127.Click
        ' 127 minus 50 gives 77.
        buttonSelected = 77

        resetAllTables()
        tbl127.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl128.Click
        ' 128 minus 50 gives 78. tbl128 is the last control whose Click and MouseDown handlers
        ' here both set the same number, because no MouseDown handler here goes above table 78.
        buttonSelected = 78

        resetAllTables()
        tbl128.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl129_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl129.Click
        ' 129 minus 50 gives 79, one above 78, which is the highest table any MouseDown handler
        ' here opens.
        buttonSelected = 79

        resetAllTables()
        tbl129.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' 130 minus 50 gives 80.
    ''' </summary>
    Private Sub tbl130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl130.Click
        buttonSelected = 80

        resetAllTables()
        tbl130.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl131.Click
        ' 131 minus 50 gives 81.
        buttonSelected = 81

        resetAllTables()
        tbl131.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl132_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl132.Click
        ' 132 minus 50 gives 82.
        buttonSelected = 82

        resetAllTables()
        tbl132.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl133_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl133.Click
        ' 133 minus 50 gives 83.
        buttonSelected = 83

        resetAllTables()
        tbl133.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl134_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl134.Click
        ' 134 minus 50 gives 84.
        buttonSelected = 84

        resetAllTables()
        tbl134.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl135_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl135.Click
        ' 135 minus 50 gives 85.
        buttonSelected = 85

        resetAllTables()
        tbl135.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl136_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl136.Click
        ' 136 minus 50 gives 86.
        buttonSelected = 86

        resetAllTables()
        tbl136.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl137_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl137.Click
        ' 137 minus 50 gives 87.
        buttonSelected = 87

        resetAllTables()
        tbl137.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl138.Click
        ' 138 minus 50 gives 88.
        buttonSelected = 88

        resetAllTables()
        tbl138.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl139_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl139.Click
        ' 139 minus 50 gives 89.
        buttonSelected = 89

        resetAllTables()
        tbl139.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl140_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl140.Click
        ' 140 minus 50 gives 90.
        buttonSelected = 90

        resetAllTables()
        tbl140.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl141_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl141.Click
        ' 141 minus 50 gives 91.
        buttonSelected = 91

        resetAllTables()
        tbl141.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl142_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl142.Click
        ' 142 minus 50 gives 92.
        buttonSelected = 92

        resetAllTables()
        tbl142.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl143_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl143.Click
        ' 143 minus 50 gives 93.
        buttonSelected = 93

        resetAllTables()
        tbl143.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl144_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl144.Click
        ' 144 minus 50 gives 94.
        buttonSelected = 94

        resetAllTables()
        tbl144.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl145_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl145.Click
        ' 145 minus 50 gives 95.
        buttonSelected = 95

        resetAllTables()
        tbl145.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl146_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl146.Click
        ' 146 minus 50 gives 96.
        buttonSelected = 96

        resetAllTables()
        tbl146.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl147_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl147.Click
        ' 147 minus 50 gives 97.
        buttonSelected = 97

        resetAllTables()
        tbl147.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl148_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl148.Click
        ' 148 minus 50 gives 98.
        buttonSelected = 98

        resetAllTables()
        tbl148.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub tbl149_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl149.Click
        ' 149 minus 50 gives 99, one below the 100 that tbl150 stores.
        buttonSelected = 99

        resetAllTables()
        tbl149.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' This is the highest control in this range. 150 minus 50 gives 100, the largest selection
    ''' number set here.
    ''' </summary>
    Private Sub tbl150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl150.Click
        buttonSelected = 100

        resetAllTables()
        ' Like every Click handler here, this one ends with the highlight. A single click records
        ' and shows the selection and opens no dialog.
        tbl150.BackColor = Color.FromArgb(255, 192, 192)
    End Sub



    ''' <summary>
    ''' MouseDown handlers for tbl1 to tbl50 pass the control's own number unchanged, so tbl1 opens
    ''' table 1 and tbl50 opens table 50.
    ''' </summary>
    Private Sub tbl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl1.MouseDown
        ' Only a press reported as the second of a double-click opens the dialog. A single press
        ' reports Clicks as 1 and falls through with nothing done.
        If e.Clicks = 2 Then
            ' The table number is set before ShowDialog so the dialog already has it when it
            ' opens.
            frmTableLevel.currentTable = 1
            ' ShowDialog is modal and returns only after the dialog closes, so the reload below
            ' always sees what the dialog changed, never a state halfway through.
            frmTableLevel.ShowDialog()
            ' The return value of ShowDialog is not checked, so the floor map reloads whichever
            ' way the dialog was closed.
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as tbl1: the control number and the table number are equal for tbl1 to tbl50.
    ''' </summary>
    Private Sub tbl2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl2.MouseDown
        ' e.Button is not checked, so the test rests only on the press count. A double-click with
        ' any mouse button that reports Clicks as 2 passes it.
        If e.Clicks = 2 Then
            ' The assignment replaces whatever number the previous double-click left in
            ' currentTable. Nothing in this handler clears it after the dialog closes.
            frmTableLevel.currentTable = 2
            ' No Try block wraps these steps. An exception from ShowDialog skips the doLoad call
            ' below and propagates out of this event handler.
            frmTableLevel.ShowDialog()
            ' doLoad runs after every double-click that gets this far, even when the dialog was
            ' closed without any change.
            doLoad()
        End If
    End Sub

    Private Sub tbl3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl3.MouseDown
        ' The first press of a double-click reports Clicks as 1 and is ignored, so only the second
        ' press reaches the steps below.
        If e.Clicks = 2 Then
            ' tbl3 opens table 3.
            frmTableLevel.currentTable = 3
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub


    Private Sub tbl4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl4.MouseDown
        If e.Clicks = 2 Then
            ' Because this runs on MouseDown rather than on release, the dialog opens as soon as
            ' the second press goes down.
            frmTableLevel.currentTable = 4
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl5.MouseDown
        ' The three steps sit inside one If, so the number, the dialog and the reload either all
        ' run or none of them does.
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 5
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl6.MouseDown
        If e.Clicks = 2 Then
            ' The literal 6 is the only link between tbl6 and its table. Nothing reads the number
            ' from the control itself.
            frmTableLevel.currentTable = 6
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl7.MouseDown
        If e.Clicks = 2 Then
            ' tbl7 opens table 7.
            frmTableLevel.currentTable = 7
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl8.MouseDown
        If e.Clicks = 2 Then
            ' tbl8 opens table 8.
            frmTableLevel.currentTable = 8
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl9.MouseDown
        If e.Clicks = 2 Then
            ' tbl9 opens table 9, the last single-digit table.
            frmTableLevel.currentTable = 9
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl10.MouseDown
        If e.Clicks = 2 Then
            ' tbl10 opens table 10. Two-digit numbers follow the same equal-number rule as single
            ' digits.
            frmTableLevel.currentTable = 10
            ' While the modal dialog is shown, the floor map takes no input. No other table
            ' handler can change currentTable until ShowDialog returns.
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl11.MouseDown
        If e.Clicks = 2 Then
            ' tbl11 opens table 11.
            frmTableLevel.currentTable = 11
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl12.MouseDown
        If e.Clicks = 2 Then
            ' tbl12 opens table 12.
            frmTableLevel.currentTable = 12
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl13.MouseDown
        If e.Clicks = 2 Then
            ' tbl13 opens table 13.
            frmTableLevel.currentTable = 13
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl14.MouseDown
        If e.Clicks = 2 Then
            ' tbl14 opens table 14.
            frmTableLevel.currentTable = 14
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl15.MouseDown
        If e.Clicks = 2 Then
            ' tbl15 opens table 15.
            frmTableLevel.currentTable = 15
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl16.MouseDown
        If e.Clicks = 2 Then
            ' tbl16 opens table 16.
            frmTableLevel.currentTable = 16
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl17.MouseDown
        If e.Clicks = 2 Then
            ' tbl17 opens table 17.
            frmTableLevel.currentTable = 17
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl18.MouseDown
        If e.Clicks = 2 Then
            ' tbl18 opens table 18.
            frmTableLevel.currentTable = 18
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl19.MouseDown
        If e.Clicks = 2 Then
            ' tbl19 opens table 19.
            frmTableLevel.currentTable = 19
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl20.MouseDown
        If e.Clicks = 2 Then
            ' tbl20 opens table 20.
            frmTableLevel.currentTable = 20
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl21.MouseDown
        If e.Clicks = 2 Then
            ' tbl21 opens table 21.
            frmTableLevel.currentTable = 21
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl22.MouseDown
        If e.Clicks = 2 Then
            ' tbl22 opens table 22.
            frmTableLevel.currentTable = 22
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl23.MouseDown
        If e.Clicks = 2 Then
            ' tbl23 opens table 23.
            frmTableLevel.currentTable = 23
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl24.MouseDown
        If e.Clicks = 2 Then
            ' tbl24 opens table 24.
            frmTableLevel.currentTable = 24
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl25.MouseDown
        If e.Clicks = 2 Then
            ' tbl25 opens table 25, halfway through the run of equal numbers from 1 to 50.
            frmTableLevel.currentTable = 25
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl26.MouseDown
        If e.Clicks = 2 Then
            ' tbl26 opens table 26.
            frmTableLevel.currentTable = 26
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl27.MouseDown
        If e.Clicks = 2 Then
            ' tbl27 opens table 27.
            frmTableLevel.currentTable = 27
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl28.MouseDown
        If e.Clicks = 2 Then
            ' tbl28 opens table 28.
            frmTableLevel.currentTable = 28
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl29.MouseDown
        If e.Clicks = 2 Then
            ' tbl29 opens table 29.
            frmTableLevel.currentTable = 29
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl30.MouseDown
        If e.Clicks = 2 Then
            ' tbl30 opens table 30.
            frmTableLevel.currentTable = 30
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl31.MouseDown
        If e.Clicks = 2 Then
            ' tbl31 opens table 31.
            frmTableLevel.currentTable = 31
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl32.MouseDown
        If e.Clicks = 2 Then
            ' tbl32 opens table 32.
            frmTableLevel.currentTable = 32
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl33_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl33.MouseDown
        If e.Clicks = 2 Then
            ' tbl33 opens table 33.
            frmTableLevel.currentTable = 33
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl34_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl34.MouseDown
        If e.Clicks = 2 Then
            ' tbl34 opens table 34.
            frmTableLevel.currentTable = 34
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl35_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl35.MouseDown
        If e.Clicks = 2 Then
            ' tbl35 opens table 35.
            frmTableLevel.currentTable = 35
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl36_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl36.MouseDown
        If e.Clicks = 2 Then
            ' tbl36 opens table 36.
            frmTableLevel.currentTable = 36
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl37_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl37.MouseDown
        If e.Clicks = 2 Then
            ' tbl37 opens table 37.
            frmTableLevel.currentTable = 37
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl38_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl38.MouseDown
        If e.Clicks = 2 Then
            ' tbl38 opens table 38.
            frmTableLevel.currentTable = 38
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl39_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl39.MouseDown
        If e.Clicks = 2 Then
            ' tbl39 opens table 39.
            frmTableLevel.currentTable = 39
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl40_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl40.MouseDown
        If e.Clicks = 2 Then
            ' tbl40 opens table 40.
            frmTableLevel.currentTable = 40
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl41_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl41.MouseDown
        If e.Clicks = 2 Then
            ' tbl41 opens table 41.
            frmTableLevel.currentTable = 41
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl42_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl42.MouseDown
        If e.Clicks = 2 Then
            ' tbl42 opens table 42.
            frmTableLevel.currentTable = 42
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl43_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl43.MouseDown
        If e.Clicks = 2 Then
            ' tbl43 opens table 43.
            frmTableLevel.currentTable = 43
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl44_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl44.MouseDown
        If e.Clicks = 2 Then
            ' tbl44 opens table 44.
            frmTableLevel.currentTable = 44
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl45_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl45.MouseDown
        If e.Clicks = 2 Then
            ' tbl45 opens table 45.
            frmTableLevel.currentTable = 45
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl46_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl46.MouseDown
        If e.Clicks = 2 Then
            ' tbl46 opens table 46.
            frmTableLevel.currentTable = 46
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl47_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl47.MouseDown
        If e.Clicks = 2 Then
            ' tbl47 opens table 47.
            frmTableLevel.currentTable = 47
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl48.MouseDown
        If e.Clicks = 2 Then
            ' tbl48 opens table 48.
            frmTableLevel.currentTable = 48
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl49_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl49.MouseDown
        If e.Clicks = 2 Then
            ' tbl49 opens table 49.
            frmTableLevel.currentTable = 49
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' This is the last control whose name and table number match. tbl50 opens table 50.
    ''' </summary>
    Private Sub tbl50_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl50.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 50
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' Here the control names jump to 101, but the table numbers continue from 51. A control tblN
    ''' opens table N minus 50, so tbl101 opens 51 and tbl128 opens 78.
    ''' </summary>
    Private Sub tbl101_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl101.MouseDown
        If e.Clicks = 2 Then
            ' 101 minus 50 gives 51, following directly after tbl50's table 50 with no gap.
            frmTableLevel.currentTable = 51
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl102_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl102.MouseDown
        If e.Clicks = 2 Then
            ' 102 minus 50 gives 52.
            frmTableLevel.currentTable = 52
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl103_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl103.MouseDown
        If e.Clicks = 2 Then
            ' 103 minus 50 gives 53.
            frmTableLevel.currentTable = 53
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl104_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl104.MouseDown
        If e.Clicks = 2 Then
            ' 104 minus 50 gives 54.
            frmTableLevel.currentTable = 54
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl105_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl105.MouseDown
        If e.Clicks = 2 Then
            ' 105 minus 50 gives 55.
            frmTableLevel.currentTable = 55
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl106_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl106.MouseDown
        If e.Clicks = 2 Then
            ' 106 minus 50 gives 56.
            frmTableLevel.currentTable = 56
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl107_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl107.MouseDown
        If e.Clicks = 2 Then
            ' 107 minus 50 gives 57.
            frmTableLevel.currentTable = 57
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl108_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl108.MouseDown
        If e.Clicks = 2 Then
            ' 108 minus 50 gives 58, one before the 59 of tbl109, where the Click handlers here
            ' begin.
            frmTableLevel.currentTable = 58
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking tbl109 opens table 59, the same number tbl109_Click stores in
    ''' buttonSelected, so the selected table and the opened table agree.
    ''' </summary>
    Private Sub tbl109_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl109.MouseDown
        If e.Clicks = 2 Then
            ' This must stay equal to the 59 set in tbl109_Click.
            frmTableLevel.currentTable = 59
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl110_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl110.MouseDown
        If e.Clicks = 2 Then
            ' 110 minus 50 gives 60, the same number tbl110_Click stores in buttonSelected.
            frmTableLevel.currentTable = 60
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl111_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl111.MouseDown
        If e.Clicks = 2 Then
            ' 111 minus 50 gives 61, matching tbl111_Click.
            frmTableLevel.currentTable = 61
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl112_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl112.MouseDown
        If e.Clicks = 2 Then
            ' 112 minus 50 gives 62, matching tbl112_Click.
            frmTableLevel.currentTable = 62
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl113_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl113.MouseDown
        If e.Clicks = 2 Then
            ' 113 minus 50 gives 63, matching tbl113_Click.
            frmTableLevel.currentTable = 63
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' 114 minus 50 gives 64, matching tbl114_Click.
    ''' </summary>
    Private Sub tbl114_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl114.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 64
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl115_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl115.MouseDown
        If e.Clicks = 2 Then
            ' 115 minus 50 gives 65, matching tbl115_Click.
            frmTableLevel.currentTable = 65
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl116_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl116.MouseDown
        If e.Clicks = 2 Then
            ' 116 minus 50 gives 66, matching tbl116_Click.
            frmTableLevel.currentTable = 66
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl117_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl117.MouseDown
        If e.Clicks = 2 Then
            ' 117 minus 50 gives 67, matching tbl117_Click.
            frmTableLevel.currentTable = 67
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl118_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl118.MouseDown
        If e.Clicks = 2 Then
            ' 118 minus 50 gives 68, matching tbl118_Click.
            frmTableLevel.currentTable = 68
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl119_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl119.MouseDown
        If e.Clicks = 2 Then
            ' 119 minus 50 gives 69, matching tbl119_Click.
            frmTableLevel.currentTable = 69
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl120_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl120.MouseDown
        If e.Clicks = 2 Then
            ' 120 minus 50 gives 70, matching tbl120_Click.
            frmTableLevel.currentTable = 70
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl121_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl121.MouseDown
        If e.Clicks = 2 Then
            ' 121 minus 50 gives 71, matching tbl121_Click.
            frmTableLevel.currentTable = 71
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl122_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl122.MouseDown
        If e.Clicks = 2 Then
            ' 122 minus 50 gives 72, matching tbl122_Click.
            frmTableLevel.currentTable = 72
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl123_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl123.MouseDown
        If e.Clicks = 2 Then
            ' 123 minus 50 gives 73, matching tbl123_Click.
            frmTableLevel.currentTable = 73
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl124_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl124.MouseDown
        If e.Clicks = 2 Then
            ' 124 minus 50 gives 74, matching tbl124_Click.
            frmTableLevel.currentTable = 74
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl125_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl125.MouseDown
        If e.Clicks = 2 Then
            ' 125 minus 50 gives 75, matching tbl125_Click.
            frmTableLevel.currentTable = 75
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl126_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl126.MouseDown
        If e.Clicks = 2 Then
            ' 126 minus 50 gives 76, matching tbl126_Click.
            frmTableLevel.currentTable = 76
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    Private Sub tbl127_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl127.MouseDown
        If e.Clicks = 2 Then
            ' 127 minus 50 gives 77, matching tbl127_Click.
            frmTableLevel.currentTable = 77
            frmTableLevel.ShowDialog()
            doLoad()
        End If
    End Sub

    ''' <summary>
    ''' 128 minus 50 gives 78, the highest table number opened by these MouseDown handlers.
    ''' </summary>
    Private Sub tbl128_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbl128.MouseDown
        If e.Clicks = 2 Then
            frmTableLevel.currentTable = 78
            frmTableLevel.ShowDialog()
            ' As in every MouseDown handler here, the reload follows the dialog, so each of tables
            ' 1 to 78 gets a doLoad call after its dialog closes.
            doLoad()
        End If
    End Sub

End Class
