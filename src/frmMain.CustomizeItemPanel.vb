' Handles the item customisation panel of the main form. The panel has an on-screen keyboard, key
' filters, focus highlighting, quantity plus and minus, category buttons, and OK, Delete and
' Cancel. Keyboard clicks go to the price box or the notes box, depending on the value of str. OK,
' Delete and the category buttons set the shared or instance flags and values first, and then call
' doHideCustomize. Every click and key handler starts with the same barcodeFlag guard, so nothing
' on the panel reacts while that flag is 1.
Imports Tyro.Integ
Imports System.Drawing.Printing
Imports System.Drawing
Imports JALRATIX.Common


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only in customize_btnOK_Click, from the price box text after it has converted without
    ''' error. Because it is Shared, one value is shared by every frmMain instance.
    ''' </summary>
    Public Shared customize_sellingPrice As Double
    ''' <summary>
    ''' Set only in customize_btnOK_Click, from t_qty after a successful conversion. It is Shared,
    ''' like the price.
    ''' </summary>
    Public Shared customize_qty As Double
    ''' <summary>
    ''' Set to 1 by OK and by each of the four category buttons, just before the panel is hidden.
    ''' Nothing in this file resets it to 0.
    ''' </summary>
    Public Shared customize_saveButtonClicked As Integer
    ''' <summary>
    ''' Set to 1 only by the Delete button, before doHideCustomize runs. It is never cleared here.
    ''' </summary>
    Dim customize_doDelete As Integer

    ''' <summary>
    ''' Holds the item's accumulated description. OK appends each non-blank note to it as a new line
    ''' with a " •• " prefix.
    ''' </summary>
    Friend WithEvents t_old_description As System.Windows.Forms.TextBox

    ''' <summary>
    ''' One handler serves every on-screen keyboard button and dispatches on the button's Text. The
    ''' backspace label is compared as "&amp;Backspace", including the mnemonic ampersand, so
    ''' renaming the button's Text would silently stop backspace from working.
    ''' </summary>
    Private Sub customize_KeyboardClick(sender As System.Object, e As System.EventArgs) Handles customize_Button22.Click, customize_Button21.Click, customize_Button23.Click, customize_Button7.Click, customize_Button8.Click, customize_Button20.Click, customize_Button24.Click, customize_Button6.Click, customize_Button9.Click, customize_Button19.Click, customize_Button16.Click, customize_Button5.Click, customize_Button10.Click, customize_Button18.Click, customize_Button15.Click, customize_Button4.Click, customize_Button11.Click, customize_Button17.Click, customize_Button14.Click, customize_Button3.Click, customize_Button12.Click, customize_Button26.Click, customize_Button13.Click, customize_Button25.Click, customize_Button27.Click, customize_Button28.Click, customize_Button39.Click, customize_Button38.Click, customize_Button37.Click, customize_Button36.Click, customize_Button35.Click, customize_Button34.Click, customize_Button33.Click, customize_Button41.Click, customize_Button40.Click, customize_Button32.Click, customize_Button31.Click, customize_Button1.Click, Button2.Click, Button43.Click

        ' This guard appears in every handler: while barcodeFlag is 1 the input is ignored. The
        ' error is shown only when enterKeyPressed returns 1, so other keys are dropped without a
        ' message.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        Try

            ' When str is "1", only digits, the point and backspace change the price box. Letter
            ' buttons fall through every branch, but they still refocus the box below.
            If str = "1" Then

                ' If the sender is not a Button, CType throws here. The empty Catch at the end
                ' then swallows it and no text changes.
                Dim btn As Button = CType(sender, Button)


                If btn.Text = "0" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "0"

                ElseIf btn.Text = "1" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "1"

                ElseIf btn.Text = "2" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "2"

                ElseIf btn.Text = "3" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "3"

                ElseIf btn.Text = "4" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "4"

                ElseIf btn.Text = "5" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "5"

                ElseIf btn.Text = "6" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "6"

                ElseIf btn.Text = "7" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "7"

                ElseIf btn.Text = "8" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "8"

                ElseIf btn.Text = "9" Then

                    customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "9"

                ElseIf btn.Text = "." Then

                    ' A point is added only to a non-blank value that has none yet. For example,
                    ' "12" becomes "12.", while "12.5" and "" stay unchanged. So the price never
                    ' starts with a point and never has two.
                    If customize_t_sellingPrice.Text.Trim() <> "" Then
                        If customize_t_sellingPrice.Text.Contains(".") = False Then
                            customize_t_sellingPrice.Text = customize_t_sellingPrice.Text & "."
                        End If
                    End If


                ElseIf btn.Text = "&Backspace" Then

                    ' The blank check uses Trim but Substring works on the untrimmed text. "12.5"
                    ' becomes "12.", and whitespace-only text is left as it is.
                    If customize_t_sellingPrice.Text.Trim() <> "" Then
                        customize_t_sellingPrice.Text = customize_t_sellingPrice.Text.Substring(0, customize_t_sellingPrice.Text.Length - 1)
                    End If

                End If

                ' Selecting the box fires its GotFocus handler, which selects all the text.
                ' Sending RIGHT then moves the caret to the end, so the next physical keystroke
                ' appends instead of replacing the whole price.
                customize_t_sellingPrice.Select()
                SendKeys.Send("{RIGHT}")


            ElseIf str = "2" Then

                ' When str is "2", the notes box accepts letters, digits, the point, the hyphen
                ' and a space, which comes from the "SPACE" button. Unlike the price box, points
                ' here are not limited.
                Dim btn As Button = CType(sender, Button)

                If btn.Text = "A" Then

                    customize_t_product.Text = customize_t_product.Text & "A"

                ElseIf btn.Text = "B" Then

                    customize_t_product.Text = customize_t_product.Text & "B"

                ElseIf btn.Text = "C" Then

                    customize_t_product.Text = customize_t_product.Text & "C"

                ElseIf btn.Text = "D" Then

                    customize_t_product.Text = customize_t_product.Text & "D"

                ElseIf btn.Text = "E" Then

                    customize_t_product.Text = customize_t_product.Text & "E"

                ElseIf btn.Text = "F" Then

                    customize_t_product.Text = customize_t_product.Text & "F"

                ElseIf btn.Text = "G" Then

                    customize_t_product.Text = customize_t_product.Text & "G"

                ElseIf btn.Text = "H" Then

                    customize_t_product.Text = customize_t_product.Text & "H"

                ElseIf btn.Text = "I" Then

                    customize_t_product.Text = customize_t_product.Text & "I"

                ElseIf btn.Text = "J" Then

                    customize_t_product.Text = customize_t_product.Text & "J"

                ElseIf btn.Text = "K" Then

                    customize_t_product.Text = customize_t_product.Text & "K"

                ElseIf btn.Text = "L" Then

                    customize_t_product.Text = customize_t_product.Text & "L"

                ElseIf btn.Text = "M" Then

                    customize_t_product.Text = customize_t_product.Text & "M"

                ElseIf btn.Text = "N" Then

                    customize_t_product.Text = customize_t_product.Text & "N"

                ElseIf btn.Text = "O" Then

                    customize_t_product.Text = customize_t_product.Text & "O"

                ElseIf btn.Text = "P" Then

                    customize_t_product.Text = customize_t_product.Text & "P"

                ElseIf btn.Text = "Q" Then

                    customize_t_product.Text = customize_t_product.Text & "Q"

                ElseIf btn.Text = "R" Then

                    customize_t_product.Text = customize_t_product.Text & "R"

                ElseIf btn.Text = "S" Then

                    customize_t_product.Text = customize_t_product.Text & "S"

                ElseIf btn.Text = "T" Then

                    customize_t_product.Text = customize_t_product.Text & "T"

                ElseIf btn.Text = "U" Then

                    customize_t_product.Text = customize_t_product.Text & "U"

                ElseIf btn.Text = "V" Then

                    customize_t_product.Text = customize_t_product.Text & "V"

                ElseIf btn.Text = "W" Then

                    customize_t_product.Text = customize_t_product.Text & "W"

                ElseIf btn.Text = "X" Then

                    customize_t_product.Text = customize_t_product.Text & "X"

                ElseIf btn.Text = "Y" Then

                    customize_t_product.Text = customize_t_product.Text & "Y"

                ElseIf btn.Text = "Z" Then

                    customize_t_product.Text = customize_t_product.Text & "Z"

                ElseIf btn.Text = "0" Then

                    customize_t_product.Text = customize_t_product.Text & "0"

                ElseIf btn.Text = "1" Then

                    customize_t_product.Text = customize_t_product.Text & "1"

                ElseIf btn.Text = "2" Then

                    customize_t_product.Text = customize_t_product.Text & "2"

                ElseIf btn.Text = "3" Then

                    customize_t_product.Text = customize_t_product.Text & "3"

                ElseIf btn.Text = "4" Then

                    customize_t_product.Text = customize_t_product.Text & "4"

                ElseIf btn.Text = "5" Then

                    customize_t_product.Text = customize_t_product.Text & "5"

                ElseIf btn.Text = "6" Then

                    customize_t_product.Text = customize_t_product.Text & "6"

                ElseIf btn.Text = "7" Then

                    customize_t_product.Text = customize_t_product.Text & "7"

                ElseIf btn.Text = "8" Then

                    customize_t_product.Text = customize_t_product.Text & "8"

                ElseIf btn.Text = "9" Then

                    customize_t_product.Text = customize_t_product.Text & "9"

                ElseIf btn.Text = "." Then

                    customize_t_product.Text = customize_t_product.Text & "."

                ElseIf btn.Text = "SPACE" Then

                    customize_t_product.Text = customize_t_product.Text & " "

                ElseIf btn.Text = "-" Then

                    customize_t_product.Text = customize_t_product.Text & "-"

                ElseIf btn.Text = "&Backspace" Then

                    ' This check is not trimmed, unlike the price backspace, so trailing spaces in
                    ' a note can be removed one at a time.
                    If customize_t_product.Text <> "" Then
                        customize_t_product.Text = customize_t_product.Text.Substring(0, customize_t_product.Text.Length - 1)
                    End If

                End If

                ' This uses the same refocus and caret-to-end step as the price box, so the
                ' GotFocus SelectAll does not leave the note selected for overwriting.
                customize_t_product.Select()
                SendKeys.Send("{RIGHT}")


            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Typed price keys pass the barcode guard and are then handed to
    ''' mainFunctions.checkIfNumberIsDouble with the original sender and event args.
    ''' </summary>
    Private Sub t_sellingPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles customize_t_sellingPrice.KeyPress

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        mainFunctions.checkIfNumberIsDouble(sender, e)

    End Sub

    ''' <summary>
    ''' Quantity keys use a different checker from the price box,
    ''' mainFunctions.checkIfNumberIsIntegerMinus.
    ''' </summary>
    Private Sub t_qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles t_qty.KeyPress

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        mainFunctions.checkIfNumberIsIntegerMinus(sender, e)

    End Sub

    ''' <summary>
    ''' Focusing the notes box first resets t_qty to grey, so that only one box appears highlighted
    ''' in blue. SelectAll is why the caret step in the keyboard handler is needed.
    ''' </summary>
    Private Sub t_product_GotFocus(sender As Object, e As EventArgs) Handles customize_t_product.GotFocus
        t_qty.BackColor = Color.FromArgb(135, 135, 135)
        customize_t_product.BackColor = Color.FromArgb(0, 173, 238)
        customize_t_product.SelectAll()
    End Sub

    Private Sub t_product_LostFocus(sender As Object, e As EventArgs) Handles customize_t_product.LostFocus
        ' The notes box returns to the lighter grey (135), while the price box below returns to a
        ' darker shade (43). The two boxes do not share a resting colour.
        customize_t_product.BackColor = Color.FromArgb(135, 135, 135)
    End Sub


    ''' <summary>
    ''' This mirrors the notes box focus handler: t_qty goes grey and the price box goes blue with
    ''' all of its text selected.
    ''' </summary>
    Private Sub t_sellingPrice_GotFocus(sender As Object, e As EventArgs) Handles customize_t_sellingPrice.GotFocus
        t_qty.BackColor = Color.FromArgb(135, 135, 135)
        customize_t_sellingPrice.BackColor = Color.FromArgb(0, 173, 238)
        customize_t_sellingPrice.SelectAll()
    End Sub

    Private Sub t_sellingPrice_LostFocus(sender As Object, e As EventArgs) Handles customize_t_sellingPrice.LostFocus
        customize_t_sellingPrice.BackColor = Color.FromArgb(43, 43, 43)
    End Sub

    ''' <summary>
    ''' The quantity box uses the same blue highlight. Plus and minus also set this colour without
    ''' giving the box focus.
    ''' </summary>
    Private Sub t_qty_GotFocus(sender As Object, e As EventArgs) Handles t_qty.GotFocus
        t_qty.BackColor = Color.FromArgb(0, 173, 238)
        t_qty.SelectAll()
    End Sub

    Private Sub t_qty_LostFocus(sender As Object, e As EventArgs) Handles t_qty.LostFocus
        t_qty.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Marks the item for deletion and hides the panel. The flag stays at 1 afterwards, because
    ''' this file never resets it.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles customize_btnDelete.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        customize_doDelete = 1
        doHideCustomize()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Cancel only hides the panel. It leaves customize_doDelete, customize_saveButtonClicked and
    ''' the shared price and quantity as they were.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles customize_btnCancel.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        doHideCustomize()
        Exit Sub

    End Sub

