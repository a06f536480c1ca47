' Repaints a floor plan of 100 table buttons from two collections held by the form. One method
' does this in three passes, in a fixed order. The first pass resets every button to dark grey
' with white text and its table name. The second colours and relabels each button whose table
' matches an open order in veryHeavyOpenOrderDTO. The third turns orange each button listed in
' veryHeavyAllTables that is neither the open-order blue nor RGB(64, 64, 64). Each pass reads the
' colours left by the one before it, so reordering the passes changes the result, and Timer1 is
' held off while they run.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot numbers from 1 to 100 are the shared key for all three passes. The same slot number
    ''' picks the button and is passed to getTableName, which gives both the button label and the
    ''' text the order pass matches against. If both collections are empty, their loops never run,
    ''' and every button stays in its reset state.
    ''' </summary>
    Public Sub doColorAndMinuteTablesAndReservationColors()

        ' Timer1 is stopped before any button is touched and started again on the method's last
        ' line. Disabling and re-enabling a WinForms timer restarts its interval. There is no
        ' Try/Finally, so an exception thrown during the passes leaves Timer1 disabled.
        Timer1.Enabled = False
        ' The new Button here is only a starting value. Every counter from 1 to 100 has a branch,
        ' so the first pass replaces it on each iteration. The open-order pass reuses the same
        ' variable and also reassigns it before each use.
        Dim tableObject As New Button
        ' counter is the slot number. It starts at 1 to line up with the first branch and with
        ' getTableName's argument.
        Dim counter As Integer = 1
        ' Reset pass: all 100 buttons go back to the idle look before any order or reservation
        ' colour is applied. Without it, a button painted blue or orange on an earlier run would
        ' keep that colour and text after its order closed or its reservation ended. The
        ' reservation pass would then read that old blue as an open order.
        Do While counter <= 100

            ' Maps a slot number to a button. The chain runs tbl1 to tbl50 for slots 1 to 50, then
            ' jumps to the 151 range, so any slot n above 50 is button tbl(n + 100). The two
            ' chains below repeat this mapping, and all three must stay identical.
            If counter = 1 Then
                tableObject = tbl1
            ElseIf counter = 2 Then
                tableObject = tbl2
            ElseIf counter = 3 Then
                tableObject = tbl3
            ElseIf counter = 4 Then
                tableObject = tbl4
            ElseIf counter = 5 Then
                tableObject = tbl5
            ElseIf counter = 6 Then
                tableObject = tbl6
            ElseIf counter = 7 Then
                tableObject = tbl7
            ElseIf counter = 8 Then
                tableObject = tbl8
            ElseIf counter = 9 Then
                tableObject = tbl9
            ElseIf counter = 10 Then
                tableObject = tbl10
            ElseIf counter = 11 Then
                tableObject = tbl11
            ElseIf counter = 12 Then
                tableObject = tbl12
            ElseIf counter = 13 Then
                tableObject = tbl13
            ElseIf counter = 14 Then
                tableObject = tbl14
            ElseIf counter = 15 Then
                tableObject = tbl15
            ElseIf counter = 16 Then
                tableObject = tbl16
            ElseIf counter = 17 Then
                tableObject = tbl17
            ElseIf counter = 18 Then
                tableObject = tbl18
            ElseIf counter = 19 Then
                tableObject = tbl19
            ElseIf counter = 20 Then
                tableObject = tbl20
            ElseIf counter = 21 Then
                tableObject = tbl21
            ElseIf counter = 22 Then
                tableObject = tbl22
            ElseIf counter = 23 Then
                tableObject = tbl23
            ElseIf counter = 24 Then
                tableObject = tbl24
            ElseIf counter = 25 Then
                tableObject = tbl25
            ElseIf counter = 26 Then
                tableObject = tbl26
            ElseIf counter = 27 Then
                tableObject = tbl27
            ElseIf counter = 28 Then
                tableObject = tbl28
            ElseIf counter = 29 Then
                tableObject = tbl29
            ElseIf counter = 30 Then
                tableObject = tbl30
            ElseIf counter = 31 Then
                tableObject = tbl31
            ElseIf counter = 32 Then
                tableObject = tbl32
            ElseIf counter = 33 Then
                tableObject = tbl33
            ElseIf counter = 34 Then
                tableObject = tbl34
            ElseIf counter = 35 Then
                tableObject = tbl35
            ElseIf counter = 36 Then
                tableObject = tbl36
            ElseIf counter = 37 Then
                tableObject = tbl37
            ElseIf counter = 38 Then
                tableObject = tbl38
            ElseIf counter = 39 Then
                tableObject = tbl39
            ElseIf counter = 40 Then
                tableObject = tbl40
            ElseIf counter = 41 Then
                tableObject = tbl41
            ElseIf counter = 42 Then
                tableObject = tbl42
            ElseIf counter = 43 Then
                tableObject = tbl43
            ElseIf counter = 44 Then
                tableObject = tbl44
            ElseIf counter = 45 Then
                tableObject = tbl45
            ElseIf counter = 46 Then
                tableObject = tbl46
            ElseIf counter = 47 Then
                tableObject = tbl47
            ElseIf counter = 48 Then
                tableObject = tbl48
            ElseIf counter = 49 Then
                tableObject = tbl49
            ElseIf counter = 50 Then
                tableObject = tbl50
            ElseIf counter = 51 Then
                ' Slot 51 is the first slot of the upper range: 51 + 100 = 151, so it lands on
                ' tbl151, not tbl51.
                tableObject = tbl151
            ElseIf counter = 52 Then
                tableObject = tbl152
            ElseIf counter = 53 Then
                tableObject = tbl153
            ElseIf counter = 54 Then
                tableObject = tbl154
            ElseIf counter = 55 Then
                tableObject = tbl155
            ElseIf counter = 56 Then
                tableObject = tbl156
            ElseIf counter = 57 Then
                tableObject = tbl157
            ElseIf counter = 58 Then
                tableObject = tbl158
            ElseIf counter = 59 Then
                tableObject = tbl159
            ElseIf counter = 60 Then
                tableObject = tbl160
            ElseIf counter = 61 Then
                tableObject = tbl161
            ElseIf counter = 62 Then
                tableObject = tbl162
            ElseIf counter = 63 Then
                tableObject = tbl163
            ElseIf counter = 64 Then
                tableObject = tbl164
            ElseIf counter = 65 Then
                tableObject = tbl165
            ElseIf counter = 66 Then
                tableObject = tbl166
            ElseIf counter = 67 Then
                tableObject = tbl167
            ElseIf counter = 68 Then
                tableObject = tbl168
            ElseIf counter = 69 Then
                tableObject = tbl169
            ElseIf counter = 70 Then
                tableObject = tbl170
            ElseIf counter = 71 Then
                tableObject = tbl171
            ElseIf counter = 72 Then
                tableObject = tbl172
            ElseIf counter = 73 Then
                tableObject = tbl173
            ElseIf counter = 74 Then
                tableObject = tbl174
            ElseIf counter = 75 Then
                tableObject = tbl175
            ElseIf counter = 76 Then
                tableObject = tbl176
            ElseIf counter = 77 Then
                tableObject = tbl177
            ElseIf counter = 78 Then
                tableObject = tbl178
            ElseIf counter = 79 Then
                tableObject = tbl179
            ElseIf counter = 80 Then
                tableObject = tbl180
            ElseIf counter = 81 Then
                tableObject = tbl181
            ElseIf counter = 82 Then
                tableObject = tbl182
            ElseIf counter = 83 Then
                tableObject = tbl183
            ElseIf counter = 84 Then
                tableObject = tbl184
            ElseIf counter = 85 Then
                tableObject = tbl185
            ElseIf counter = 86 Then
                tableObject = tbl186
            ElseIf counter = 87 Then
                tableObject = tbl187
            ElseIf counter = 88 Then
                tableObject = tbl188
            ElseIf counter = 89 Then
                tableObject = tbl189
            ElseIf counter = 90 Then
                tableObject = tbl190
            ElseIf counter = 91 Then
                tableObject = tbl191
            ElseIf counter = 92 Then
                tableObject = tbl192
            ElseIf counter = 93 Then
                tableObject = tbl193
            ElseIf counter = 94 Then
                tableObject = tbl194
            ElseIf counter = 95 Then
                tableObject = tbl195
            ElseIf counter = 96 Then
                tableObject = tbl196
            ElseIf counter = 97 Then
                tableObject = tbl197
            ElseIf counter = 98 Then
                tableObject = tbl198
            ElseIf counter = 99 Then
                tableObject = tbl199
            ElseIf counter = 100 Then
                tableObject = tbl200
            End If
            ' RGB(51, 51, 51) is the idle dark grey. The nested CType calls only turn each literal
            ' into a Byte and back into an Integer, so Color.FromArgb receives the plain numbers.
            ' This grey is not one of the two colours the reservation pass skips, so a reserved
            ' button with no open order turns orange.
            tableObject.BackColor = Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
            ' The label is set to the table name alone, which overwrites any minute count or
            ' leaving marker from an earlier run. Button.Name is not reset here, so a Name set by
            ' the order pass on an earlier run stays until that slot matches an order again.
            tableObject.Text = getTableName(counter)
            ' ForeColor is set only here. The later passes change BackColor and Text but not
            ' ForeColor, so every state shows white lettering.
            tableObject.ForeColor = Color.White
            ' The loop ends after slot 100, the last slot that has a branch above.
            counter = counter + 1
        Loop
        ' counterOpenOrder indexes veryHeavyOpenOrderDTO from 0. counterOpenOrder2 is a slot
        ' number from 1, matching the branches below.
        Dim counterOpenOrder As Integer = 0
        ' It has no initial value because it is set to 1 at the start of each order's scan.
        Dim counterOpenOrder2 As Integer
        ' Open-order pass. For each order, the inner loop walks all 100 slots and compares the
        ' order's table name with each one, calling getTableName for every comparison, so the work
        ' grows as orders × 100. An order whose table name matches no slot changes nothing. If two
        ' orders match the same slot, the later one in the list wins, because it repaints and
        ' relabels the same button.
        Do While counterOpenOrder <= veryHeavyOpenOrderDTO.Count - 1
            ' The counter goes back to slot 1 for each order. Without this, the inner loop would
            ' be skipped from the second order on, because the counter would already be past 100.
            counterOpenOrder2 = 1
            ' Scans slots 1 to 100 inclusive, the same range as the reset pass.
            Do While counterOpenOrder2 <= 100
                ' Same slot-to-button mapping as the reset pass, with slots 51 to 100 landing on
                ' tbl151 to tbl200. The button is chosen before the name test, so a lookup happens
                ' for all 100 slots even though only matching slots are painted.
                If counterOpenOrder2 = 1 Then
                    tableObject = tbl1
                ElseIf counterOpenOrder2 = 2 Then
                    tableObject = tbl2
                ElseIf counterOpenOrder2 = 3 Then
                    tableObject = tbl3
                ElseIf counterOpenOrder2 = 4 Then
                    tableObject = tbl4
                ElseIf counterOpenOrder2 = 5 Then
                    tableObject = tbl5
                ElseIf counterOpenOrder2 = 6 Then
                    tableObject = tbl6
                ElseIf counterOpenOrder2 = 7 Then
                    tableObject = tbl7
                ElseIf counterOpenOrder2 = 8 Then
                    tableObject = tbl8
                ElseIf counterOpenOrder2 = 9 Then
                    tableObject = tbl9
                ElseIf counterOpenOrder2 = 10 Then
                    tableObject = tbl10
                ElseIf counterOpenOrder2 = 11 Then
                    tableObject = tbl11
                ElseIf counterOpenOrder2 = 12 Then
                    tableObject = tbl12
                ElseIf counterOpenOrder2 = 13 Then
                    tableObject = tbl13
                ElseIf counterOpenOrder2 = 14 Then
                    tableObject = tbl14
                ElseIf counterOpenOrder2 = 15 Then
                    tableObject = tbl15
                ElseIf counterOpenOrder2 = 16 Then
                    tableObject = tbl16
                ElseIf counterOpenOrder2 = 17 Then
                    tableObject = tbl17
                ElseIf counterOpenOrder2 = 18 Then
                    tableObject = tbl18
                ElseIf counterOpenOrder2 = 19 Then
                    tableObject = tbl19
                ElseIf counterOpenOrder2 = 20 Then
                    tableObject = tbl20
                ElseIf counterOpenOrder2 = 21 Then
                    tableObject = tbl21
                ElseIf counterOpenOrder2 = 22 Then
                    tableObject = tbl22
                ElseIf counterOpenOrder2 = 23 Then
                    tableObject = tbl23
                ElseIf counterOpenOrder2 = 24 Then
                    tableObject = tbl24
                ElseIf counterOpenOrder2 = 25 Then
                    tableObject = tbl25
                ElseIf counterOpenOrder2 = 26 Then
                    tableObject = tbl26
                ElseIf counterOpenOrder2 = 27 Then
                    tableObject = tbl27
                ElseIf counterOpenOrder2 = 28 Then
                    tableObject = tbl28
                ElseIf counterOpenOrder2 = 29 Then
                    tableObject = tbl29
                ElseIf counterOpenOrder2 = 30 Then
                    tableObject = tbl30
                ElseIf counterOpenOrder2 = 31 Then
                    tableObject = tbl31
                ElseIf counterOpenOrder2 = 32 Then
                    tableObject = tbl32
                ElseIf counterOpenOrder2 = 33 Then
                    tableObject = tbl33
                ElseIf counterOpenOrder2 = 34 Then
                    tableObject = tbl34
                ElseIf counterOpenOrder2 = 35 Then
                    tableObject = tbl35
                ElseIf counterOpenOrder2 = 36 Then
                    tableObject = tbl36
                ElseIf counterOpenOrder2 = 37 Then
                    tableObject = tbl37
                ElseIf counterOpenOrder2 = 38 Then
                    tableObject = tbl38
                ElseIf counterOpenOrder2 = 39 Then
                    tableObject = tbl39
                ElseIf counterOpenOrder2 = 40 Then
                    tableObject = tbl40
                ElseIf counterOpenOrder2 = 41 Then
                    tableObject = tbl41
                ElseIf counterOpenOrder2 = 42 Then
                    tableObject = tbl42
                ElseIf counterOpenOrder2 = 43 Then
                    tableObject = tbl43
                ElseIf counterOpenOrder2 = 44 Then
                    tableObject = tbl44
                ElseIf counterOpenOrder2 = 45 Then
                    tableObject = tbl45
                ElseIf counterOpenOrder2 = 46 Then
                    tableObject = tbl46
                ElseIf counterOpenOrder2 = 47 Then
                    tableObject = tbl47
                ElseIf counterOpenOrder2 = 48 Then
                    tableObject = tbl48
                ElseIf counterOpenOrder2 = 49 Then
                    tableObject = tbl49
                ElseIf counterOpenOrder2 = 50 Then
                    tableObject = tbl50
                ElseIf counterOpenOrder2 = 51 Then
                    ' As in the reset pass, slot 51 maps to tbl151.
                    tableObject = tbl151
                ElseIf counterOpenOrder2 = 52 Then
                    tableObject = tbl152
                ElseIf counterOpenOrder2 = 53 Then
                    tableObject = tbl153
                ElseIf counterOpenOrder2 = 54 Then
                    tableObject = tbl154
                ElseIf counterOpenOrder2 = 55 Then
                    tableObject = tbl155
                ElseIf counterOpenOrder2 = 56 Then
                    tableObject = tbl156
                ElseIf counterOpenOrder2 = 57 Then
                    tableObject = tbl157
                ElseIf counterOpenOrder2 = 58 Then
                    tableObject = tbl158
                ElseIf counterOpenOrder2 = 59 Then
                    tableObject = tbl159
                ElseIf counterOpenOrder2 = 60 Then
                    tableObject = tbl160
                ElseIf counterOpenOrder2 = 61 Then
                    tableObject = tbl161
                ElseIf counterOpenOrder2 = 62 Then
                    tableObject = tbl162
                ElseIf counterOpenOrder2 = 63 Then
                    tableObject = tbl163
                ElseIf counterOpenOrder2 = 64 Then
                    tableObject = tbl164
                ElseIf counterOpenOrder2 = 65 Then
                    tableObject = tbl165
                ElseIf counterOpenOrder2 = 66 Then
                    tableObject = tbl166
                ElseIf counterOpenOrder2 = 67 Then
                    tableObject = tbl167
                ElseIf counterOpenOrder2 = 68 Then
                    tableObject = tbl168
                ElseIf counterOpenOrder2 = 69 Then
                    tableObject = tbl169
                ElseIf counterOpenOrder2 = 70 Then
                    tableObject = tbl170
                ElseIf counterOpenOrder2 = 71 Then
                    tableObject = tbl171
                ElseIf counterOpenOrder2 = 72 Then
                    tableObject = tbl172
                ElseIf counterOpenOrder2 = 73 Then
                    tableObject = tbl173
                ElseIf counterOpenOrder2 = 74 Then
                    tableObject = tbl174
                ElseIf counterOpenOrder2 = 75 Then
                    tableObject = tbl175
                ElseIf counterOpenOrder2 = 76 Then
                    tableObject = tbl176
                ElseIf counterOpenOrder2 = 77 Then
                    tableObject = tbl177
                ElseIf counterOpenOrder2 = 78 Then
                    tableObject = tbl178
                ElseIf counterOpenOrder2 = 79 Then
                    tableObject = tbl179
                ElseIf counterOpenOrder2 = 80 Then
                    tableObject = tbl180
                ElseIf counterOpenOrder2 = 81 Then
                    tableObject = tbl181
                ElseIf counterOpenOrder2 = 82 Then
                    tableObject = tbl182
                ElseIf counterOpenOrder2 = 83 Then
                    tableObject = tbl183
                ElseIf counterOpenOrder2 = 84 Then
                    tableObject = tbl184
                ElseIf counterOpenOrder2 = 85 Then
                    tableObject = tbl185
                ElseIf counterOpenOrder2 = 86 Then
                    tableObject = tbl186
                ElseIf counterOpenOrder2 = 87 Then
                    tableObject = tbl187
                ElseIf counterOpenOrder2 = 88 Then
                    tableObject = tbl188
                ElseIf counterOpenOrder2 = 89 Then
                    tableObject = tbl189
                ElseIf counterOpenOrder2 = 90 Then
                    tableObject = tbl190
                ElseIf counterOpenOrder2 = 91 Then
                    tableObject = tbl191
                ElseIf counterOpenOrder2 = 92 Then
                    tableObject = tbl192
                ElseIf counterOpenOrder2 = 93 Then
                    tableObject = tbl193
                ElseIf counterOpenOrder2 = 94 Then
                    tableObject = tbl194
                ElseIf counterOpenOrder2 = 95 Then
                    tableObject = tbl195
                ElseIf counterOpenOrder2 = 96 Then
                    tableObject = tbl196
                ElseIf counterOpenOrder2 = 97 Then
                    tableObject = tbl197
                ElseIf counterOpenOrder2 = 98 Then
                    tableObject = tbl198
                ElseIf counterOpenOrder2 = 99 Then
                    tableObject = tbl199
                ElseIf counterOpenOrder2 = 100 Then
                    tableObject = tbl200
                End If
                ' An order matches a slot when its TableNameProperty is exactly "TABLE: " followed
                ' by that slot's name from getTableName. This is an exact string comparison, so
                ' any difference in spacing or punctuation, such as a missing colon, means no
                ' match. For example, if getTableName(52) returns X, an order carrying "TABLE: X"
                ' paints tbl152.
                If veryHeavyOpenOrderDTO(counterOpenOrder).TableNameProperty = "TABLE: " & getTableName(counterOpenOrder2) Then
                    ' min holds the unit suffix. Declaring it inside the If gives each matching
                    ' slot a fresh empty string before the suffix is set.
                    Dim min As String = ""
                    ' RGB(0, 173, 238) is the open-order blue. The reservation pass checks for
                    ' this colour first, so a reserved table with an open, unprinted order stays
                    ' blue instead of turning orange.
                    tableObject.BackColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
                    min = "Min."
                    ' The text has two lines joined by vbCrLf: the table name, then
                    ' MinuteDifferenceProperty followed directly by "Min.". With a minute
                    ' difference of 15, the second line reads "15Min." with no space.
                    tableObject.Text = getTableName(counterOpenOrder2) & vbCrLf & veryHeavyOpenOrderDTO(counterOpenOrder).MinuteDifferenceProperty & min
                    ' Name gets the same two-line content, but with the prefix "TABLE " and no
                    ' colon, so it differs from both TableNameProperty and Text. The reset pass
                    ' leaves Name alone, so this value carries over into later refreshes until
                    ' this line writes it again.
                    tableObject.Name = "TABLE " & getTableName(counterOpenOrder2) & vbCrLf & veryHeavyOpenOrderDTO(counterOpenOrder).MinuteDifferenceProperty & min
                    ' An isPrintedProperty of exactly 1 switches the button to the leaving state.
                    ' Any other value keeps the blue colour and the minutes label.
                    If veryHeavyOpenOrderDTO(counterOpenOrder).isPrintedProperty = 1 Then
                        ' RGB(255, 120, 124) replaces the blue. It is not one of the two colours
                        ' the reservation pass skips, so a printed table that also appears in
                        ' veryHeavyAllTables ends up orange.
                        tableObject.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(124, Byte), Integer))
                        ' This Text replaces the name-and-minutes label set above, while Name
                        ' keeps the minutes. With Button.UseMnemonic on (its default), WinForms
                        ' reads the leading ampersand as a mnemonic marker, so the L is underlined
                        ' and the "&" is not shown.
                        tableObject.Text = "&LEAVING-" & getTableName(counterOpenOrder2)
                    End If

                End If
                ' Moves to the next slot. The inner loop does not stop at the first match, so it
                ' keeps comparing after a hit.
                counterOpenOrder2 = counterOpenOrder2 + 1
            Loop

            ' Moves to the next order. The outer loop ends after index Count - 1, so an empty
            ' collection skips the whole pass.
            counterOpenOrder = counterOpenOrder + 1
        Loop

        ' counter3 runs from 1 to Count and is read as counter3 - 1, so it reads
        ' veryHeavyAllTables from index 0 through index Count - 1.
        Dim counter3 As Integer = 1
        ' Reservation pass. Each element of veryHeavyAllTables is treated as a slot number from 1
        ' to 100, so the element's value, not its position, chooses the button. A duplicate value
        ' just repaints the same button the same colour.
        Do While counter3 <= veryHeavyAllTables.Count

            ' A new Button with no parent is created for each element. If the value is outside 1
            ' to 100, no branch matches, so this throwaway button is the one tested and painted,
            ' and nothing on the form changes.
            Dim tableReserveObject As New Button
            ' Values use the same layout as the other passes: value 7 paints tbl7, and value 60
            ' paints tbl160.
            If veryHeavyAllTables(counter3 - 1) = 1 Then
                tableReserveObject = tbl1
            ElseIf veryHeavyAllTables(counter3 - 1) = 2 Then
                tableReserveObject = tbl2
            ElseIf veryHeavyAllTables(counter3 - 1) = 3 Then
                tableReserveObject = tbl3
            ElseIf veryHeavyAllTables(counter3 - 1) = 4 Then
                tableReserveObject = tbl4
            ElseIf veryHeavyAllTables(counter3 - 1) = 5 Then
                tableReserveObject = tbl5
            ElseIf veryHeavyAllTables(counter3 - 1) = 6 Then
                tableReserveObject = tbl6
            ElseIf veryHeavyAllTables(counter3 - 1) = 7 Then
                tableReserveObject = tbl7
            ElseIf veryHeavyAllTables(counter3 - 1) = 8 Then
                tableReserveObject = tbl8
            ElseIf veryHeavyAllTables(counter3 - 1) = 9 Then
                tableReserveObject = tbl9
            ElseIf veryHeavyAllTables(counter3 - 1) = 10 Then
                tableReserveObject = tbl10
            ElseIf veryHeavyAllTables(counter3 - 1) = 11 Then
                tableReserveObject = tbl11
            ElseIf veryHeavyAllTables(counter3 - 1) = 12 Then
                tableReserveObject = tbl12
            ElseIf veryHeavyAllTables(counter3 - 1) = 13 Then
                tableReserveObject = tbl13
            ElseIf veryHeavyAllTables(counter3 - 1) = 14 Then
                tableReserveObject = tbl14
            ElseIf veryHeavyAllTables(counter3 - 1) = 15 Then
                tableReserveObject = tbl15
            ElseIf veryHeavyAllTables(counter3 - 1) = 16 Then
                tableReserveObject = tbl16
            ElseIf veryHeavyAllTables(counter3 - 1) = 17 Then
                tableReserveObject = tbl17
            ElseIf veryHeavyAllTables(counter3 - 1) = 18 Then
                tableReserveObject = tbl18
            ElseIf veryHeavyAllTables(counter3 - 1) = 19 Then
                tableReserveObject = tbl19
            ElseIf veryHeavyAllTables(counter3 - 1) = 20 Then
                tableReserveObject = tbl20
            ElseIf veryHeavyAllTables(counter3 - 1) = 21 Then
                tableReserveObject = tbl21
            ElseIf veryHeavyAllTables(counter3 - 1) = 22 Then
                tableReserveObject = tbl22
            ElseIf veryHeavyAllTables(counter3 - 1) = 23 Then
                tableReserveObject = tbl23
            ElseIf veryHeavyAllTables(counter3 - 1) = 24 Then
                tableReserveObject = tbl24
            ElseIf veryHeavyAllTables(counter3 - 1) = 25 Then
                tableReserveObject = tbl25
            ElseIf veryHeavyAllTables(counter3 - 1) = 26 Then
                tableReserveObject = tbl26
            ElseIf veryHeavyAllTables(counter3 - 1) = 27 Then
                tableReserveObject = tbl27
            ElseIf veryHeavyAllTables(counter3 - 1) = 28 Then
                tableReserveObject = tbl28
            ElseIf veryHeavyAllTables(counter3 - 1) = 29 Then
                tableReserveObject = tbl29
            ElseIf veryHeavyAllTables(counter3 - 1) = 30 Then
                tableReserveObject = tbl30
            ElseIf veryHeavyAllTables(counter3 - 1) = 31 Then
                tableReserveObject = tbl31
            ElseIf veryHeavyAllTables(counter3 - 1) = 32 Then
                tableReserveObject = tbl32
            ElseIf veryHeavyAllTables(counter3 - 1) = 33 Then
                tableReserveObject = tbl33
            ElseIf veryHeavyAllTables(counter3 - 1) = 34 Then
                tableReserveObject = tbl34
            ElseIf veryHeavyAllTables(counter3 - 1) = 35 Then
                tableReserveObject = tbl35
            ElseIf veryHeavyAllTables(counter3 - 1) = 36 Then
                tableReserveObject = tbl36
            ElseIf veryHeavyAllTables(counter3 - 1) = 37 Then
                tableReserveObject = tbl37
            ElseIf veryHeavyAllTables(counter3 - 1) = 38 Then
                tableReserveObject = tbl38
            ElseIf veryHeavyAllTables(counter3 - 1) = 39 Then
                tableReserveObject = tbl39
            ElseIf veryHeavyAllTables(counter3 - 1) = 40 Then
                tableReserveObject = tbl40
            ElseIf veryHeavyAllTables(counter3 - 1) = 41 Then
                tableReserveObject = tbl41
            ElseIf veryHeavyAllTables(counter3 - 1) = 42 Then
                tableReserveObject = tbl42
            ElseIf veryHeavyAllTables(counter3 - 1) = 43 Then
                tableReserveObject = tbl43
            ElseIf veryHeavyAllTables(counter3 - 1) = 44 Then
                tableReserveObject = tbl44
            ElseIf veryHeavyAllTables(counter3 - 1) = 45 Then
                tableReserveObject = tbl45
            ElseIf veryHeavyAllTables(counter3 - 1) = 46 Then
                tableReserveObject = tbl46
            ElseIf veryHeavyAllTables(counter3 - 1) = 47 Then
                tableReserveObject = tbl47
            ElseIf veryHeavyAllTables(counter3 - 1) = 48 Then
                tableReserveObject = tbl48
            ElseIf veryHeavyAllTables(counter3 - 1) = 49 Then
                tableReserveObject = tbl49
            ElseIf veryHeavyAllTables(counter3 - 1) = 50 Then
                tableReserveObject = tbl50
            ElseIf veryHeavyAllTables(counter3 - 1) = 51 Then
                ' Value 51 maps to tbl151, the first button of the upper range.
                tableReserveObject = tbl151
            ElseIf veryHeavyAllTables(counter3 - 1) = 52 Then
                tableReserveObject = tbl152
            ElseIf veryHeavyAllTables(counter3 - 1) = 53 Then
                tableReserveObject = tbl153
            ElseIf veryHeavyAllTables(counter3 - 1) = 54 Then
                tableReserveObject = tbl154
            ElseIf veryHeavyAllTables(counter3 - 1) = 55 Then
                tableReserveObject = tbl155
            ElseIf veryHeavyAllTables(counter3 - 1) = 56 Then
                tableReserveObject = tbl156
            ElseIf veryHeavyAllTables(counter3 - 1) = 57 Then
                tableReserveObject = tbl157
            ElseIf veryHeavyAllTables(counter3 - 1) = 58 Then
                tableReserveObject = tbl158
            ElseIf veryHeavyAllTables(counter3 - 1) = 59 Then
                tableReserveObject = tbl159
            ElseIf veryHeavyAllTables(counter3 - 1) = 60 Then
                tableReserveObject = tbl160
            ElseIf veryHeavyAllTables(counter3 - 1) = 61 Then
                tableReserveObject = tbl161
            ElseIf veryHeavyAllTables(counter3 - 1) = 62 Then
                tableReserveObject = tbl162
            ElseIf veryHeavyAllTables(counter3 - 1) = 63 Then
                tableReserveObject = tbl163
            ElseIf veryHeavyAllTables(counter3 - 1) = 64 Then
                tableReserveObject = tbl164
            ElseIf veryHeavyAllTables(counter3 - 1) = 65 Then
                tableReserveObject = tbl165
            ElseIf veryHeavyAllTables(counter3 - 1) = 66 Then
                tableReserveObject = tbl166
            ElseIf veryHeavyAllTables(counter3 - 1) = 67 Then
                tableReserveObject = tbl167
            ElseIf veryHeavyAllTables(counter3 - 1) = 68 Then
                tableReserveObject = tbl168
            ElseIf veryHeavyAllTables(counter3 - 1) = 69 Then
                tableReserveObject = tbl169
            ElseIf veryHeavyAllTables(counter3 - 1) = 70 Then
                tableReserveObject = tbl170
            ElseIf veryHeavyAllTables(counter3 - 1) = 71 Then
                tableReserveObject = tbl171
            ElseIf veryHeavyAllTables(counter3 - 1) = 72 Then
                tableReserveObject = tbl172
            ElseIf veryHeavyAllTables(counter3 - 1) = 73 Then
                tableReserveObject = tbl173
            ElseIf veryHeavyAllTables(counter3 - 1) = 74 Then
                tableReserveObject = tbl174
            ElseIf veryHeavyAllTables(counter3 - 1) = 75 Then
                tableReserveObject = tbl175
            ElseIf veryHeavyAllTables(counter3 - 1) = 76 Then
                tableReserveObject = tbl176
            ElseIf veryHeavyAllTables(counter3 - 1) = 77 Then
                tableReserveObject = tbl177
            ElseIf veryHeavyAllTables(counter3 - 1) = 78 Then
                tableReserveObject = tbl178
            ElseIf veryHeavyAllTables(counter3 - 1) = 79 Then
                tableReserveObject = tbl179
            ElseIf veryHeavyAllTables(counter3 - 1) = 80 Then
                tableReserveObject = tbl180
            ElseIf veryHeavyAllTables(counter3 - 1) = 81 Then
                tableReserveObject = tbl181
            ElseIf veryHeavyAllTables(counter3 - 1) = 82 Then
                tableReserveObject = tbl182
            ElseIf veryHeavyAllTables(counter3 - 1) = 83 Then
                tableReserveObject = tbl183
            ElseIf veryHeavyAllTables(counter3 - 1) = 84 Then
                tableReserveObject = tbl184
            ElseIf veryHeavyAllTables(counter3 - 1) = 85 Then
                tableReserveObject = tbl185
            ElseIf veryHeavyAllTables(counter3 - 1) = 86 Then
                tableReserveObject = tbl186
            ElseIf veryHeavyAllTables(counter3 - 1) = 87 Then
                tableReserveObject = tbl187
            ElseIf veryHeavyAllTables(counter3 - 1) = 88 Then
                tableReserveObject = tbl188
            ElseIf veryHeavyAllTables(counter3 - 1) = 89 Then
                tableReserveObject = tbl189
            ElseIf veryHeavyAllTables(counter3 - 1) = 90 Then
                tableReserveObject = tbl190
            ElseIf veryHeavyAllTables(counter3 - 1) = 91 Then
                tableReserveObject = tbl191
            ElseIf veryHeavyAllTables(counter3 - 1) = 92 Then
                tableReserveObject = tbl192
            ElseIf veryHeavyAllTables(counter3 - 1) = 93 Then
                tableReserveObject = tbl193
            ElseIf veryHeavyAllTables(counter3 - 1) = 94 Then
                tableReserveObject = tbl194
            ElseIf veryHeavyAllTables(counter3 - 1) = 95 Then
                tableReserveObject = tbl195
            ElseIf veryHeavyAllTables(counter3 - 1) = 96 Then
                tableReserveObject = tbl196
            ElseIf veryHeavyAllTables(counter3 - 1) = 97 Then
                tableReserveObject = tbl197
            ElseIf veryHeavyAllTables(counter3 - 1) = 98 Then
                tableReserveObject = tbl198
            ElseIf veryHeavyAllTables(counter3 - 1) = 99 Then
                tableReserveObject = tbl199
            ElseIf veryHeavyAllTables(counter3 - 1) = 100 Then
                tableReserveObject = tbl200
            End If
            ' The test reads the colours left by the two earlier passes. A button that is the
            ' open-order blue RGB(0, 173, 238) or RGB(64, 64, 64) keeps its colour. Any other
            ' button is repainted, including the idle grey and the printed colour. Both sides of
            ' And are evaluated, and colours built with Color.FromArgb compare by value, so a
            ' match needs every channel to be equal.
            If tableReserveObject.BackColor <> Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer)) And tableReserveObject.BackColor <> Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer)) Then
                ' RGB(245, 152, 41) is the reservation orange. Text is not changed, so a reserved
                ' idle table shows only its name, and a printed table keeps its leaving label on
                ' the orange background.
                tableReserveObject.BackColor = Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(41, Byte), Integer))
            End If
            ' Moves to the next element of veryHeavyAllTables.
            counter3 = counter3 + 1
        Loop
        ' Timer1 restarts only after all three passes finish, so its interval is counted from the
        ' end of this repaint, not from the tick before it.
        Timer1.Enabled = True


    End Sub

End Class
