Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used to enter numbers and letters onto the Name or Number textboxes
    ''' </summary>
    Private Sub KeyboardClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnKey_A.Click, btnKey_B.Click, btnKey_C.Click, btnKey_D.Click, btnKey_E.Click, btnKey_F.Click, btnKey_G.Click, btnKey_H.Click, btnKey_I.Click, btnKey_J.Click,
        btnKey_K.Click, btnKey_L.Click, btnKey_M.Click, btnKey_N.Click, btnKey_O.Click, btnKey_P.Click, btnKey_Q.Click, btnKey_R.Click, btnKey_S.Click, btnKey_T.Click,
        btnKey_U.Click, btnKey_V.Click, btnKey_W.Click, btnKey_X.Click, btnKey_Y.Click, btnKey_Z.Click, btnKey_0.Click, btnKey_1.Click, btnKey_2.Click, btnKey_3.Click,
        btnKey_4.Click, btnKey_5.Click, btnKey_6.Click, btnKey_7.Click, btnKey_8.Click, btnKey_9.Click, btnKey_SPACE.Click, btnKey_Backspace.Click
        ' While barcodeFlag is 1 this handler always exits. enterKeyPressed() only decides whether
        ' showBarcodeError() is shown before exiting. This same guard is copied into btnGo_Click
        ' and all twelve cover handlers, so any change has to be made in each of them.
        If barcodeFlag = 1 Then
            ' Both exits leave the textboxes as they are, so a pending scan cannot pick up stray
            ' characters from the on-screen keys. enterKeyPressed() is called again on every click
            ' that is blocked this way.
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                ' Any return value other than exactly 1, such as 0 or 2, ends up here and exits
                ' without a message.
                Exit Sub
            End If
        End If

        ' Because this field is an Integer, Nothing means 0. Key presses are ignored until
        ' something sets it to a nonzero value.
        If nameOrNumberSelected = Nothing Then Exit Sub

        ' The sender must be a Button, or CType throws InvalidCastException.
        Dim newKey As Button = CType(sender, Button)

        ' Matching is on the exact button text. A key whose text matches no branch does nothing.
        ' Nothing limits the length of either field.
        If newKey.Text = "A" Then
            ' Only the value 1 sends keys to t_name. Every other nonzero value, for example 2 or
            ' -1, sends them to t_number. With nameOrNumberSelected = 2, t_number holding "12" and
            ' the A key pressed, t_number becomes "12A".
            If nameOrNumberSelected = 1 Then
                ' The character always goes at the end of the text, wherever the caret or
                ' selection is in t_name, because the whole Text is rebuilt from the old text plus
                ' the letter.
                t_name.Text = t_name.Text & "A"
            Else
                ' t_number accepts letters as readily as digits. Nothing here limits that field to
                ' numeric input.
                t_number.Text = t_number.Text & "A"
            End If

        ElseIf newKey.Text = "B" Then
            ' Each later branch repeats this two-way pattern with its own character. Adding a key
            ' needs both a new entry in the Handles list and a new ElseIf that compares against
            ' that button's exact Text.
            If nameOrNumberSelected = 1 Then
                ' Each letter branch appends a fixed capital letter, so the on-screen keys never
                ' produce lowercase text in either field.
                t_name.Text = t_name.Text & "B"
            Else
                t_number.Text = t_number.Text & "B"
            End If

        ElseIf newKey.Text = "C" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "C"
            Else
                t_number.Text = t_number.Text & "C"
            End If

        ElseIf newKey.Text = "D" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "D"
            Else
                t_number.Text = t_number.Text & "D"
            End If

        ElseIf newKey.Text = "E" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "E"
            Else
                t_number.Text = t_number.Text & "E"
            End If

        ElseIf newKey.Text = "F" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "F"
            Else
                t_number.Text = t_number.Text & "F"
            End If

        ElseIf newKey.Text = "G" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "G"
            Else
                t_number.Text = t_number.Text & "G"
            End If

        ElseIf newKey.Text = "H" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "H"
            Else
                t_number.Text = t_number.Text & "H"
            End If

        ElseIf newKey.Text = "I" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "I"
            Else
                t_number.Text = t_number.Text & "I"
            End If

        ElseIf newKey.Text = "J" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "J"
            Else
                t_number.Text = t_number.Text & "J"
            End If

        ElseIf newKey.Text = "K" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "K"
            Else
                t_number.Text = t_number.Text & "K"
            End If

        ElseIf newKey.Text = "L" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "L"
            Else
                t_number.Text = t_number.Text & "L"
            End If

        ElseIf newKey.Text = "M" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "M"
            Else
                t_number.Text = t_number.Text & "M"
            End If

        ElseIf newKey.Text = "N" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "N"
            Else
                t_number.Text = t_number.Text & "N"
            End If

        ElseIf newKey.Text = "O" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "O"
            Else
                t_number.Text = t_number.Text & "O"
            End If

        ElseIf newKey.Text = "P" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "P"
            Else
                t_number.Text = t_number.Text & "P"
            End If

        ElseIf newKey.Text = "Q" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "Q"
            Else
                t_number.Text = t_number.Text & "Q"
            End If

        ElseIf newKey.Text = "R" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "R"
            Else
                t_number.Text = t_number.Text & "R"
            End If

        ElseIf newKey.Text = "S" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "S"
            Else
                t_number.Text = t_number.Text & "S"
            End If

        ElseIf newKey.Text = "T" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "T"
            Else
                t_number.Text = t_number.Text & "T"
            End If

        ElseIf newKey.Text = "U" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "U"
            Else
                t_number.Text = t_number.Text & "U"
            End If

        ElseIf newKey.Text = "V" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "V"
            Else
                t_number.Text = t_number.Text & "V"
            End If

        ElseIf newKey.Text = "W" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "W"
            Else
                t_number.Text = t_number.Text & "W"
            End If

        ElseIf newKey.Text = "X" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "X"
            Else
                t_number.Text = t_number.Text & "X"
            End If

        ElseIf newKey.Text = "Y" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "Y"
            Else
                t_number.Text = t_number.Text & "Y"
            End If

        ElseIf newKey.Text = "Z" Then
            ' Z is the last letter branch and the digits follow. Every branch compares against a
            ' different text, so the order of the branches does not change which one matches.
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "Z"
            Else
                t_number.Text = t_number.Text & "Z"
            End If

        ElseIf newKey.Text = "0" Then
            ' Digits go into t_name just as letters do, so a name such as "TABLE 7" can be built
            ' with these keys.
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "0"
            Else
                ' With t_number "4" and key 0 the result is "40". Leading zeros are kept: "0"
                ' followed by "7" gives "07".
                t_number.Text = t_number.Text & "0"
            End If

        ElseIf newKey.Text = "1" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "1"
            Else
                t_number.Text = t_number.Text & "1"
            End If

        ElseIf newKey.Text = "2" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "2"
            Else
                t_number.Text = t_number.Text & "2"
            End If

        ElseIf newKey.Text = "3" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "3"
            Else
                t_number.Text = t_number.Text & "3"
            End If

        ElseIf newKey.Text = "4" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "4"
            Else
                t_number.Text = t_number.Text & "4"
            End If

        ElseIf newKey.Text = "5" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "5"
            Else
                t_number.Text = t_number.Text & "5"
            End If

        ElseIf newKey.Text = "6" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "6"
            Else
                t_number.Text = t_number.Text & "6"
            End If

        ElseIf newKey.Text = "7" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "7"
            Else
                t_number.Text = t_number.Text & "7"
            End If

        ElseIf newKey.Text = "8" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "8"
            Else
                t_number.Text = t_number.Text & "8"
            End If

        ElseIf newKey.Text = "9" Then
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & "9"
            Else
                t_number.Text = t_number.Text & "9"
            End If

        ElseIf newKey.Text = "SPACE" Then
            ' The button's text is the word SPACE, but the character appended is a single blank,
            ' so "AB" becomes "AB ". Leading or repeated spaces are not trimmed here or in
            ' btnGo_Click.
            If nameOrNumberSelected = 1 Then
                t_name.Text = t_name.Text & " "
            Else
                ' Spaces can also go into t_number, so it can end up as something like "12 3".
                t_number.Text = t_number.Text & " "
            End If

        ElseIf newKey.Text = "&Backspace" Then
            ' The match includes the ampersand in "&Backspace". WinForms treats the ampersand as a
            ' mnemonic marker and does not draw it. If the button's Text is changed to drop the
            ' ampersand, this branch never matches and the key does nothing.
            If nameOrNumberSelected = 1 Then
                ' Empty text is left unchanged. The guard keeps Substring from getting a length
                ' of -1, which would throw.
                If Not t_name.Text = "" Then
                    ' Removes exactly one character from the end. For "AB1", Length is 3 and
                    ' Substring(0, 2) gives "AB". A one-character name such as "A" becomes "".
                    t_name.Text = t_name.Text.Substring(0, t_name.Text.Length - 1)
                End If
            Else
                ' The same empty-text guard applies to t_number, so pressing Backspace repeatedly
                ' on "" changes nothing.
                If Not t_number.Text = "" Then
                    ' For "123", Substring(0, 2) leaves "12". One more press gives "1", then "".
                    t_number.Text = t_number.Text.Substring(0, t_number.Text.Length - 1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler has the same barcode guard as KeyboardClick. While a scan is pending, the typed
    ''' name and number are not captured and showTap_Hide is not called.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' Both values are taken exactly as typed. Either may be empty, and no covers button has to
        ' be pressed before Go is accepted.
        tapName = t_name.Text
        ' t_number.Text is passed on without checks. It can contain letters or spaces from
        ' KeyboardClick, or be empty.
        tapNumber = t_number.Text

        ' showTap_Hide runs after both assignments, so if it reads tapName or tapNumber it sees
        ' the values just typed. This handler clears neither textbox and does not read or reset
        ' numberOfPeople. That field keeps the last covers value, or its earlier value if no
        ' covers button was pressed.
        showTap_Hide()
    End Sub

    ''' <summary>
    ''' All twelve cover handlers are identical apart from the button and the count they set. A
    ''' change to one has to be repeated in the other eleven.
    ''' </summary>
    Private Sub btnCovers_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' The highlight is set after resetTabBackground so the reset cannot undo it. With this
        ' order, only the last pressed covers button keeps the gray highlight.
        resetTabBackground()
        btnCovers_1.BackColor = Color.Gray
        ' The count equals the button's number. Each press overwrites it rather than adding, so
        ' pressing covers 4 and then covers 1 leaves numberOfPeople at 1.
        numberOfPeople = 1
        ' Focus moves to t_name, but nameOrNumberSelected is not changed, so on-screen keys keep
        ' going to whichever field was chosen before.
        t_name.Select()
    End Sub

    ''' <summary>
    ''' The handlers appear in the order 1, 4, 11, 12, 5, 9, 10, 6, 8, 3, 7, 2, not sorted by count.
    ''' Each one assigns its own constant, so numberOfPeople is only ever set here to a value from 1
    ''' to 12.
    ''' </summary>
    Private Sub btnCovers_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_4.Click
        If barcodeFlag = 1 Then
            ' A covers press during a pending scan exits before resetTabBackground runs. Neither
            ' the highlight nor numberOfPeople changes, so the earlier selection stays gray and
            ' stays counted.
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_4.BackColor = Color.Gray
        numberOfPeople = 4
        ' Select() gives t_name the keyboard focus. A physical keyboard then types into the name
        ' field even while the on-screen keys are still sent to t_number.
        t_name.Select()
    End Sub

    Private Sub btnCovers_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_11.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        ' Color.Gray is written separately in each of the twelve handlers. Changing the highlight
        ' colour means editing every one of them, and also whatever resetTabBackground restores.
        btnCovers_11.BackColor = Color.Gray
        numberOfPeople = 11
        t_name.Select()
    End Sub

    Private Sub btnCovers_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_12.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_12.BackColor = Color.Gray
        ' Two-digit counts such as 12 are set in exactly the same way as single-digit ones. There
        ' is no step that combines or checks presses, for example 12 followed by 1.
        numberOfPeople = 12
        t_name.Select()
    End Sub

    Private Sub btnCovers_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_5.BackColor = Color.Gray
        ' Pressing the same covers button twice runs the full sequence again and leaves
        ' numberOfPeople at the same value, here 5.
        numberOfPeople = 5
        t_name.Select()
    End Sub

    Private Sub btnCovers_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_9.BackColor = Color.Gray
        numberOfPeople = 9
        t_name.Select()
    End Sub

    Private Sub btnCovers_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_10.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_10.BackColor = Color.Gray
        ' The value stored is the number 10, taken from this handler's constant, not from the
        ' button's Text.
        numberOfPeople = 10
        t_name.Select()
    End Sub

    Private Sub btnCovers_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_6.BackColor = Color.Gray
        numberOfPeople = 6
        t_name.Select()
    End Sub

    Private Sub btnCovers_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_8.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_8.BackColor = Color.Gray
        numberOfPeople = 8
        t_name.Select()
    End Sub

    Private Sub btnCovers_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_3.BackColor = Color.Gray
        numberOfPeople = 3
        ' numberOfPeople is shared form state, and the last successful covers press, here 3, is
        ' the value any later code reads.
        t_name.Select()
    End Sub

    Private Sub btnCovers_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_7.BackColor = Color.Gray
        numberOfPeople = 7
        ' Focus always ends on t_name after a covers press, so the press also takes focus away
        ' from t_number if the user had clicked into it.
        t_name.Select()
    End Sub

    Private Sub btnCovers_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCovers_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        resetTabBackground()
        btnCovers_2.BackColor = Color.Gray
        ' This handler follows the same sequence as the other eleven: guard, reset, highlight,
        ' count, focus. Any change to that sequence has to be made in all twelve handlers.
        numberOfPeople = 2
        t_name.Select()
    End Sub
End Class
