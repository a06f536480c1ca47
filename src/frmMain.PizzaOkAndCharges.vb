' Handles the custom pizza panel of the main form. It keeps a running price in four labels
' (original, extra charges, half/half adjustment and total) and copies the chosen options into
' x_returnedCartDTO when the panel is closed. Price changes flow one way: the half/half radio and
' the quantity combo both end in lblExtraCharges_CustomPizza_change, which rebuilds
' lblTotal_CustomPizza from the other labels. OK, Cancel and Delete each set t_productIDProperty
' to 1, 0 or -1 before calling doHidePizza. While barcodeFlag is 1, no handler here changes the
' panel or the DTO.
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Management
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Custom Pizza"

    ''' <summary>
    ''' Copies the panel's selections into x_returnedCartDTO in a fixed order (size, half/half,
    ''' base, notes, extras, the three option lists, quantity, product id and unit price). Because
    ''' the DTO is written field by field, a parse failure part way through leaves the fields set
    ''' before it changed and the rest unchanged.
    ''' </summary>
    Private Sub btnOK_CustomPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_CustomPizza.Click

        ' Same guard as every handler in this region: while barcodeFlag is 1 the click only calls
        ' showBarcodeError, and only when enterKeyPressed() returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            Try


                ' The first checked radio among rd1 to rd4 gives the size. If none is checked, the
                ' size keeps whatever value the DTO already held. For a radio text of "Large
                ' ($12.00)", IndexOf gives 6 and the stored size is "Large " with its trailing
                ' space.
                If rd1_CustomPizza.Checked = True Then
                    If rd1_CustomPizza.Text = "" Then
                        x_returnedCartDTO.t_pizza_sizeProperty = ""
                    Else
                        ' The size name is the radio text before "($". IndexOf returns -1 when the
                        ' marker is absent, Substring then throws, and every assignment after this
                        ' point is skipped by the Catch.
                        x_returnedCartDTO.t_pizza_sizeProperty = rd1_CustomPizza.Text.Substring(0, rd1_CustomPizza.Text.IndexOf("($"))
                    End If
                Else
                    If rd2_CustomPizza.Checked = True Then
                        x_returnedCartDTO.t_pizza_sizeProperty = rd2_CustomPizza.Text.Substring(0, rd2_CustomPizza.Text.IndexOf("($"))
                    Else
                        If rd3_CustomPizza.Checked = True Then
                            x_returnedCartDTO.t_pizza_sizeProperty = rd3_CustomPizza.Text.Substring(0, rd3_CustomPizza.Text.IndexOf("($"))
                        Else
                            If rd4_CustomPizza.Checked = True Then
                                x_returnedCartDTO.t_pizza_sizeProperty = rd4_CustomPizza.Text.Substring(0, rd4_CustomPizza.Text.IndexOf("($"))
                            End If
                        End If
                    End If
                End If


                ' This check is separate from the size chain, so the suffix is appended to
                ' whatever size was just stored, for example "Large (Half/Half)". With no size
                ' radio checked, it is appended to the DTO's previous size.
                If rd5_CustomPizza.Checked = True Then
                    Me.x_returnedCartDTO.t_pizza_sizeProperty = x_returnedCartDTO.t_pizza_sizeProperty + "(Half/Half)"

                End If

                ' The base uses the same first-checked-wins chain over rd6 to rd10 and the same
                ' "($" cut. With none checked, the previous base stays.
                If rd6_CustomPizza.Checked = True Then
                    If rd6_CustomPizza.Text = "" Then
                        x_returnedCartDTO.t_pizza_BaseProperty = ""
                    Else
                        x_returnedCartDTO.t_pizza_BaseProperty = rd6_CustomPizza.Text.Substring(0, rd6_CustomPizza.Text.IndexOf("($"))
                    End If
                Else
                    If rd7_CustomPizza.Checked = True Then
                        x_returnedCartDTO.t_pizza_BaseProperty = rd7_CustomPizza.Text.Substring(0, rd7_CustomPizza.Text.IndexOf("($"))
                    Else
                        If rd8_CustomPizza.Checked = True Then
                            x_returnedCartDTO.t_pizza_BaseProperty = rd8_CustomPizza.Text.Substring(0, rd8_CustomPizza.Text.IndexOf("($"))
                        Else
                            If rd9_CustomPizza.Checked = True Then
                                x_returnedCartDTO.t_pizza_BaseProperty = rd9_CustomPizza.Text.Substring(0, rd9_CustomPizza.Text.IndexOf("($"))
                            Else
                                If rd10_CustomPizza.Checked = True Then
                                    x_returnedCartDTO.t_pizza_BaseProperty = rd10_CustomPizza.Text.Substring(0, rd10_CustomPizza.Text.IndexOf("($"))
                                End If
                            End If
                        End If
                    End If
                End If

                x_returnedCartDTO.t_pizza_notesProperty = t_notes_CustomPizza.Text

                ' The label holds text that the handlers below write with "{0:C}". CDbl turns it
                ' back into a number here; if it cannot, the Catch shows the message and the panel
                ' stays open.
                x_returnedCartDTO.t_pizza_extra_chargesProperty = CDbl(lblExtraCharges_CustomPizza.Text)

                Dim toppingsList As New List(Of String)

                ' The topping list is built from the boxes whose Checked is False. The additional
                ' toppings and condiments lists below take the boxes whose Checked is True.
                If chk_topping_CustomPizza_1.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_1.Text)
                End If
                If chk_topping_CustomPizza_2.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_2.Text)
                End If
                If chk_topping_CustomPizza_3.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_3.Text)
                End If
                If chk_topping_CustomPizza_4.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_4.Text)
                End If
                If chk_topping_CustomPizza_5.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_5.Text)
                End If
                If chk_topping_CustomPizza_6.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_6.Text)
                End If
                If chk_topping_CustomPizza_7.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_7.Text)
                End If
                If chk_topping_CustomPizza_8.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_8.Text)
                End If
                If chk_topping_CustomPizza_9.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_9.Text)
                End If
                If chk_topping_CustomPizza_10.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_10.Text)
                End If
                If chk_topping_CustomPizza_11.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_11.Text)
                End If
                If chk_topping_CustomPizza_12.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_12.Text)
                End If
                If chk_topping_CustomPizza_13.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_13.Text)
                End If
                If chk_topping_CustomPizza_14.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_14.Text)
                End If
                If chk_topping_CustomPizza_15.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_15.Text)
                End If
                If chk_topping_CustomPizza_16.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_16.Text)
                End If
                If chk_topping_CustomPizza_17.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_17.Text)
                End If
                If chk_topping_CustomPizza_18.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_18.Text)
                End If
                If chk_topping_CustomPizza_19.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_19.Text)
                End If
                If chk_topping_CustomPizza_20.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_20.Text)
                End If
                If chk_topping_CustomPizza_21.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_21.Text)
                End If
                If chk_topping_CustomPizza_22.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_22.Text)
                End If
                If chk_topping_CustomPizza_23.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_23.Text)
                End If
                If chk_topping_CustomPizza_24.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_24.Text)
                End If
                If chk_topping_CustomPizza_25.Checked = False Then
                    toppingsList.Add(chk_topping_CustomPizza_25.Text)
                End If

                ' A new list is assigned on every OK, so options chosen on an earlier visit are
                ' replaced rather than merged.
                x_returnedCartDTO.t_pizza_toppingsProperty = toppingsList

                Dim toppings_additionalList As New List(Of String)

                ' Texts of checked boxes are added in control order 1 to 25, so the list order
                ' follows the layout, not the order of clicking.
                If chk_additional_CustomPizza_1.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_1.Text)
                End If
                If chk_additional_CustomPizza_2.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_2.Text)
                End If
                If chk_additional_CustomPizza_3.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_3.Text)
                End If
                If chk_additional_CustomPizza_4.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_4.Text)
                End If
                If chk_additional_CustomPizza_5.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_5.Text)
                End If
                If chk_additional_CustomPizza_6.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_6.Text)
                End If
                If chk_additional_CustomPizza_7.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_7.Text)
                End If
                If chk_additional_CustomPizza_8.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_8.Text)
                End If
                If chk_additional_CustomPizza_9.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_9.Text)
                End If
                If chk_additional_CustomPizza_10.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_10.Text)
                End If
                If chk_additional_CustomPizza_11.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_11.Text)
                End If
                If chk_additional_CustomPizza_12.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_12.Text)
                End If
                If chk_additional_CustomPizza_13.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_13.Text)
                End If
                If chk_additional_CustomPizza_14.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_14.Text)
                End If
                If chk_additional_CustomPizza_15.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_15.Text)
                End If
                If chk_additional_CustomPizza_16.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_16.Text)
                End If
                If chk_additional_CustomPizza_17.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_17.Text)
                End If
                If chk_additional_CustomPizza_18.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_18.Text)
                End If
                If chk_additional_CustomPizza_19.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_19.Text)
                End If
                If chk_additional_CustomPizza_20.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_20.Text)
                End If
                If chk_additional_CustomPizza_21.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_21.Text)
                End If
                If chk_additional_CustomPizza_22.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_22.Text)
                End If
                If chk_additional_CustomPizza_23.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_23.Text)
                End If
                If chk_additional_CustomPizza_24.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_24.Text)
                End If
                If chk_additional_CustomPizza_25.Checked = True Then
                    toppings_additionalList.Add(chk_additional_CustomPizza_25.Text)
                End If

                x_returnedCartDTO.t_pizza_additional_toppingsProperty = toppings_additionalList

                Dim condimentsList As New List(Of String)

                If chk_condiments_CustomPizza_1.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_1.Text)
                End If
                If chk_condiments_CustomPizza_2.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_2.Text)
                End If
                If chk_condiments_CustomPizza_3.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_3.Text)
                End If
                If chk_condiments_CustomPizza_4.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_4.Text)
                End If
                If chk_condiments_CustomPizza_5.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_5.Text)
                End If
                If chk_condiments_CustomPizza_6.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_6.Text)
                End If
                If chk_condiments_CustomPizza_7.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_7.Text)
                End If
                If chk_condiments_CustomPizza_8.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_8.Text)
                End If
                If chk_condiments_CustomPizza_9.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_9.Text)
                End If
                If chk_condiments_CustomPizza_10.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_10.Text)
                End If
                If chk_condiments_CustomPizza_11.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_11.Text)
                End If
                If chk_condiments_CustomPizza_12.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_12.Text)
                End If
                If chk_condiments_CustomPizza_13.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_13.Text)
                End If
                If chk_condiments_CustomPizza_14.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_14.Text)
                End If
                If chk_condiments_CustomPizza_15.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_15.Text)
                End If
                If chk_condiments_CustomPizza_16.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_16.Text)
                End If
                If chk_condiments_CustomPizza_17.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_17.Text)
                End If
                If chk_condiments_CustomPizza_18.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_18.Text)
                End If
                If chk_condiments_CustomPizza_19.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_19.Text)
                End If
                If chk_condiments_CustomPizza_20.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_20.Text)
                End If
                If chk_condiments_CustomPizza_21.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_21.Text)
                End If
                If chk_condiments_CustomPizza_22.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_22.Text)
                End If
                If chk_condiments_CustomPizza_23.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_23.Text)
                End If
                If chk_condiments_CustomPizza_24.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_24.Text)
                End If
                If chk_condiments_CustomPizza_25.Checked = True Then
                    condimentsList.Add(chk_condiments_CustomPizza_25.Text)
                End If

                x_returnedCartDTO.t_pizza_condimentsProperty = condimentsList

                ' The quantity is stored as the combo's text, not as a parsed number.
                x_returnedCartDTO.t_qtyProperty = cboQty_CustomPizza.Text
                ' A product id of 1 marks a completed custom pizza. Cancel stores 0 and Delete
                ' stores -1, so the three closing paths leave distinct values in the DTO.
                x_returnedCartDTO.t_productIDProperty = 1
                ' The stored price is per unit. With a total of $25.00 and a quantity of 2, it is
                ' 25 / 2 = 12.50. An empty quantity makes CDbl throw, which the Catch reports.
                x_returnedCartDTO.t_sellingPriceProperty = CDbl(lblTotal_CustomPizza.Text) / CDbl(cboQty_CustomPizza.Text)
            Catch ex As Exception
                ' Exit Sub skips doHidePizza, so the error message is the only result of a failed
                ' OK.
                MessageBox.Show(ex.Message, "Custom Pizza", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' When building the DTO fails the panel stays open, so the pizza can be corrected or
            ' cancelled.
            doHidePizza()

        End If
    End Sub

    ''' <summary>
    ''' Cancel leaves the option fields of the DTO as they are and only sets the product id to 0
    ''' before hiding the panel.
    ''' </summary>
    Private Sub btnCancel_CustomPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_CustomPizza.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            x_returnedCartDTO.t_productIDProperty = 0
            doHidePizza()
        End If
    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard as a modal dialog for the notes box. theForm is set first so
    ''' the keyboard has it before it is shown, and the click handler does not continue until the
    ''' dialog closes.
    ''' </summary>
    Private Sub t_notes_CustomPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_notes_CustomPizza.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            frmKeyboard.theForm = 2
            frmKeyboard.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Delete closes the panel with product id -1 and leaves the other DTO fields untouched.
    ''' </summary>
    Private Sub btnDelete_CustomPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete_CustomPizza.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            x_returnedCartDTO.t_productIDProperty = -1
            doHidePizza()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes lblTotal_CustomPizza from the original price, the extra charges and the half/half
    ''' adjustment, times the quantity. It runs when the extras label text changes and is called
    ''' directly by the quantity handler, so every price change ends here.
    ''' </summary>
    Private Sub lblExtraCharges_CustomPizza_change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExtraCharges_CustomPizza.TextChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' Any failed conversion is swallowed, so the total keeps its previous text and no
            ' message is shown.
            Try
                Dim qty As Integer
                Dim minus_extras As Double

                qty = 1


                ' Empty labels are turned into "0" so the CDbl calls below can parse them. Setting
                ' lblExtraCharges_CustomPizza.Text here raises TextChanged, so this method runs
                ' once more with "0" before the outer run carries on, and both runs produce the
                ' same total.
                If lblOriginal_CustomPizza.Text = "" Then
                    lblOriginal_CustomPizza.Text = "0"
                End If

                If lblExtraCharges_CustomPizza.Text = "" Then
                    lblExtraCharges_CustomPizza.Text = "0"
                End If

                If lblHalf_CustomPizza.Text = "" Then
                    lblHalf_CustomPizza.Text = "0"
                End If

                ' An empty quantity counts as 1. Non-numeric text makes CInt throw, and the Catch
                ' then leaves the total unchanged.
                If cboQty_CustomPizza.Text = "" Then
                    qty = 1
                Else
                    qty = CInt(cboQty_CustomPizza.Text)
                End If


                ' For half/half, the adjustment removes half the original price and half of the
                ' extras, not counting the half/half surcharge read from rd5's text. With original
                ' 20, extras 5 (including a surcharge of 2), the adjustment is -(10 + 1.5) =
                ' -11.5, and the total is 20 + 5 - 11.5 = 13.5 per pizza. The customer pays half
                ' the base price and half the other extras, plus the full surcharge.
                If rd5_CustomPizza.Checked = True Then
                    minus_extras = CDbl(rd5_CustomPizza.Text.Substring(rd5_CustomPizza.Text.IndexOf("($") + 2, rd5_CustomPizza.Text.IndexOf(").") - (rd5_CustomPizza.Text.IndexOf("($") + 2)))

                    lblHalf_CustomPizza.Text = String.Format("{0:C}", (((CDbl(lblOriginal_CustomPizza.Text) / 2) + ((CDbl(lblExtraCharges_CustomPizza.Text) - minus_extras) / 2)) * -1))
                End If

                ' When rd5 is not checked, lblHalf_CustomPizza keeps whatever value it had. The
                ' rd5 handler sets it to zero on uncheck. The first line stores the raw sum as
                ' text, and the second parses that sum, multiplies it by the quantity and formats
                ' it as currency.
                lblTotal_CustomPizza.Text = CDbl(lblOriginal_CustomPizza.Text) + CDbl(lblExtraCharges_CustomPizza.Text) + CDbl(lblHalf_CustomPizza.Text)
                lblTotal_CustomPizza.Text = String.Format("{0:C}", CDbl(lblTotal_CustomPizza.Text) * qty)
            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Bound to TextChanged despite its name, so typing into the combo, as well as picking an item,
    ''' recomputes the total through the same method as an extras change.
    ''' </summary>
    Private Sub cboQty_CustomPizza_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboQty_CustomPizza.TextChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            lblExtraCharges_CustomPizza_change(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Runs both when rd5 becomes checked and when it becomes unchecked. It adds or removes the
    ''' half/half surcharge from the extras label and resets the quantity. Each label write raises
    ''' TextChanged, so the total is recomputed several times during one call.
    ''' </summary>
    Private Sub rd5_CustomPizza_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd5_CustomPizza.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            Dim splashprice As Double
            Dim qty As Integer

            ' Unless the text is already "1", the combo is moved to its first item. The resulting
            ' TextChanged recomputes the total before the surcharge is applied.
            If cboQty_CustomPizza.Text <> "1" Then
                cboQty_CustomPizza.SelectedIndex = 0
            End If

            ' The surcharge is the number between "($" and ")." in rd5's text. If either marker is
            ' missing, the extras stay as they are and only get reformatted below.
            If rd5_CustomPizza.Text.Contains("($") = True And rd5_CustomPizza.Text.Contains(").") = True Then
                splashprice = CDbl(rd5_CustomPizza.Text.Substring(rd5_CustomPizza.Text.IndexOf("($") + 2, rd5_CustomPizza.Text.IndexOf(").") - (rd5_CustomPizza.Text.IndexOf("($") + 2)))

                If rd5_CustomPizza.Checked = True Then
                    ' Writing the label raises lblExtraCharges_CustomPizza_change, which sees the
                    ' new Checked state. On check, that run already applies the half/half formula
                    ' using the raised extras. For example, extras 3 and surcharge 2 give 5 here.
                    lblExtraCharges_CustomPizza.Text = CDbl(lblExtraCharges_CustomPizza.Text) + splashprice
                Else
                    lblExtraCharges_CustomPizza.Text = CDbl(lblExtraCharges_CustomPizza.Text) - splashprice
                End If
            End If

            ' The extras are written back as currency so that later CDbl reads, and the OK
            ' handler, see a formatted value. This write also raises the recompute.
            lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))

            ' On uncheck, the recompute raised by the writes above ran with the old negative half
            ' adjustment still in lblHalf_CustomPizza, since that method only updates it while rd5
            ' is checked. This block zeroes it and rebuilds the total, so the full price is shown
            ' again.
            If rd5_CustomPizza.Checked = False Then
                qty = 1
                If cboQty_CustomPizza.Text = "" Then
                    qty = 1
                Else
                    qty = CInt(cboQty_CustomPizza.Text)
                End If
                lblHalf_CustomPizza.Text = String.Format("{0:C}", 0)
                lblTotal_CustomPizza.Text = CDbl(lblOriginal_CustomPizza.Text) + CDbl(lblExtraCharges_CustomPizza.Text) + CDbl(lblHalf_CustomPizza.Text)
                lblTotal_CustomPizza.Text = String.Format("{0:C}", CDbl(lblTotal_CustomPizza.Text) * qty)
            End If

        End If
    End Sub


#End Region



End Class
