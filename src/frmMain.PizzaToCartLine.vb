' Finishes the pizza customisation panel by using the product ID left in x_returnedCartDTO to pick
' one of three outcomes: rewrite the selected cart line, delete it, or leave the cart alone. After
' any of these it hides the panel and resets its controls. A rewritten line takes its description
' from the grid's product name plus size, base, topping, condiment and note lines, its identifiers
' from the selected grid row, and P1 to P20 from the cartDTO entry it replaces. When the business
' name matches a marker, half-and-half lines are then paired in cart order and the cheaper half of
' a pair is repriced. The caller must fill x_returnedCartDTO and keep a row selected in dgCart,
' whose column 8 holds the line's one-based position in cartDTO. The remaining handlers recolour
' the total and notes boxes on focus and filter keystrokes typed into the total box.
Imports System.Data.SqlClient
Imports JALRATIX.Common
Imports JALRATIX.DTO.Product
Imports System.Math
Imports System.Drawing.Printing
Imports System.Management
Imports System.Net.Mail
Imports System.Security
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class frmMain

    ''' <summary>
    ''' Closes the pizza panel and applies its result to the cart. Any product ID other than a
    ''' positive number or -1 (0, for example) only hides and resets the panel, leaving cartDTO
    ''' untouched.
    ''' </summary>
    Public Sub doHidePizza()
        ' A positive ID means the edited pizza is written back over the selected line. CDbl throws
        ' if the ID text is not numeric.
        If (CDbl(x_returnedCartDTO.t_productIDProperty) > 0) Then
            Dim cartTemp As New cartDTO
            cartTemp.t_qtyProperty = x_returnedCartDTO.t_qtyProperty
            ' The line total is price times quantity, so 12.50 with a quantity of 2 gives 25.00.
            ' Only the numeric fields are set here.
            cartTemp.t_totalProperty = (x_returnedCartDTO.t_sellingPriceProperty * x_returnedCartDTO.t_qtyProperty)
            cartTemp.t_sellingPriceProperty = x_returnedCartDTO.t_sellingPriceProperty

            ' If size or base is Nothing, Trim throws and the Catch builds the suffixed name
            ' instead. Concatenating Nothing adds empty text, so such a line ends in "** " and " |
            ' ".
            Try
                ' And evaluates both sides, so both properties are trimmed even when the first
                ' test fails. Only a regular size on a standard base keeps the plain grid name.
                If (x_returnedCartDTO.t_pizza_sizeProperty.Trim().ToUpper = "REGULAR" _
                    And x_returnedCartDTO.t_pizza_BaseProperty.Trim().ToUpper = "STANDARD") Then
                    cartTemp.t_productProperty = dgCart.SelectedRows(0).Cells(1).Value
                Else
                    ' Any other combination adds a second line such as "** Large | Thin" under the
                    ' product name taken from grid column 1.
                    cartTemp.t_productProperty = dgCart.SelectedRows(0).Cells(1).Value & vbCrLf & "** " & x_returnedCartDTO.t_pizza_sizeProperty & " | " & x_returnedCartDTO.t_pizza_BaseProperty
                End If

            Catch ex As Exception
                cartTemp.t_productProperty = dgCart.SelectedRows(0).Cells(1).Value & vbCrLf & "** " & x_returnedCartDTO.t_pizza_sizeProperty & " | " & x_returnedCartDTO.t_pizza_BaseProperty
            End Try
            ' Each listed topping adds a line prefixed "(-)". Additional toppings and condiments
            ' below both use "(+)", so the printed line cannot tell those two lists apart. An
            ' empty list adds nothing.
            For loopIndex As Integer = 0 To x_returnedCartDTO.t_pizza_toppingsProperty.Count - 1 'for each item in the list
                cartTemp.t_productProperty += vbCrLf + "(-) " + x_returnedCartDTO.t_pizza_toppingsProperty(loopIndex).ToString()
            Next
            For loopIndex As Integer = 0 To x_returnedCartDTO.t_pizza_additional_toppingsProperty.Count - 1 'for each item in the list
                cartTemp.t_productProperty += vbCrLf + "(+) " + x_returnedCartDTO.t_pizza_additional_toppingsProperty(loopIndex).ToString()
            Next
            For loopIndex As Integer = 0 To x_returnedCartDTO.t_pizza_condimentsProperty.Count - 1 'for each item in the list
                cartTemp.t_productProperty += vbCrLf + "(+) " + x_returnedCartDTO.t_pizza_condimentsProperty(loopIndex).ToString()
            Next
            ' In Visual Basic string comparison Nothing equals "", so both a missing note and an
            ' empty note are skipped.
            If (x_returnedCartDTO.t_pizza_notesProperty <> "") Then
                cartTemp.t_productProperty += vbCrLf + "Notes: " + x_returnedCartDTO.t_pizza_notesProperty
            End If
            ' The product ID is read from grid column 10, not from x_returnedCartDTO. The other
            ' fields come from fixed grid columns, so reordering the grid's columns would change
            ' what is copied.
            cartTemp.t_productIDProperty = dgCart.SelectedRows(0).Cells(10).Value
            cartTemp.t_categoryProperty = dgCart.SelectedRows(0).Cells(9).Value
            cartTemp.t_line1Property = dgCart.SelectedRows(0).Cells(2).Value
            cartTemp.t_line2Property = dgCart.SelectedRows(0).Cells(3).Value
            cartTemp.t_barcodeProperty = dgCart.SelectedRows(0).Cells(14).Value
            cartTemp.t_pictureProperty = dgCart.SelectedRows(0).Cells(15).Value
            cartTemp.t_ignoreStockProperty = dgCart.SelectedRows(0).Cells(16).Value
            cartTemp.t_taxProperty = dgCart.SelectedRows(0).Cells(7).Value
            ' Column 8 holds a one-based position, so a row showing 3 reads cartDTO(2). P1 to P20
            ' are copied from the entry about to be replaced, so they survive the edit unchanged.
            cartTemp.P1_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P1_Property
            cartTemp.P2_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P2_Property
            cartTemp.P3_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P3_Property
            cartTemp.P4_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P4_Property
            cartTemp.P5_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P5_Property
            cartTemp.P6_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P6_Property
            cartTemp.P7_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P7_Property
            cartTemp.P8_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P8_Property
            cartTemp.P9_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P9_Property
            cartTemp.P10_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P10_Property
            cartTemp.P11_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P11_Property
            cartTemp.P12_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P12_Property
            cartTemp.P13_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P13_Property
            cartTemp.P14_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P14_Property
            cartTemp.P15_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P15_Property
            cartTemp.P16_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P16_Property
            cartTemp.P17_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P17_Property
            cartTemp.P18_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P18_Property
            cartTemp.P19_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P19_Property
            cartTemp.P20_Property = cartDTO(dgCart.SelectedRows(0).Cells(8).Value - 1).P20_Property

            'add to cartDTO and then reload the view
            Dim editIndex As Integer = dgCart.SelectedRows(0).Cells(8).Value - 1
            ' editIndex is computed once, before the removal, so the Insert below targets the same
            ' position even though RemoveAt shifts later entries down by one.
            cartDTO.RemoveAt(editIndex)
            ' The rewritten line is put back at its old position, so editing a pizza keeps its
            ' place in the cart.
            cartDTO.Insert(editIndex, cartTemp)

            ' Upper-casing the business name makes the marker match regardless of case. The
            ' pairing below runs only after the edited line is back in cartDTO, so its new price
            ' takes part.
            If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("BELLAVISTA") = True) Then
                ' This first pass counts lines whose text contains "Half/Half". The text searched
                ' is the whole composed description, including topping and note lines.
                Dim count As Integer = 0
                Dim editOrdinal As Integer = 0
                For loopIndex As Integer = 0 To cartDTO.Count - 1 'for each item in the list
                    If (cartDTO(loopIndex).t_productProperty.Contains("Half/Half") = True) Then
                        count += 1
                        ' editOrdinal is the edited line's one-based rank among the matching
                        ' lines, and stays 0 when the edited line is not half-and-half.
                        If (loopIndex = editIndex) Then editOrdinal = count
                    End If
                Next
                Dim splitCount As Integer = 0
                ' For an even count from 2 to 10, splitCount is count - 2, so the check below
                ' passes and, unless the edited line is half-and-half, the last two matching lines
                ' are paired. For example, a count of 6 gives splitCount 4, and the 5th and 6th
                ' matching lines are compared. An odd count, zero, or more than 10 skips the
                ' repricing entirely.
                If (count = 2) Then
                    splitCount = 0
                ElseIf (count = 4) Then
                    splitCount = 2
                ElseIf (count = 6) Then
                    splitCount = 4
                ElseIf (count = 8) Then
                    splitCount = 6
                ElseIf (count = 10) Then
                    splitCount = 8
                End If
                ' If the edited line is a half-and-half line, splitCount is moved to the pair it
                ' belongs to, counting pairs in cart order.
                If (count = (2 + splitCount)) Then
                    ' Integer division rounds the rank down to the start of its pair. Rank 3 gives
                    ' ((3 - 1) \ 2) * 2 = 2, so the 3rd and 4th matching lines are compared. Rank
                    ' 4 also gives 2, and rank 1 or 2 gives 0.
                    If (editOrdinal > 0) Then splitCount = ((editOrdinal - 1) \ 2) * 2
                    Dim index1 As Integer
                    Dim index2 As Integer
                    Dim total1 As Double
                    Dim total2 As Double
                    Dim loopCount As Integer = 0
                    ' This second pass walks cartDTO in the same order and records the cart
                    ' positions and selling prices of the two matching lines whose ranks are
                    ' splitCount + 1 and splitCount + 2.
                    For loopIndex As Integer = 0 To cartDTO.Count - 1 'for each item in the list
                        If (cartDTO(loopIndex).t_productProperty.Contains("Half/Half") = True) Then
                            loopCount += 1
                            If (loopCount = 1 + splitCount) Then
                                total1 = cartDTO(loopIndex).t_sellingPriceProperty
                                index1 = loopIndex
                            ElseIf (loopCount = 2 + splitCount) Then
                                total2 = cartDTO(loopIndex).t_sellingPriceProperty
                                index2 = loopIndex
                                ' The loop stops as soon as the second half is found, so later
                                ' half-and-half lines are not read.
                                Exit For
                            End If
                        End If
                    Next
                    ' The lower-priced half takes the higher half's total, price and both display
                    ' strings, so both halves charge the higher price. For example, halves at
                    ' 12.00 and 14.00 both become 14.00. Equal prices are left unchanged. The
                    ' total is recomputed with the line's own quantity.
                    If (total1 > total2) Then
                        ' Only the lower-priced line's own quantity is used. If the first half is
                        ' 14.00 and the second is 12.00 with a quantity of 2, the second's total
                        ' becomes 28.00. Its total string, however, is copied from the first line
                        ' and reflects that line's quantity.
                        cartDTO(index2).t_totalProperty = cartDTO(index1).t_sellingPriceProperty * cartDTO(index2).t_qtyProperty
                        cartDTO(index2).t_sellingPriceProperty = cartDTO(index1).t_sellingPriceProperty
                        cartDTO(index2).t_sellingPriceStringProperty = cartDTO(index1).t_sellingPriceStringProperty
                        cartDTO(index2).t_totalStringProperty = cartDTO(index1).t_totalStringProperty
                    ElseIf (total2 > total1) Then
                        ' The mirror case applies when the later half of the pair is the dearer
                        ' one.
                        cartDTO(index1).t_totalProperty = cartDTO(index2).t_sellingPriceProperty * cartDTO(index1).t_qtyProperty
                        cartDTO(index1).t_sellingPriceProperty = cartDTO(index2).t_sellingPriceProperty
                        cartDTO(index1).t_sellingPriceStringProperty = cartDTO(index2).t_sellingPriceStringProperty
                        cartDTO(index1).t_totalStringProperty = cartDTO(index2).t_totalStringProperty
                    End If
                End If
            End If

            ' Called only after cartDTO has been changed, so the grid is reloaded from the updated
            ' list.
            populateDatagridBG()
        ElseIf (CDbl(x_returnedCartDTO.t_productIDProperty) = -1) Then
            ' -1 means the line was cancelled. The selected row's position is removed from
            ' cartDTO, which shifts every later line up by one.
            cartDTO.RemoveAt(dgCart.SelectedRows(0).Cells(8).Value - 1)
            populateDatagridBG()
        End If

        ' The panel is moved far off screen rather than hidden, and the main panel is enabled
        ' again. This runs for every outcome, including the one that leaves the cart untouched.
        xPanel_Pizza.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True

        'reset all buttons


        rd1_CustomPizza.Visible = False
        ' The reset below runs for every outcome. It hides all ten radio buttons; rd1 and rd6 are
        ' re-checked at the very end.
        rd2_CustomPizza.Visible = False
        rd3_CustomPizza.Visible = False
        rd4_CustomPizza.Visible = False
        rd5_CustomPizza.Visible = False
        rd6_CustomPizza.Visible = False
        rd7_CustomPizza.Visible = False
        rd8_CustomPizza.Visible = False
        rd9_CustomPizza.Visible = False
        rd10_CustomPizza.Visible = False

        ' Topping boxes are hidden and reset to ticked, whereas the additional and condiment boxes
        ' below are reset to unticked.
        chk_topping_CustomPizza_1.Visible = False
        chk_topping_CustomPizza_1.Checked = True
        chk_topping_CustomPizza_2.Visible = False
        chk_topping_CustomPizza_2.Checked = True
        chk_topping_CustomPizza_3.Visible = False
        chk_topping_CustomPizza_3.Checked = True
        chk_topping_CustomPizza_4.Visible = False
        chk_topping_CustomPizza_4.Checked = True
        chk_topping_CustomPizza_5.Visible = False
        chk_topping_CustomPizza_5.Checked = True
        chk_topping_CustomPizza_6.Visible = False
        chk_topping_CustomPizza_6.Checked = True
        chk_topping_CustomPizza_7.Visible = False
        chk_topping_CustomPizza_7.Checked = True
        chk_topping_CustomPizza_8.Visible = False
        chk_topping_CustomPizza_8.Checked = True
        chk_topping_CustomPizza_9.Visible = False
        chk_topping_CustomPizza_9.Checked = True
        chk_topping_CustomPizza_10.Visible = False
        chk_topping_CustomPizza_10.Checked = True
        chk_topping_CustomPizza_11.Visible = False
        chk_topping_CustomPizza_11.Checked = True
        chk_topping_CustomPizza_12.Visible = False
        chk_topping_CustomPizza_12.Checked = True
        chk_topping_CustomPizza_13.Visible = False
        chk_topping_CustomPizza_13.Checked = True
        chk_topping_CustomPizza_14.Visible = False
        chk_topping_CustomPizza_14.Checked = True
        chk_topping_CustomPizza_15.Visible = False
        chk_topping_CustomPizza_15.Checked = True
        chk_topping_CustomPizza_16.Visible = False
        chk_topping_CustomPizza_16.Checked = True
        chk_topping_CustomPizza_17.Visible = False
        chk_topping_CustomPizza_17.Checked = True
        chk_topping_CustomPizza_18.Visible = False
        chk_topping_CustomPizza_18.Checked = True
        chk_topping_CustomPizza_19.Visible = False
        chk_topping_CustomPizza_19.Checked = True
        chk_topping_CustomPizza_20.Visible = False
        chk_topping_CustomPizza_20.Checked = True
        chk_topping_CustomPizza_21.Visible = False
        chk_topping_CustomPizza_21.Checked = True
        chk_topping_CustomPizza_22.Visible = False
        chk_topping_CustomPizza_22.Checked = True
        chk_topping_CustomPizza_23.Visible = False
        chk_topping_CustomPizza_23.Checked = True
        chk_topping_CustomPizza_24.Visible = False
        chk_topping_CustomPizza_24.Checked = True
        chk_topping_CustomPizza_25.Visible = False
        chk_topping_CustomPizza_25.Checked = True

        ' The 25 additional-topping boxes are hidden and cleared.
        chk_additional_CustomPizza_1.Visible = False
        chk_additional_CustomPizza_1.Checked = False
        chk_additional_CustomPizza_2.Visible = False
        chk_additional_CustomPizza_2.Checked = False
        chk_additional_CustomPizza_3.Visible = False
        chk_additional_CustomPizza_3.Checked = False
        chk_additional_CustomPizza_4.Visible = False
        chk_additional_CustomPizza_4.Checked = False
        chk_additional_CustomPizza_5.Visible = False
        chk_additional_CustomPizza_5.Checked = False
        chk_additional_CustomPizza_6.Visible = False
        chk_additional_CustomPizza_6.Checked = False
        chk_additional_CustomPizza_7.Visible = False
        chk_additional_CustomPizza_7.Checked = False
        chk_additional_CustomPizza_8.Visible = False
        chk_additional_CustomPizza_8.Checked = False
        chk_additional_CustomPizza_9.Visible = False
        chk_additional_CustomPizza_9.Checked = False
        chk_additional_CustomPizza_10.Visible = False
        chk_additional_CustomPizza_10.Checked = False
        chk_additional_CustomPizza_11.Visible = False
        chk_additional_CustomPizza_11.Checked = False
        chk_additional_CustomPizza_12.Visible = False
        chk_additional_CustomPizza_12.Checked = False
        chk_additional_CustomPizza_13.Visible = False
        chk_additional_CustomPizza_13.Checked = False
        chk_additional_CustomPizza_14.Visible = False
        chk_additional_CustomPizza_14.Checked = False
        chk_additional_CustomPizza_15.Visible = False
        chk_additional_CustomPizza_15.Checked = False
        chk_additional_CustomPizza_16.Visible = False
        chk_additional_CustomPizza_16.Checked = False
        chk_additional_CustomPizza_17.Visible = False
        chk_additional_CustomPizza_17.Checked = False
        chk_additional_CustomPizza_18.Visible = False
        chk_additional_CustomPizza_18.Checked = False
        chk_additional_CustomPizza_19.Visible = False
        chk_additional_CustomPizza_19.Checked = False
        chk_additional_CustomPizza_20.Visible = False
        chk_additional_CustomPizza_20.Checked = False
        chk_additional_CustomPizza_21.Visible = False
        chk_additional_CustomPizza_21.Checked = False
        chk_additional_CustomPizza_22.Visible = False
        chk_additional_CustomPizza_22.Checked = False
        chk_additional_CustomPizza_23.Visible = False
        chk_additional_CustomPizza_23.Checked = False
        chk_additional_CustomPizza_24.Visible = False
        chk_additional_CustomPizza_24.Checked = False
        chk_additional_CustomPizza_25.Visible = False
        chk_additional_CustomPizza_25.Checked = False

        ' The 25 condiment boxes are hidden and cleared in the same way.
        chk_condiments_CustomPizza_1.Visible = False
        chk_condiments_CustomPizza_1.Checked = False
        chk_condiments_CustomPizza_2.Visible = False
        chk_condiments_CustomPizza_2.Checked = False
        chk_condiments_CustomPizza_3.Visible = False
        chk_condiments_CustomPizza_3.Checked = False
        chk_condiments_CustomPizza_4.Visible = False
        chk_condiments_CustomPizza_4.Checked = False
        chk_condiments_CustomPizza_5.Visible = False
        chk_condiments_CustomPizza_5.Checked = False
        chk_condiments_CustomPizza_6.Visible = False
        chk_condiments_CustomPizza_6.Checked = False
        chk_condiments_CustomPizza_7.Visible = False
        chk_condiments_CustomPizza_7.Checked = False
        chk_condiments_CustomPizza_8.Visible = False
        chk_condiments_CustomPizza_8.Checked = False
        chk_condiments_CustomPizza_9.Visible = False
        chk_condiments_CustomPizza_9.Checked = False
        chk_condiments_CustomPizza_10.Visible = False
        chk_condiments_CustomPizza_10.Checked = False
        chk_condiments_CustomPizza_11.Visible = False
        chk_condiments_CustomPizza_11.Checked = False
        chk_condiments_CustomPizza_12.Visible = False
        chk_condiments_CustomPizza_12.Checked = False
        chk_condiments_CustomPizza_13.Visible = False
        chk_condiments_CustomPizza_13.Checked = False
        chk_condiments_CustomPizza_14.Visible = False
        chk_condiments_CustomPizza_14.Checked = False
        chk_condiments_CustomPizza_15.Visible = False
        chk_condiments_CustomPizza_15.Checked = False
        chk_condiments_CustomPizza_16.Visible = False
        chk_condiments_CustomPizza_16.Checked = False
        chk_condiments_CustomPizza_17.Visible = False
        chk_condiments_CustomPizza_17.Checked = False
        chk_condiments_CustomPizza_18.Visible = False
        chk_condiments_CustomPizza_18.Checked = False
        chk_condiments_CustomPizza_19.Visible = False
        chk_condiments_CustomPizza_19.Checked = False
        chk_condiments_CustomPizza_20.Visible = False
        chk_condiments_CustomPizza_20.Checked = False
        chk_condiments_CustomPizza_21.Visible = False
        chk_condiments_CustomPizza_21.Checked = False
        chk_condiments_CustomPizza_22.Visible = False
        chk_condiments_CustomPizza_22.Checked = False
        chk_condiments_CustomPizza_23.Visible = False
        chk_condiments_CustomPizza_23.Checked = False
        chk_condiments_CustomPizza_24.Visible = False
        chk_condiments_CustomPizza_24.Checked = False
        chk_condiments_CustomPizza_25.Visible = False
        chk_condiments_CustomPizza_25.Checked = False

        ' Radio buttons in one Windows Forms container exclude each other, so both stay checked
        ' only if rd1 and rd6 sit in different containers.
        rd1_CustomPizza.Checked = True
        rd6_CustomPizza.Checked = True

    End Sub
    ''' <summary>
    ''' On focus the total box turns blue and selects its text, so the first key typed replaces the
    ''' whole value.
    ''' </summary>
    Private Sub lblTotal_CustomPizza_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotal_CustomPizza.GotFocus
        lblTotal_CustomPizza.BackColor = Color.FromArgb(0, 173, 238)
        lblTotal_CustomPizza.SelectAll()
    End Sub
    ''' <summary>
    ''' Losing focus restores the grey used by both boxes in this file.
    ''' </summary>
    Private Sub lblTotal_CustomPizza_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotal_CustomPizza.LostFocus
        lblTotal_CustomPizza.BackColor = Color.FromArgb(135, 135, 135)

    End Sub
    ''' <summary>
    ''' The notes box turns green on focus and selects its text, so typing replaces any earlier
    ''' note.
    ''' </summary>
    Private Sub t_notes_CustomPizza_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_notes_CustomPizza.GotFocus
        t_notes_CustomPizza.BackColor = Color.FromArgb(132, 196, 71)
        t_notes_CustomPizza.SelectAll()
    End Sub
    ''' <summary>
    ''' Grey is restored when focus leaves the notes box.
    ''' </summary>
    Private Sub t_notes_CustomPizza_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_notes_CustomPizza.LostFocus
        t_notes_CustomPizza.BackColor = Color.FromArgb(135, 135, 135)

    End Sub

    ''' <summary>
    ''' Each keystroke in the total box is passed to mainFunctions.checkIfNumberIsDouble with the
    ''' original sender and event arguments. Any exception from that helper is discarded, so typing
    ''' is never interrupted by an error.
    ''' </summary>
    Private Sub lblTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblTotal_CustomPizza.KeyPress
        Try
            mainFunctions.checkIfNumberIsDouble(sender, e)
        Catch ex As Exception

        End Try
    End Sub

End Class
