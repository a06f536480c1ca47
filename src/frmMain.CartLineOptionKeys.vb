' Handles a cart screen's whole-number quantity keys, its decimal key and the on/off option
' buttons for the cart line selected in dgCart. Every click handler first checks barcodeFlag;
' while it is 1 the click changes nothing, and a result of 1 from enterKeyPressed() also brings up
' showBarcodeError(). The quantity keys pass a fixed number to numberButtonSelected, which stores
' it and closes the customize view. Each option's on/off state is held twice, in the button's
' BackColor (Gray on, White off) and in the matching P#_Property of a cartDTO entry. The toggles
' read the colour to decide which way to flip, so refreshPs and populatePbuttons must repaint the
' buttons from cartDTO whenever the selected line changes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach the click subs to these buttons. refreshPs
    ''' and populatePbuttons recolour each one by name, one statement per button.
    ''' </summary>
    Friend WithEvents btn_P12 As System.Windows.Forms.Button
    Friend WithEvents btn_P11 As System.Windows.Forms.Button
    Friend WithEvents btn_P10 As System.Windows.Forms.Button
    Friend WithEvents btn_P9 As System.Windows.Forms.Button
    Friend WithEvents btn_P8 As System.Windows.Forms.Button
    Friend WithEvents btn_P7 As System.Windows.Forms.Button
    Friend WithEvents btn_P6 As System.Windows.Forms.Button
    Friend WithEvents btn_P5 As System.Windows.Forms.Button
    Friend WithEvents btn_P4 As System.Windows.Forms.Button
    Friend WithEvents btn_P3 As System.Windows.Forms.Button
    Friend WithEvents btn_P20 As System.Windows.Forms.Button
    Friend WithEvents btn_P19 As System.Windows.Forms.Button
    Friend WithEvents btn_P18 As System.Windows.Forms.Button
    Friend WithEvents btn_P17 As System.Windows.Forms.Button
    Friend WithEvents btn_P16 As System.Windows.Forms.Button
    Friend WithEvents btn_P15 As System.Windows.Forms.Button
    Friend WithEvents btn_P14 As System.Windows.Forms.Button
    Friend WithEvents btn_P13 As System.Windows.Forms.Button

    ''' <summary>
    ''' Quantity key for 3. enterKeyPressed() is called only for its result while barcodeFlag is 1.
    ''' The handler returns either way, so the quantity stays as it was during a scan.
    ''' </summary>
    Private Sub customize_btn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customize_btn_3.Click

        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Return

        Else

            ' Outside barcode mode, the literal 3 becomes the line quantity.
            numberButtonSelected(3)

        End If

    End Sub

    ''' <summary>
    ''' Same guard as the 3 key; only the number passed on differs. A key for another number needs
    ''' its own copy of this barcode check.
    ''' </summary>
    Private Sub customize_btn_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customize_btn_8.Click

        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Return

        Else
            numberButtonSelected(8)

        End If


    End Sub

    ''' <summary>
    ''' Decimal key. After the shared barcode guard it opens frmNumpadDecimal instead of setting a
    ''' quantity itself.
    ''' </summary>
    Private Sub customize_btn_decimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customize_btn_decimal.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        ' ShowDialog is modal, so this handler does not finish until the dialog closes, and
        ' numberButtonSelected is not called here.
        frmNumpadDecimal.ShowDialog()
    End Sub

    ''' <summary>
    ''' Commits a whole-number quantity from the customize keys. The save flag is set and the price
    ''' is read from customize_t_sellingPrice before doHideCustomize runs, so both are taken while
    ''' the customize view is still up.
    ''' </summary>
    Public Sub numberButtonSelected(ByVal qtys As Integer)
        customize_saveButtonClicked = 1
        customize_sellingPrice = customize_t_sellingPrice.Text
        ' Assigning an Integer to Text relies on Visual Basic's implicit conversion, so 8 shows as
        ' "8"; customize_qty keeps the numeric value.
        t_qty.Text = qtys
        customize_qty = qtys
        doHideCustomize()
    End Sub

    ''' <summary>
    ''' Resets all twenty option buttons to White and makes each visible. Only the display is
    ''' cleared; no cartDTO entry is touched. Since the click handlers treat White as off, the next
    ''' click on any button after this call turns its option on.
    ''' </summary>
    Sub refreshPs()
        btn_P1.BackColor = Color.White
        btn_P2.BackColor = Color.White
        btn_P3.BackColor = Color.White
        btn_P4.BackColor = Color.White
        btn_P5.BackColor = Color.White
        btn_P6.BackColor = Color.White
        btn_P7.BackColor = Color.White
        btn_P8.BackColor = Color.White
        btn_P9.BackColor = Color.White
        btn_P10.BackColor = Color.White
        btn_P11.BackColor = Color.White
        btn_P12.BackColor = Color.White
        btn_P13.BackColor = Color.White
        btn_P14.BackColor = Color.White
        btn_P15.BackColor = Color.White
        btn_P16.BackColor = Color.White
        btn_P17.BackColor = Color.White
        btn_P18.BackColor = Color.White
        btn_P19.BackColor = Color.White
        btn_P20.BackColor = Color.White

        btn_P1.Visible = True
        btn_P2.Visible = True
        btn_P3.Visible = True
        btn_P4.Visible = True
        btn_P5.Visible = True
        btn_P6.Visible = True
        btn_P7.Visible = True
        btn_P8.Visible = True
        btn_P9.Visible = True
        btn_P10.Visible = True
        btn_P11.Visible = True
        btn_P12.Visible = True
        btn_P13.Visible = True
        btn_P14.Visible = True
        btn_P15.Visible = True
        btn_P16.Visible = True
        btn_P17.Visible = True
        btn_P18.Visible = True
        btn_P19.Visible = True
        btn_P20.Visible = True

    End Sub

    ''' <summary>
    ''' Paints the option buttons from one cartDTO entry: a property equal to 1 shows Gray, and any
    ''' other value shows White. theIndex goes into cartDTO with no range check, so it must be a
    ''' valid position. The click handlers reach an entry through Cells(8).Value - 1, so a row whose
    ''' column 8 holds 4 should be painted with theIndex 3.
    ''' </summary>
    Sub populatePbuttons(ByVal theIndex As Integer)

        ' Each option repeats this same test. Adding an option means another block here as well as
        ' a button, a click handler and a property.
        If cartDTO(theIndex).P1_Property = 1 Then
            btn_P1.BackColor = Color.Gray
        Else
            btn_P1.BackColor = Color.White
        End If

        If cartDTO(theIndex).P2_Property = 1 Then
            btn_P2.BackColor = Color.Gray
        Else
            btn_P2.BackColor = Color.White
        End If

        If cartDTO(theIndex).P3_Property = 1 Then
            btn_P3.BackColor = Color.Gray
        Else
            btn_P3.BackColor = Color.White
        End If

        If cartDTO(theIndex).P4_Property = 1 Then
            btn_P4.BackColor = Color.Gray
        Else
            btn_P4.BackColor = Color.White
        End If

        If cartDTO(theIndex).P5_Property = 1 Then
            btn_P5.BackColor = Color.Gray
        Else
            btn_P5.BackColor = Color.White
        End If

        If cartDTO(theIndex).P6_Property = 1 Then
            btn_P6.BackColor = Color.Gray
        Else
            btn_P6.BackColor = Color.White
        End If

        If cartDTO(theIndex).P7_Property = 1 Then
            btn_P7.BackColor = Color.Gray
        Else
            btn_P7.BackColor = Color.White
        End If

        If cartDTO(theIndex).P8_Property = 1 Then
            btn_P8.BackColor = Color.Gray
        Else
            btn_P8.BackColor = Color.White
        End If

        If cartDTO(theIndex).P9_Property = 1 Then
            btn_P9.BackColor = Color.Gray
        Else
            btn_P9.BackColor = Color.White
        End If

        If cartDTO(theIndex).P10_Property = 1 Then
            btn_P10.BackColor = Color.Gray
        Else
            btn_P10.BackColor = Color.White
        End If

        If cartDTO(theIndex).P11_Property = 1 Then
            btn_P11.BackColor = Color.Gray
        Else
            btn_P11.BackColor = Color.White
        End If

        If cartDTO(theIndex).P12_Property = 1 Then
            btn_P12.BackColor = Color.Gray
        Else
            btn_P12.BackColor = Color.White
        End If

        If cartDTO(theIndex).P13_Property = 1 Then
            btn_P13.BackColor = Color.Gray
        Else
            btn_P13.BackColor = Color.White
        End If

        If cartDTO(theIndex).P14_Property = 1 Then
            btn_P14.BackColor = Color.Gray
        Else
            btn_P14.BackColor = Color.White
        End If

        If cartDTO(theIndex).P15_Property = 1 Then
            btn_P15.BackColor = Color.Gray
        Else
            btn_P15.BackColor = Color.White
        End If

        If cartDTO(theIndex).P16_Property = 1 Then
            btn_P16.BackColor = Color.Gray
        Else
            btn_P16.BackColor = Color.White
        End If

        If cartDTO(theIndex).P17_Property = 1 Then
            btn_P17.BackColor = Color.Gray
        Else
            btn_P17.BackColor = Color.White
        End If

        If cartDTO(theIndex).P18_Property = 1 Then
            btn_P18.BackColor = Color.Gray
        Else
            btn_P18.BackColor = Color.White
        End If

        If cartDTO(theIndex).P19_Property = 1 Then
            btn_P19.BackColor = Color.Gray
        Else
            btn_P19.BackColor = Color.White
        End If

        If cartDTO(theIndex).P20_Property = 1 Then
            btn_P20.BackColor = Color.Gray
        Else
            btn_P20.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Toggles option 1 on the selected cart line. The Try only probes SelectedRows(0): with no row
    ''' selected that index access throws, the Catch returns, and nothing changes.
    ''' </summary>
    Private Sub btn_P1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try


        ' IndexOf gives the row's grid position and serves only as a guard. The cartDTO slot comes
        ' from column 8 of the row, read as a 1-based number, so a row whose column 8 holds 1
        ' edits cartDTO(0).
        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            ' The button's colour is the toggle state. White means off, so the property becomes 1
            ' and the button Gray; any other colour counts as on and goes back to 0 and White. If
            ' colour and cartDTO disagree, a click sets the property opposite to the colour, not
            ' to the stored value.
            If btn_P1.BackColor = Color.White Then
                ' Cells(8).Value is an Object, so the subtraction uses late-bound conversion. A
                ' value that cannot be read as a number throws here, outside the Try.
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P1_Property = 1
                btn_P1.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P1_Property = 0
                btn_P1.BackColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' Option 2 follows the same steps as option 1 against P2_Property; with column 8 holding 6 it
    ''' edits cartDTO(5).
    ''' </summary>
    Private Sub btn_P2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            ' Gray after this click means P2_Property is now 1 on that entry.
            If btn_P2.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P2_Property = 1
                btn_P2.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P2_Property = 0
                btn_P2.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 3 toggle. The barcode guard comes before the selection check, so while barcodeFlag is
    ''' 1 the click is ignored even with a row selected.
    ''' </summary>
    Private Sub btn_P3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P3.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P3_Property = 1
                btn_P3.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P3_Property = 0
                btn_P3.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 4 toggle. Only the property and the button differ from the handlers above, so a
    ''' change to the selection or barcode handling must be made in each copy.
    ''' </summary>
    Private Sub btn_P4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P4.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P4_Property = 1
                btn_P4.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P4_Property = 0
                btn_P4.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 5 toggle. Two clicks in a row return both the colour and P5_Property to where they
    ''' started.
    ''' </summary>
    Private Sub btn_P5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P5.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P5_Property = 1
                btn_P5.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P5_Property = 0
                btn_P5.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 6 toggle. The change goes into cartDTO at once; nothing in this handler redraws
    ''' dgCart.
    ''' </summary>
    Private Sub btn_P6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P6.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P6_Property = 1
                btn_P6.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P6_Property = 0
                btn_P6.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 7 toggle, with column 8 of the selected row again choosing the cartDTO slot rather
    ''' than the grid position.
    ''' </summary>
    Private Sub btn_P7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P7.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P7_Property = 1
                btn_P7.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P7_Property = 0
                btn_P7.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 8 toggle. If column 8 holds 0, the slot becomes -1 and the array access throws
    ''' outside the Try.
    ''' </summary>
    Private Sub btn_P8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P8.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P8.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P8_Property = 1
                btn_P8.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P8_Property = 0
                btn_P8.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 9 toggle, with the same order of checks: barcode mode, then selection, then the
    ''' colour test.
    ''' </summary>
    Private Sub btn_P9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P9.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P9_Property = 1
                btn_P9.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P9_Property = 0
                btn_P9.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 10 toggle. On a row whose column 8 holds 10, it flips cartDTO(9).P10_Property.
    ''' </summary>
    Private Sub btn_P10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P10.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P10.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P10_Property = 1
                btn_P10.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P10_Property = 0
                btn_P10.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 11 toggle. IndexOf returns -1 when the row is not in dgCart.Rows, and then nothing is
    ''' edited.
    ''' </summary>
    Private Sub btn_P11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P11.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P11.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P11_Property = 1
                btn_P11.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P11_Property = 0
                btn_P11.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 12 toggle against P12_Property and btn_P12.
    ''' </summary>
    Private Sub btn_P12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P12.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P12.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P12_Property = 1
                btn_P12.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P12_Property = 0
                btn_P12.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 13 toggle. It reads SelectedRows(0) again after the probe, so it acts on whichever
    ''' row is first in the selection at click time.
    ''' </summary>
    Private Sub btn_P13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P13.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P13.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P13_Property = 1
                btn_P13.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P13_Property = 0
                btn_P13.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 14 toggle. The colour it leaves matches what populatePbuttons would paint for the new
    ''' value: Gray for 1, White for 0.
    ''' </summary>
    Private Sub btn_P14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P14.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P14.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P14_Property = 1
                btn_P14.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P14_Property = 0
                btn_P14.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Option 15 toggle, the last handler here; the same guard, probe and colour test apply.
    ''' </summary>
    Private Sub btn_P15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P15.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows(0) Is Nothing Then
                Exit Try
            End If
        Catch ex As Exception
            Return
        End Try

        Dim theIndex As Integer = dgCart.Rows.IndexOf(dgCart.SelectedRows(0))
        If theIndex > -1 Then
            If btn_P15.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P15_Property = 1
                btn_P15.BackColor = Color.Gray
            Else
                cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P15_Property = 0
                btn_P15.BackColor = Color.White
            End If
        End If
    End Sub

End Class
