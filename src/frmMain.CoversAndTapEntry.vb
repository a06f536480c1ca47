' Lets staff pick a cover count (number of people) for the selected table and fill in a name and
' number on a separate tap panel, all within the main form. showCovers places the covers panel
' over Panel3 and lays out its buttons. Each cover button, the cancel button and the free-entry
' button write numberOfPeople and then call showCovers_Hide, which calls selectTableTakeaway and
' covers the floor panel again. The panels are never made invisible; they are parked off-screen at
' 5000,5000 and moved back when shown. While barcodeFlag is 1, every click and text-box Enter
' handler here exits before changing any state.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only its location is read here: showCovers moves the covers panel to that point.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_2_covers As System.Windows.Forms.Button
    Friend WithEvents btn_7_covers As System.Windows.Forms.Button
    Friend WithEvents btn_3_covers As System.Windows.Forms.Button
    Friend WithEvents btn_14_covers As System.Windows.Forms.Button
    Friend WithEvents btn_1_covers As System.Windows.Forms.Button
    Friend WithEvents btn_8_covers As System.Windows.Forms.Button
    Friend WithEvents btn_6_covers As System.Windows.Forms.Button
    Friend WithEvents btn_13_covers As System.Windows.Forms.Button
    Friend WithEvents btn_10_covers As System.Windows.Forms.Button
    Friend WithEvents btn_9_covers As System.Windows.Forms.Button
    Friend WithEvents btn_5_covers As System.Windows.Forms.Button
    Friend WithEvents btn_12_covers As System.Windows.Forms.Button
    Friend WithEvents btn_11_covers As System.Windows.Forms.Button
    Friend WithEvents btn_4_covers As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds 0 when neither box has been entered since showTap reset it.
    ''' </summary>
    Dim nameOrNumberSelected As Integer 'name = 1  number = 2'

#Region "Covers"

    ''' <summary>
    ''' Reached when covers are to be chosen; one business name skips the panel entirely and records
    ''' zero covers.
    ''' </summary>
    Public Sub showCovers()
        ' The name is upper-cased before a substring test, so the match ignores case; the early
        ' Return skips all layout below.
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GALINHA") Then
            numberOfPeople = 0
            showCovers_Hide()
            Return
        End If

        ' If an earlier hide left the floor covered, it is revealed again by showing it and
        ' shrinking the covering panel to zero size.
        If xPanel_Floor.Visible = False Then
            xPanel_Floor.Visible = True
            panelToHideFloor.Size = New Point(0, 0)
        End If

        lblTableForCovers.Text = "Table: " & getTableName(TableTakeawaySelected)
        ' The covers panel is moved on-screen rather than made visible, mirroring how
        ' showCovers_Hide parks it.
        xPanel_covers.Location = New Point(Panel3.Location.X, Panel3.Location.Y)
        ' Buttons 1 to 3 stay where the designer placed them and fix the three columns; every
        ' other button copies a column's X and adds 71 pixels per row, so with btn_1 at Y 10,
        ' btn_4 lands at 81 and btn_10 at 223.
        btn_4_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71)
        btn_5_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71)
        btn_6_covers.Location = New Point(btn_3_covers.Location.X, btn_3_covers.Location.Y + 71)

        btn_7_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71 + 71)
        btn_8_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71 + 71)
        btn_9_covers.Location = New Point(btn_3_covers.Location.X, btn_3_covers.Location.Y + 71 + 71)

        btn_10_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71 + 71 + 71)
        btn_11_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71 + 71 + 71)
        btn_12_covers.Location = New Point(btn_3_covers.Location.X, btn_3_covers.Location.Y + 71 + 71 + 71)

        btn_13_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71 + 71 + 71 + 71)
        btn_14_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71 + 71 + 71 + 71)
        btn_15_covers.Location = New Point(btn_3_covers.Location.X, btn_3_covers.Location.Y + 71 + 71 + 71 + 71)

        btn_16_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71 + 71 + 71 + 71 + 71)
        btn_17_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71 + 71 + 71 + 71 + 71)
        btn_18_covers.Location = New Point(btn_3_covers.Location.X, btn_3_covers.Location.Y + 71 + 71 + 71 + 71 + 71)

        ' The seventh row holds only two buttons, 19 and 20, in the first two columns; btn_19 sits
        ' 426 pixels below btn_1.
        btn_19_covers.Location = New Point(btn_1_covers.Location.X, btn_1_covers.Location.Y + 71 + 71 + 71 + 71 + 71 + 71)
        btn_20_covers.Location = New Point(btn_2_covers.Location.X, btn_2_covers.Location.Y + 71 + 71 + 71 + 71 + 71 + 71)
    End Sub

    ''' <summary>
    ''' Shared exit for every covers button: selectTableTakeaway runs first, then the floor is
    ''' hidden by sizing panelToHideFloor to the floor panel's full size.
    ''' </summary>
    Public Sub showCovers_Hide()
        selectTableTakeaway()
        panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
        xPanel_Floor.Visible = False
        ' Parking the panel far off-screen hides it while keeping it visible, so showCovers only
        ' has to move it back.
        xPanel_covers.Location = New Point(5000, 5000)
    End Sub

    ''' <summary>
    ''' Cancelling still records zero covers before leaving, so an earlier count for this selection
    ''' is not kept.
    ''' </summary>
    Private Sub btnCancel_covers_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel_covers.Click
        ' While barcodeFlag is 1 the click is ignored; showBarcodeError runs only when
        ' enterKeyPressed returns 1, and the handler exits either way.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 0
        showCovers_Hide()
    End Sub

    ''' <summary>
    ''' Every numbered handler from here to btn_20 follows one pattern: the same barcode guard, then
    ''' numberOfPeople set to the button's own number, then showCovers_Hide.
    ''' </summary>
    Private Sub btn_1_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_1_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 1
        showCovers_Hide()
    End Sub


    Private Sub btn_2_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_2_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 2
        showCovers_Hide()
    End Sub

    Private Sub btn_3_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_3_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 3
        showCovers_Hide()
    End Sub

    Private Sub btn_4_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_4_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 4
        showCovers_Hide()
    End Sub

    Private Sub btn_5_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_5_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 5
        showCovers_Hide()
    End Sub

    Private Sub btn_6_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_6_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 6
        showCovers_Hide()
    End Sub

    Private Sub btn_7_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_7_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 7
        showCovers_Hide()
    End Sub

    Private Sub btn_8_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_8_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 8
        showCovers_Hide()
    End Sub

    Private Sub btn_9_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_9_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 9
        showCovers_Hide()
    End Sub

    Private Sub btn_10_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_10_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 10
        showCovers_Hide()
    End Sub

    Private Sub btn_11_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_11_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 11
        showCovers_Hide()
    End Sub

    Private Sub btn_12_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_12_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 12
        showCovers_Hide()
    End Sub

    Private Sub btn_13_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_13_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 13
        showCovers_Hide()
    End Sub

    Private Sub btn_14_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_14_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 14
        showCovers_Hide()
    End Sub

    Private Sub btn_15_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_15_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 15
        showCovers_Hide()
    End Sub

    Private Sub btn_16_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_16_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 16
        showCovers_Hide()
    End Sub

    Private Sub btn_17_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_17_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 17
        showCovers_Hide()
    End Sub

    Private Sub btn_18_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_18_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 18
        showCovers_Hide()
    End Sub

    Private Sub btn_19_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_19_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 19
        showCovers_Hide()
    End Sub

    Private Sub btn_20_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_20_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        numberOfPeople = 20
        showCovers_Hide()
    End Sub

    ''' <summary>
    ''' Free entry for counts beyond the buttons; unlike the other handlers, the panel stays open
    ''' when the input is not accepted.
    ''' </summary>
    Private Sub btn_Other_covers_Click(sender As System.Object, e As System.EventArgs) Handles btn_Other_covers.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        Dim k As String = ""
        ' The prompt is prefilled with 15; cancelling the box returns an empty string, which then
        ' fails the conversion below.
        k = InputBox("Please enter a number:" & vbCrLf & "Tip: use number only!", "Covers", 15)
        Dim NumberOfCovers As Integer
        Try
            ' CInt rounds decimal text, so "2.5" gives 2 and "7.6" gives 8; text that is not
            ' numeric throws and is caught.
            NumberOfCovers = CInt(k)
        Catch ex As Exception
            ' After a failed conversion NumberOfCovers keeps its default of 0, so the check below
            ' rejects it.
            MsgBox("Please enter a number.")
        End Try

        ' Zero and negative values are ignored: numberOfPeople is unchanged and the covers panel
        ' stays on screen for another choice.
        If NumberOfCovers > 0 Then
            numberOfPeople = NumberOfCovers
            showCovers_Hide()
        End If
    End Sub

#End Region

#Region "Tap"

    ''' <summary>
    ''' Opens the tap panel with both fields cleared and the name field focused.
    ''' </summary>
    Public Sub showTap()
        ' The floor is covered the same way showCovers_Hide does it, before the tap panel is
        ' placed.
        panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
        xPanel_Floor.Visible = False
        ' The X offset comes from Constants.screenSize, so a screenSize of 1920 puts the panel's
        ' left edge at 552, and its top is always 63.
        xPanel_Tap.Location = New Size(Common.Constants.screenSize / 2 - 408, 63)

        ' populateTap runs before resetTabBackground, so every btnCovers_ button shows the default
        ' blue on opening.
        populateTap()
        resetTabBackground()
        tapName = ""
        tapNumber = ""
        t_name.Text = ""
        t_number.Text = ""
        ' The selection is cleared before t_name.Select so that, once focus lands in the name box,
        ' its Enter handler can set it to 1.
        nameOrNumberSelected = 0
        t_name.Select()
    End Sub

    ''' <summary>
    ''' Only parks the tap panel off-screen and calls selectTableTakeaway; the floor stays covered
    ''' until showCovers reveals it.
    ''' </summary>
    Public Sub showTap_Hide()
        xPanel_Tap.Location = New Point(5000, 5000)
        selectTableTakeaway()
    End Sub

    ''' <summary>
    ''' Sets all twelve btnCovers_ buttons to the same blue that marks a focused text box.
    ''' </summary>
    Public Sub resetTabBackground()
        btnCovers_1.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_2.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_3.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_4.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_5.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_6.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_7.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_8.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_9.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_10.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_11.BackColor = Color.FromArgb(0, 173, 238)
        btnCovers_12.BackColor = Color.FromArgb(0, 173, 238)
    End Sub

    ''' <summary>
    ''' Records which box the user is in; the barcode guard leaves the earlier value unchanged when
    ''' it exits.
    ''' </summary>
    Private Sub t_name_Enter(sender As System.Object, e As System.EventArgs) Handles t_name.Enter
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        nameOrNumberSelected = 1
    End Sub

    ''' <summary>
    ''' Same guard as the name box, marking the number box as selected.
    ''' </summary>
    Private Sub t_number_Enter(sender As System.Object, e As System.EventArgs) Handles t_number.Enter
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        nameOrNumberSelected = 2
    End Sub

    ''' <summary>
    ''' SelectAll on focus means the next typed text replaces the whole entry instead of adding to
    ''' it.
    ''' </summary>
    Private Sub t_name_GotFocus(sender As System.Object, e As System.EventArgs) Handles t_name.GotFocus
        t_name.BackColor = Color.FromArgb(0, 173, 238)
        t_name.SelectAll()
    End Sub

    ''' <summary>
    ''' Focus loss restores the grey used for an inactive box; the same pair of colours is used for
    ''' t_number.
    ''' </summary>
    Private Sub t_name_LostFocus(sender As System.Object, e As System.EventArgs) Handles t_name.LostFocus
        t_name.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same focus highlighting as t_name, applied to the number box.
    ''' </summary>
    Private Sub t_number_GotFocus(sender As System.Object, e As System.EventArgs) Handles t_number.GotFocus
        t_number.BackColor = Color.FromArgb(0, 173, 238)
        t_number.SelectAll()
    End Sub

    ''' <summary>
    ''' Number box returns to the inactive grey when focus moves elsewhere.
    ''' </summary>
    Private Sub t_number_LostFocus(sender As System.Object, e As System.EventArgs) Handles t_number.LostFocus
        t_number.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

#End Region

End Class