#Region "btn_pack_entree_Panel"

    ''' <summary>
    ''' Highlights the button for the current cart row's category. Value 0 highlights none, 1
    ''' entree, 2 main, 3 sides and 4 dessert; any other value leaves the colours unchanged. It
    ''' requires a current row whose grid index is also its position in cartDTO.
    ''' </summary>
    Public Sub refreshMainsDesserts()

        Dim intActualSelectedRowIdx As Integer = Me.dgCart.Rows.IndexOf(Me.dgCart.CurrentRow)

        If cartDTO.Item(intActualSelectedRowIdx).t_itemCategoryProperty = 0 Then

            btn_main.BackColor = Color.FromArgb(51, 51, 51)
            btn_entree.BackColor = Color.FromArgb(51, 51, 51)
            btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
            btn_sides.BackColor = Color.FromArgb(51, 51, 51)

        ElseIf cartDTO.Item(intActualSelectedRowIdx).t_itemCategoryProperty = 1 Then

            btn_entree.BackColor = Color.Gray
            btn_main.BackColor = Color.FromArgb(51, 51, 51)
            btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
            btn_sides.BackColor = Color.FromArgb(51, 51, 51)

        ElseIf cartDTO.Item(intActualSelectedRowIdx).t_itemCategoryProperty = 2 Then

            btn_entree.BackColor = Color.FromArgb(51, 51, 51)
            btn_main.BackColor = Color.Gray
            btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
            btn_sides.BackColor = Color.FromArgb(51, 51, 51)

        ElseIf cartDTO.Item(intActualSelectedRowIdx).t_itemCategoryProperty = 3 Then

            btn_entree.BackColor = Color.FromArgb(51, 51, 51)
            btn_main.BackColor = Color.FromArgb(51, 51, 51)
            btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
            btn_sides.BackColor = Color.Gray

        ElseIf cartDTO.Item(intActualSelectedRowIdx).t_itemCategoryProperty = 4 Then

            btn_entree.BackColor = Color.FromArgb(51, 51, 51)
            btn_main.BackColor = Color.FromArgb(51, 51, 51)
            btn_desssert.BackColor = Color.Gray
            btn_sides.BackColor = Color.FromArgb(51, 51, 51)

        End If


    End Sub


    ''' <summary>
    ''' Each category button resets all four buttons to dark and then greys itself, so exactly one
    ''' is highlighted. It then marks the panel as saved and hides it, just as OK does, but without
    ''' reading price or quantity.
    ''' </summary>
    Private Sub btn_main_Click(sender As System.Object, e As System.EventArgs) Handles btn_main.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        btn_main.BackColor = Color.FromArgb(51, 51, 51)
        btn_entree.BackColor = Color.FromArgb(51, 51, 51)
        btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
        btn_sides.BackColor = Color.FromArgb(51, 51, 51)
        btn_main.BackColor = Color.Gray

        customize_saveButtonClicked = 1
        doHideCustomize()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to btn_entree.Click and highlights btn_entree.
    ''' </summary>
    Private Sub btn_desserts_Click(sender As System.Object, e As System.EventArgs) Handles btn_entree.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        btn_main.BackColor = Color.FromArgb(51, 51, 51)
        btn_entree.BackColor = Color.FromArgb(51, 51, 51)
        btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
        btn_sides.BackColor = Color.FromArgb(51, 51, 51)
        btn_entree.BackColor = Color.Gray

        customize_saveButtonClicked = 1
        doHideCustomize()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern as the other category buttons, applied to btn_sides.
    ''' </summary>
    Private Sub btn_sides_Click(sender As System.Object, e As System.EventArgs) Handles btn_sides.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        btn_main.BackColor = Color.FromArgb(51, 51, 51)
        btn_entree.BackColor = Color.FromArgb(51, 51, 51)
        btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
        btn_sides.BackColor = Color.FromArgb(51, 51, 51)
        btn_sides.BackColor = Color.Gray

        customize_saveButtonClicked = 1
        doHideCustomize()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern as the other category buttons, applied to btn_desssert.
    ''' </summary>
    Private Sub btn_desssert_Click(sender As System.Object, e As System.EventArgs) Handles btn_desssert.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        btn_main.BackColor = Color.FromArgb(51, 51, 51)
        btn_entree.BackColor = Color.FromArgb(51, 51, 51)
        btn_desssert.BackColor = Color.FromArgb(51, 51, 51)
        btn_sides.BackColor = Color.FromArgb(51, 51, 51)
        btn_desssert.BackColor = Color.Gray

        customize_saveButtonClicked = 1
        doHideCustomize()

        Exit Sub

    End Sub

#End Region


    ''' <summary>
    ''' Calls refreshPs, then populatePbuttons with the grid index of the current cart row, in that
    ''' order. It then hides its own button so it cannot be clicked again until something makes it
    ''' visible.
    ''' </summary>
    Private Sub btnEnablePositionPanel_Click(sender As System.Object, e As System.EventArgs) Handles btnEnablePositionPanel.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        refreshPs()
        populatePbuttons(dgCart.Rows.IndexOf(dgCart.CurrentRow))
        btnEnablePositionPanel.Visible = False
    End Sub



    Private Sub customize_btnOK_Click(sender As System.Object, e As System.EventArgs) Handles customize_btnOK.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        Try

            ' Price and quantity are converted before the flag is set and the notes are appended,
            ' so a conversion that throws changes neither.
            Dim tmpPrice As Double = customize_t_sellingPrice.Text
            ' If either box is blank or non-numeric, the Catch ends the handler with the panel
            ' still open. Neither the notes nor the shared values are changed.
            Dim tmpQty As Double = t_qty.Text
            customize_saveButtonClicked = 1


            ' A note is appended only when it is non-blank after trimming, and it passes through
            ' mainFunctions.removeSpecialCharacters first. For example, a description "Burger"
            ' with a note "NO ONION" becomes "Burger", a new line, then " •• " followed by the
            ' cleaned note.
            If customize_t_product.Text.Trim() <> "" Then
                Me.t_old_description.Text = Me.t_old_description.Text & vbNewLine & " •• " & mainFunctions.removeSpecialCharacters(customize_t_product.Text)
            Else
                Me.t_old_description.Text = Me.t_old_description.Text
            End If

            ' This text already converted successfully above, so these assignments do not throw.
            ' For example, "12.50" is stored as 12.5 and a quantity of "2" as 2.
            customize_sellingPrice = customize_t_sellingPrice.Text
            customize_qty = t_qty.Text
            doHideCustomize()
            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The quantity is read as an Integer and increased by one, so "3" becomes "4". Text that
    ''' cannot convert, such as "" or "abc", makes the Catch reset the box to 1.
    ''' </summary>
    Private Sub btnPlus_Click(sender As System.Object, e As System.EventArgs) Handles customize_btnPlus.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_qty.BackColor = Color.FromArgb(0, 173, 238)
        Try
            Dim tmpint As Integer = t_qty.Text()
            tmpint = tmpint + 1
            t_qty.Text = tmpint
        Catch ex As Exception
            t_qty.Text = 1
        End Try

        Exit Sub

    End Sub

    ''' <summary>
    ''' There is no lower bound, so "0" becomes "-1". Text that cannot convert makes the Catch set
    ''' the box to 0 instead of 1.
    ''' </summary>
    Private Sub btnMinus_Click(sender As System.Object, e As System.EventArgs) Handles customize_btnMinus.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_qty.BackColor = Color.FromArgb(0, 173, 238)
        Try
            Dim tmpint As Integer = t_qty.Text()
            tmpint = tmpint - 1
            t_qty.Text = tmpint
        Catch ex As Exception
            t_qty.Text = 0
        End Try

        Exit Sub

    End Sub


    ''' <summary>
    ''' Each keypad handler runs the barcode guard and then passes its own digit to
    ''' numberButtonSelected. The handlers below cover 7, 2, 1, 4, 5, 9 and 6.
    ''' </summary>
    Private Sub customize_btn_7_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(7)
    End Sub
    Private Sub customize_btn_2_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(2)
    End Sub
    Private Sub customize_btn_1_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(1)
    End Sub
    Private Sub customize_btn_4_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(4)
    End Sub
    Private Sub customize_btn_5_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(5)
    End Sub
    Private Sub customize_btn_9_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(9)
    End Sub
    Private Sub customize_btn_6_Click(sender As System.Object, e As System.EventArgs) Handles customize_btn_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        numberButtonSelected(6)
    End Sub

End Class
