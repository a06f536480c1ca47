' Loads a saved floor map picked by nickname in a combo box, moves and reshapes the form's table
' buttons to match its rows, and shows only the tables on the level currently selected. The loaded
' layout is then written back to the floorMap table as one batch of UPDATE statements. A delete
' link, shown only for a real map name, asks for confirmation in a modal dialog and then removes
' the map and closes the form. The selection handler reads the form field levelSelected, so that
' field must be set before a map is chosen.
Imports System.Drawing.Drawing2D
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.SimplyTouchForTakeaway


Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Applies the chosen map in three steps: it fetches the rows, updates one button per row while
    ''' building SQL, and then sends all the SQL in one call.
    ''' </summary>
    Private Sub cboMaps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMaps.SelectedIndexChanged
        ' The delete link is hidden first, so the two placeholder entries never offer deletion.
        lnkDeleteMap.Visible = False

        ' "Select one..." and "None available" are placeholder texts, and any other combo text is
        ' taken as a map nickname to look up.
        If Not cboMaps.Text = "Select one..." And Not cboMaps.Text = "None available" Then
            lnkDeleteMap.Visible = True
            Dim db As New simplyTouchDAOImpl
            Dim maps As New List(Of floorMapDTO)
            ' The fetched list replaces the empty one created on the line above.
            maps = db.getFloorMapByNickname(cboMaps.Text)
            ' Only layouts of exactly 50 or 100 rows are applied, and any other count leaves the
            ' buttons and the database untouched. With 50 rows, buttons tbl1 to tbl50 are used,
            ' and 100 rows also use tbl101 to tbl150.
            If maps.Count = 50 Or maps.Count = 100 Then
                ' Collects one UPDATE per row, and the result is sent as a single batch after the
                ' loop.
                Dim updateString As String = String.Empty
                Dim roundTableCircle As New GraphicsPath
                ' The 60x60 circle sits at the button's own origin, so it matches the 60x60 size
                ' given to round tables below.
                roundTableCircle.AddEllipse(New Rectangle(New Point(0, 0), New Size(60, 60)))
                ' The new Button is only a placeholder that the first loop pass replaces with
                ' tbl1.
                Dim theTable As New Button

                ' The counter i is one-based and is both the table number and the button position,
                ' while rows are read at index i - 1, so row order must match table numbering.
                For i As Integer = 1 To maps.Count
                    If i = 1 Then
                        theTable = tbl1
                    ElseIf i = 2 Then
                        theTable = tbl2
                    ElseIf i = 3 Then
                        theTable = tbl3
                    ElseIf i = 4 Then
                        theTable = tbl4
                    ElseIf i = 5 Then
                        theTable = tbl5
                    ElseIf i = 6 Then
                        theTable = tbl6
                    ElseIf i = 7 Then
                        theTable = tbl7
                    ElseIf i = 8 Then
                        theTable = tbl8
                    ElseIf i = 9 Then
                        theTable = tbl9
                    ElseIf i = 10 Then
                        theTable = tbl10
                    ElseIf i = 11 Then
                        theTable = tbl11
                    ElseIf i = 12 Then
                        theTable = tbl12
                    ElseIf i = 13 Then
                        theTable = tbl13
                    ElseIf i = 14 Then
                        theTable = tbl14
                    ElseIf i = 15 Then
                        theTable = tbl15
                    ElseIf i = 16 Then
                        theTable = tbl16
                    ElseIf i = 17 Then
                        theTable = tbl17
                    ElseIf i = 18 Then
                        theTable = tbl18
                    ElseIf i = 19 Then
                        theTable = tbl19
                    ElseIf i = 20 Then
                        theTable = tbl20
                    ElseIf i = 21 Then
                        theTable = tbl21
                    ElseIf i = 22 Then
                        theTable = tbl22
                    ElseIf i = 23 Then
                        theTable = tbl23
                    ElseIf i = 24 Then
                        theTable = tbl24
                    ElseIf i = 25 Then
                        theTable = tbl25
                    ElseIf i = 26 Then
                        theTable = tbl26
                    ElseIf i = 27 Then
                        theTable = tbl27
                    ElseIf i = 28 Then
                        theTable = tbl28
                    ElseIf i = 29 Then
                        theTable = tbl29
                    ElseIf i = 30 Then
                        theTable = tbl30
                    ElseIf i = 31 Then
                        theTable = tbl31
                    ElseIf i = 32 Then
                        theTable = tbl32
                    ElseIf i = 33 Then
                        theTable = tbl33
                    ElseIf i = 34 Then
                        theTable = tbl34
                    ElseIf i = 35 Then
                        theTable = tbl35
                    ElseIf i = 36 Then
                        theTable = tbl36
                    ElseIf i = 37 Then
                        theTable = tbl37
                    ElseIf i = 38 Then
                        theTable = tbl38
                    ElseIf i = 39 Then
                        theTable = tbl39
                    ElseIf i = 40 Then
                        theTable = tbl40
                    ElseIf i = 41 Then
                        theTable = tbl41
                    ElseIf i = 42 Then
                        theTable = tbl42
                    ElseIf i = 43 Then
                        theTable = tbl43
                    ElseIf i = 44 Then
                        theTable = tbl44
                    ElseIf i = 45 Then
                        theTable = tbl45
                    ElseIf i = 46 Then
                        theTable = tbl46
                    ElseIf i = 47 Then
                        theTable = tbl47
                    ElseIf i = 48 Then
                        theTable = tbl48
                    ElseIf i = 49 Then
                        theTable = tbl49
                    ElseIf i = 50 Then
                        theTable = tbl50
                    ElseIf i = 51 Then
                        ' From position 51 the buttons jump to the 100 series, so position i uses
                        ' tbl(i + 50); for example, i = 75 selects tbl125.
                        theTable = tbl101
                    ElseIf i = 52 Then
                        theTable = tbl102
                    ElseIf i = 53 Then
                        theTable = tbl103
                    ElseIf i = 54 Then
                        theTable = tbl104
                    ElseIf i = 55 Then
                        theTable = tbl105
                    ElseIf i = 56 Then
                        theTable = tbl106
                    ElseIf i = 57 Then
                        theTable = tbl107
                    ElseIf i = 58 Then
                        theTable = tbl108
                    ElseIf i = 59 Then
                        theTable = tbl109
                    ElseIf i = 60 Then
                        theTable = tbl110
                    ElseIf i = 61 Then
                        theTable = tbl111
                    ElseIf i = 62 Then
                        theTable = tbl112
                    ElseIf i = 63 Then
                        theTable = tbl113
                    ElseIf i = 64 Then
                        theTable = tbl114
                    ElseIf i = 65 Then
                        theTable = tbl115
                    ElseIf i = 66 Then
                        theTable = tbl116
                    ElseIf i = 67 Then
                        theTable = tbl117
                    ElseIf i = 68 Then
                        theTable = tbl118
                    ElseIf i = 69 Then
                        theTable = tbl119
                    ElseIf i = 70 Then
                        theTable = tbl120
                    ElseIf i = 71 Then
                        theTable = tbl121
                    ElseIf i = 72 Then
                        theTable = tbl122
                    ElseIf i = 73 Then
                        theTable = tbl123
                    ElseIf i = 74 Then
                        theTable = tbl124
                    ElseIf i = 75 Then
                        theTable = tbl125
                    ElseIf i = 76 Then
                        theTable = tbl126
                    ElseIf i = 77 Then
                        theTable = tbl127
                    ElseIf i = 78 Then
                        theTable = tbl128
                    ElseIf i = 79 Then
                        theTable = tbl129
                    ElseIf i = 80 Then
                        theTable = tbl130
                    ElseIf i = 81 Then
                        theTable = tbl131
                    ElseIf i = 82 Then
                        theTable = tbl132
                    ElseIf i = 83 Then
                        theTable = tbl133
                    ElseIf i = 84 Then
                        theTable = tbl134
                    ElseIf i = 85 Then
                        theTable = tbl135
                    ElseIf i = 86 Then
                        theTable = tbl136
                    ElseIf i = 87 Then
                        theTable = tbl137
                    ElseIf i = 88 Then
                        theTable = tbl138
                    ElseIf i = 89 Then
                        theTable = tbl139
                    ElseIf i = 90 Then
                        theTable = tbl140
                    ElseIf i = 91 Then
                        theTable = tbl141
                    ElseIf i = 92 Then
                        theTable = tbl142
                    ElseIf i = 93 Then
                        theTable = tbl143
                    ElseIf i = 94 Then
                        theTable = tbl144
                    ElseIf i = 95 Then
                        theTable = tbl145
                    ElseIf i = 96 Then
                        theTable = tbl146
                    ElseIf i = 97 Then
                        theTable = tbl147
                    ElseIf i = 98 Then
                        theTable = tbl148
                    ElseIf i = 99 Then
                        theTable = tbl149
                    ElseIf i = 100 Then
                        theTable = tbl150

                    End If

                    ' Each row's X, Y, level and style are concatenated as text into a statement
                    ' keyed by tableNumber = i, so the row's position in the list decides which
                    ' table it updates.
                    updateString = updateString & "Update floorMap set theX = " & maps.Item(i - 1).theXProperty & ", " & _
                                        "theY = " & maps.Item(i - 1).theYProperty & ", " & _
                                        "t_level = " & maps.Item(i - 1).t_levelProperty & ", " & _
                                        "t_style = " & maps.Item(i - 1).t_styleProperty & _
                                        " where tableNumber = " & i & "; "

                    ' The button caption comes from frmMain.getTableName for table number i.
                    theTable.Text = frmMain.getTableName(i)
                    ' The button's Name becomes the table number as text, so after loading, tbl101
                    ' is named "51".
                    theTable.Name = i

                    ' The stored X and Y become the button's top-left corner in its parent's
                    ' client coordinates.
                    theTable.Location = New Size(maps.Item(i - 1).theXProperty, maps.Item(i - 1).theYProperty)

                    ' The current region is kept so it can be released once the style below
                    ' replaces it.
                    Dim oldRegion As Region = theTable.Region
                    ' Style codes set the shape: 0 is 60x49, 1 is a 60x60 circle, 2 is 120x49, 3
                    ' is 60x98 and 4 is 120x98. Any other code leaves the size and region as they
                    ' were.
                    If maps.Item(i - 1).t_styleProperty = 0 Then
                        theTable.Size = New Point(60, 49)
                        theTable.Region = Nothing
                    ElseIf maps.Item(i - 1).t_styleProperty = 1 Then
                        theTable.Size = New Point(60, 60)
                        ' Each round button gets its own Region built from the shared circle path.
                        theTable.Region = New Region(roundTableCircle)
                    ElseIf maps.Item(i - 1).t_styleProperty = 2 Then
                        theTable.Size = New Point(120, 49)
                        ' Setting Region to Nothing restores the full rectangular button.
                        theTable.Region = Nothing
                    ElseIf maps.Item(i - 1).t_styleProperty = 3 Then
                        theTable.Size = New Point(60, 98)
                        theTable.Region = Nothing
                    ElseIf maps.Item(i - 1).t_styleProperty = 4 Then
                        theTable.Size = New Point(120, 98)
                        theTable.Region = Nothing
                    End If
                    ' The old region is disposed only when a different one replaced it, including
                    ' Nothing. For example, a button going from style 1 to style 0 has its circle
                    ' region disposed, while a button with no region skips this.
                    If oldRegion IsNot Nothing AndAlso oldRegion IsNot theTable.Region Then oldRegion.Dispose()

                    ' Only levels 1, 2, 3, 4 and 6 are handled, and in each case a button is
                    ' visible only if its row's level equals the selected one. Any other
                    ' levelSelected value, such as 5, leaves every button's visibility as it was.
                    If levelSelected = 1 Then
                        If Not maps.Item(i - 1).t_levelProperty = 1 Then
                            theTable.Visible = False
                        Else
                            theTable.Visible = True
                        End If
                    ElseIf levelSelected = 2 Then
                        If Not maps.Item(i - 1).t_levelProperty = 2 Then
                            theTable.Visible = False
                        Else
                            theTable.Visible = True
                        End If
                    ElseIf levelSelected = 3 Then
                        If Not maps.Item(i - 1).t_levelProperty = 3 Then
                            theTable.Visible = False
                        Else
                            theTable.Visible = True
                        End If
                    ElseIf levelSelected = 4 Then
                        If Not maps.Item(i - 1).t_levelProperty = 4 Then
                            theTable.Visible = False
                        Else
                            theTable.Visible = True
                        End If
                    ElseIf levelSelected = 6 Then
                        If Not maps.Item(i - 1).t_levelProperty = 6 Then
                            theTable.Visible = False
                        Else
                            theTable.Visible = True
                        End If

                    End If
                Next
                ' The path is disposed only after the loop, because every round button's region is
                ' built from it.
                roundTableCircle.Dispose()
                ' The whole batch, up to 100 statements, goes to the database in one call after
                ' all buttons are updated.
                db.updateFloorMap(updateString)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the map whose nickname is in the combo box. The link is reachable only after the
    ''' selection handler has shown it for a non-placeholder entry.
    ''' </summary>
    Private Sub lnkDeleteMap_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeleteMap.LinkClicked
        ' The message is set on the shared frmError instance before it is shown modally.
        frmError.lblError.Text = "You are about to delete this floor map?" & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        ' A returnClick of 1 counts as confirmation, and any other value leaves the map in place.
        If frmError.returnClick = 1 Then
            ' The map is removed by the combo box's current text, so the selected nickname decides
            ' what is deleted.
            optionDAO.deleteFloorMap(cboMaps.Text)
            ' The form closes right after deletion, and the combo list is not refreshed here.
            Me.Close()

        End If
    End Sub
End Class
