' Saves the table layout on the form as a new floor map under a nickname the user types in. The
' handler rejects a blank or already-used name, creates the floor record first to get its ID, and
' then builds one batch of 100 insert statements. Each statement pairs a table button's position
' on the form with the level and style held at the same index in the current floor map list. The
' batch goes to the database in a single call, and the form then closes.
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.SimplyTouchForTakeaway

Partial Class frmFloorMap
    Inherits System.Windows.Forms.Form

    Private Sub lnkSaveAs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSaveAs.LinkClicked
        Dim stringInput As String = ""
        ' InputBox returns an empty string when the user cancels, so cancelling is handled by the
        ' same blank check as an empty entry.
        stringInput = InputBox("Please enter a nickname:", "Floor Map Nickname", "floor map new")

        ' A blank, whitespace-only or cancelled entry leaves before any database call, so no floor
        ' record is created.
        If stringInput.Trim = "" Then Exit Sub

        Dim theDAO As New simplyTouchDAOImpl

        ' The lookup returns a count of matching names, and anything above zero means the nickname
        ' is taken. The untrimmed input is checked here and saved below.
        If theDAO.doesFloorNameExit(stringInput) > 0 Then
            MsgBox("Nickname already exist, please enter a different name!")
            Exit Sub
        End If

        ' The returned ID is written as theID in every detail row, so this call must happen before
        ' the statements are built.
        Dim floorID As Integer = theDAO.addFloorName(stringInput)
        Dim insertFloorDeatils As String = ""

        Dim theList As New List(Of floorMapDTO)
        ' The list is read by position. Entry counter - 1 supplies level and style for table
        ' number counter, so it needs at least 100 entries in the matching order.
        theList = theDAO.getFloorMap

        ' The counter doubles as the stored tableNumber, from 1 through 100.
        For counter = 1 To 100

            ' Counters 1 through 100 are each matched below, so this new button is always replaced
            ' by a form control before it is used.
            Dim theButton As New Windows.Forms.Button


            ' Counters 1 to 50 map directly to tbl1 through tbl50.
            If counter = 1 Then theButton = tbl1
            If counter = 2 Then theButton = tbl2
            If counter = 3 Then theButton = tbl3
            If counter = 4 Then theButton = tbl4
            If counter = 5 Then theButton = tbl5
            If counter = 6 Then theButton = tbl6
            If counter = 7 Then theButton = tbl7
            If counter = 8 Then theButton = tbl8
            If counter = 9 Then theButton = tbl9
            If counter = 10 Then theButton = tbl10
            If counter = 11 Then theButton = tbl11
            If counter = 12 Then theButton = tbl12
            If counter = 13 Then theButton = tbl13
            If counter = 14 Then theButton = tbl14
            If counter = 15 Then theButton = tbl15
            If counter = 16 Then theButton = tbl16
            If counter = 17 Then theButton = tbl17
            If counter = 18 Then theButton = tbl18
            If counter = 19 Then theButton = tbl19
            If counter = 20 Then theButton = tbl20
            If counter = 21 Then theButton = tbl21
            If counter = 22 Then theButton = tbl22
            If counter = 23 Then theButton = tbl23
            If counter = 24 Then theButton = tbl24
            If counter = 25 Then theButton = tbl25
            If counter = 26 Then theButton = tbl26
            If counter = 27 Then theButton = tbl27
            If counter = 28 Then theButton = tbl28
            If counter = 29 Then theButton = tbl29
            If counter = 30 Then theButton = tbl30
            If counter = 31 Then theButton = tbl31
            If counter = 32 Then theButton = tbl32
            If counter = 33 Then theButton = tbl33
            If counter = 34 Then theButton = tbl34
            If counter = 35 Then theButton = tbl35
            If counter = 36 Then theButton = tbl36
            If counter = 37 Then theButton = tbl37
            If counter = 38 Then theButton = tbl38
            If counter = 39 Then theButton = tbl39
            If counter = 40 Then theButton = tbl40
            If counter = 41 Then theButton = tbl41
            If counter = 42 Then theButton = tbl42
            If counter = 43 Then theButton = tbl43
            If counter = 44 Then theButton = tbl44
            If counter = 45 Then theButton = tbl45
            If counter = 46 Then theButton = tbl46
            If counter = 47 Then theButton = tbl47
            If counter = 48 Then theButton = tbl48
            If counter = 49 Then theButton = tbl49
            If counter = 50 Then theButton = tbl50

            ' Counters 51 to 100 map to tbl101 through tbl150, so the stored table number is the
            ' counter and not the number in the control name. For example, tbl101 is saved as
            ' table 51.
            If counter = 51 Then theButton = tbl101
            If counter = 52 Then theButton = tbl102
            If counter = 53 Then theButton = tbl103
            If counter = 54 Then theButton = tbl104
            If counter = 55 Then theButton = tbl105
            If counter = 56 Then theButton = tbl106
            If counter = 57 Then theButton = tbl107
            If counter = 58 Then theButton = tbl108
            If counter = 59 Then theButton = tbl109
            If counter = 60 Then theButton = tbl110
            If counter = 61 Then theButton = tbl111
            If counter = 62 Then theButton = tbl112
            If counter = 63 Then theButton = tbl113
            If counter = 64 Then theButton = tbl114
            If counter = 65 Then theButton = tbl115
            If counter = 66 Then theButton = tbl116
            If counter = 67 Then theButton = tbl117
            If counter = 68 Then theButton = tbl118
            If counter = 69 Then theButton = tbl119
            If counter = 70 Then theButton = tbl120
            If counter = 71 Then theButton = tbl121
            If counter = 72 Then theButton = tbl122
            If counter = 73 Then theButton = tbl123
            If counter = 74 Then theButton = tbl124
            If counter = 75 Then theButton = tbl125
            If counter = 76 Then theButton = tbl126
            If counter = 77 Then theButton = tbl127
            If counter = 78 Then theButton = tbl128
            If counter = 79 Then theButton = tbl129
            If counter = 80 Then theButton = tbl130
            If counter = 81 Then theButton = tbl131
            If counter = 82 Then theButton = tbl132
            If counter = 83 Then theButton = tbl133
            If counter = 84 Then theButton = tbl134
            If counter = 85 Then theButton = tbl135
            If counter = 86 Then theButton = tbl136
            If counter = 87 Then theButton = tbl137
            If counter = 88 Then theButton = tbl138
            If counter = 89 Then theButton = tbl139
            If counter = 90 Then theButton = tbl140
            If counter = 91 Then theButton = tbl141
            If counter = 92 Then theButton = tbl142
            If counter = 93 Then theButton = tbl143
            If counter = 94 Then theButton = tbl144
            If counter = 95 Then theButton = tbl145
            If counter = 96 Then theButton = tbl146
            If counter = 97 Then theButton = tbl147
            If counter = 98 Then theButton = tbl148
            If counter = 99 Then theButton = tbl149
            If counter = 100 Then theButton = tbl150


            ' Example: with floorID 7, counter 3, tbl3 at (120, 45) and the level and style from
            ' theList(2), this appends "insert into floorMapDetails (...) values (7, 3, 120, 45,
            ' level, style); ". Location is relative to the button's parent container. Statements
            ' are joined by semicolons into one string.
            insertFloorDeatils = insertFloorDeatils & "insert into floorMapDetails (theID, tableNumber, theX, theY, t_level, t_style) values (" & floorID & ", " & counter & ", " & theButton.Location.X & ", " & theButton.Location.Y & ", " & theList(counter - 1).t_levelProperty & ", " & theList(counter - 1).t_styleProperty & "); "
        Next

        ' All 100 rows are sent in one call rather than one call per table.
        theDAO.addFloorDetails(insertFloorDeatils)
        ' The form closes only after a successful save. The early exits above leave it open so the
        ' user can try another name.
        Close()

    End Sub

End Class
