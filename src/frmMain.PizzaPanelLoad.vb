' Fills the custom pizza panel for the product held in t_productID_CustomPizza, reading option
' lists from cacheDAOImpl and writing them into a fixed set of radio buttons and check boxes.
' Control runs top to bottom in one pass: the picture is resized, price labels, quantity and notes
' are reset, business-name rules may alter shown prices, then sizes, bases, toppings, additionals
' and condiments are loaded in that order. It reads form fields set before the call (product ID,
' selling price, quantity, comingFromMain flag) and the business name in
' Common.Constants.invoiceDTO. It ends by preselecting the third size for businesses whose name
' contains "131", on any weekday, when at least three sizes exist.
Imports CrystalDecisions
Imports JALRATIX.DTO
Imports System.Drawing.Printing
Imports JALRATIX.BAL
Imports Tyro.Integ
Imports JALRATIX.DAO.Cache
Imports JALRATIX.DAO.Report


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the panel from form fields and cached lists, so callers must set the product ID,
    ''' selling price and quantity fields before calling it, since every lookup and label below
    ''' reads them. Option slots are switched on here but never switched off, with the Half/Half
    ''' radio the one exception. So a slot shown for an earlier product with a longer list stays
    ''' visible, with its old caption, when a product with a shorter list is loaded, unless it is
    ''' hidden elsewhere before this runs. An empty list from any lookup leaves that whole group of
    ''' controls as it was.
    ''' </summary>
    Public Sub freshLoad_CustomPizza()

        resizePicture_CustomPizza(Me.picture_CustomPizza)

        ' Delete is hidden only when the flag equals exactly 1. For any other value its Visible
        ' state is not touched here, so a button hidden by an earlier call with the flag set stays
        ' hidden until something else shows it again.
        If Me.comingFromMain_CustomPizza = 1 Then
            Me.btnDelete_CustomPizza.Visible = False
        End If

        ' One cache accessor is created per call and serves all six lookups below, each keyed by
        ' the same product ID, so all groups describe the same product.
        Dim cacheDAO = New JALRATIX.DAO.Cache.cacheDAOImpl()

        ' Both labels start at the same selling price and are assigned without currency
        ' formatting. This differs from the extra-charges label and every option caption, which go
        ' through String.Format with the "C" specifier and so follow the current culture.
        Me.lblOriginal_CustomPizza.Text = Me.t_sellingPrice_CustomPizza
        Me.lblTotal_CustomPizza.Text = Me.t_sellingPrice_CustomPizza

        'ForPizza
        Dim t_half As Double = cacheDAO.getPizzaHalfCache(Me.t_productID_CustomPizza)

        ' A half value of exactly 99.0 hides the Half/Half radio. Any other value, including 0,
        ' shows it with that value as a currency price, so 4.5 gives "Half/Half (" followed by the
        ' culture's currency text for 4.5 and then ").". The size loop below can still reuse rd5
        ' for a fifth size, which overwrites this caption and makes the control visible again.
        If t_half = 99.0 Then
            Me.rd5_CustomPizza.Visible = False
        Else
            Me.rd5_CustomPizza.Text = "Half/Half" & " (" & String.Format("{0:C}", t_half) & ")."
            Me.rd5_CustomPizza.Visible = True
        End If

        ' Clearing the check stops the panel from opening with Half/Half still chosen from an
        ' earlier load. The test only skips the assignment when the box is already unchecked.
        If Me.rd5_CustomPizza.Checked = True Then
            Me.rd5_CustomPizza.Checked = False
        End If

        ' The panel always opens on its first tab, whichever tab was showing last time.
        Me.TabControl1_CustomPizza.SelectedIndex = 0

        ' A quantity q from 1 to 9 selects combo index q minus 1, and anything above 9 is capped
        ' at index 8. Worked: quantity 3 selects index 2, quantities 9 and 12 both select index 8,
        ' and 0 or any negative value falls back to index 0. The combo must hold at least nine
        ' items, because setting SelectedIndex past the last item raises
        ' ArgumentOutOfRangeException.
        If Me.t_qty_CustomPizza > 0 Then
            If Me.t_qty_CustomPizza < 10 Then
                Me.cboQty_CustomPizza.SelectedIndex = Me.t_qty_CustomPizza - 1
            Else
                Me.cboQty_CustomPizza.SelectedIndex = 8
            End If
        Else
            Me.cboQty_CustomPizza.SelectedIndex = 0
        End If

        ' Extra charges go back to a zero currency amount and the notes are emptied, so nothing
        ' from the previous product carries over. The Boonah rule below may then replace the zero.
        Me.lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", 0)
        Me.t_notes_CustomPizza.Text = ""

        ' The name is upper-cased before the substring test, so "Boonah" in any casing, anywhere
        ' in the name, matches. ToUpper is called directly on the property, so a null business
        ' name raises NullReferenceException here.
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("BOONAH") Then

            ' Now() reads the machine's local clock, so the Tuesday test follows the local date
            ' rather than UTC.
            Dim d = Now()
            ' DayOfWeek does not depend on the current culture, so this test matches on any
            ' Tuesday.
            If d.DayOfWeek = DayOfWeek.Tuesday Then
                ' On a Tuesday for a Boonah business, three groups of product IDs lead to the same
                ' result. They are the inclusive range 1006 to 1021, the IDs 1058, 1059 and 1061,
                ' and the IDs 1089 and 1090. For any of these, the extra-charges label shows a
                ' negative currency amount of 3 in the current culture's format. Other IDs keep
                ' the zero set above. Only label text changes; no price field or list entry is
                ' altered.
                If (Me.t_productID_CustomPizza >= 1006) And (Me.t_productID_CustomPizza <= 1021) Then
                    Me.lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", -3)
                ElseIf (Me.t_productID_CustomPizza = 1059) Or (Me.t_productID_CustomPizza = 1061) Or (Me.t_productID_CustomPizza = 1058) Then
                    Me.lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", -3)
                ElseIf (Me.t_productID_CustomPizza = 1089) Or (Me.t_productID_CustomPizza = 1090) Then
                    Me.lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", -3)
                End If

            End If

        End If

        'ForPizza 
        Dim theList As New List(Of JALRATIX.DTO.Product.customProducts)

        ' Sizes fill at most five radio buttons, rd1 to rd5, by list position. Entries past the
        ' fifth match no branch and are ignored. Each caption is the item name followed by its
        ' cost in currency format inside parentheses, ending with a full stop.
        theList = cacheDAO.getPizzaSizeCache(Me.t_productID_CustomPizza)

        For i = 0 To theList.Count - 1

            If i = 0 Then
                Me.rd1_CustomPizza.Text = theList(i).t_itemProperty & " (" & String.Format("{0:C}", theList(i).t_itemCostProperty) & ")."
                Me.rd1_CustomPizza.Visible = True
            ElseIf i = 1 Then
                Me.rd2_CustomPizza.Text = theList(i).t_itemProperty & " (" & String.Format("{0:C}", theList(i).t_itemCostProperty) & ")."
                Me.rd2_CustomPizza.Visible = True
            ElseIf i = 2 Then
                'Special for 131, Tuesday discount on the third PizzaSize
                If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("131") Then

                    ' Reached only for the third size entry, and only when the upper-cased
                    ' business name contains "131". On a Tuesday, the entry's cost is lowered
                    ' before its caption is built, so rd3 shows the reduced price. On other days,
                    ' or for other businesses, the cached cost is shown unchanged.
                    Dim d = Now()
                    ' DayOfWeek does not depend on the current culture; the clock is read again here.
                    If d.DayOfWeek = DayOfWeek.Tuesday Then
                        ' Products 1020, 1021, 1026, 1027, 1029, 1033, 1034, 1035 and 1037 take 4
                        ' off. Products 1030 to 1032, 1036, 1038 to 1046, 1100 and 1104 take 3
                        ' off, spread over the three branches that follow. Worked: product 1027
                        ' with a third-size cost of 18 shows 14, and product 1040 at 18 shows 15.
                        ' Any ID outside these sets keeps its cost.
                        If (Me.t_productID_CustomPizza = 1026 Or Me.t_productID_CustomPizza = 1027 Or Me.t_productID_CustomPizza = 1020 Or Me.t_productID_CustomPizza = 1029 _
                       Or Me.t_productID_CustomPizza = 1021 Or Me.t_productID_CustomPizza = 1033 Or Me.t_productID_CustomPizza = 1034 Or Me.t_productID_CustomPizza = 1035 _
                        Or Me.t_productID_CustomPizza = 1037) Then
                            ' The reduced value is written onto the list entry itself, and the rd3
                            ' caption below reads that same entry, so the caption and the entry
                            ' agree.
                            theList(i).t_itemCostProperty = theList(i).t_itemCostProperty - 4
                        ElseIf (Me.t_productID_CustomPizza = 1030 Or Me.t_productID_CustomPizza = 1031 Or Me.t_productID_CustomPizza = 1032 Or Me.t_productID_CustomPizza = 1043 _
                        Or Me.t_productID_CustomPizza = 1036 Or Me.t_productID_CustomPizza = 1100 Or Me.t_productID_CustomPizza = 1044) Then
                            theList(i).t_itemCostProperty = theList(i).t_itemCostProperty - 3
                        ElseIf (Me.t_productID_CustomPizza = 1038 Or Me.t_productID_CustomPizza = 1040 Or Me.t_productID_CustomPizza = 1041 Or Me.t_productID_CustomPizza = 1042 Or Me.t_productID_CustomPizza = 1104 Or Me.t_productID_CustomPizza = 1039) Then
                            theList(i).t_itemCostProperty = theList(i).t_itemCostProperty - 3
                        ElseIf (Me.t_productID_CustomPizza = 1045 Or Me.t_productID_CustomPizza = 1046) Then
                            theList(i).t_itemCostProperty = theList(i).t_itemCostProperty - 3
                        End If
                    End If

                End If

                ' This caption uses the cost as it stands after the optional reduction above. The
                ' third size is the only one that can be changed, so rd1, rd2, rd4 and rd5 always
                ' show cached costs.
                Me.rd3_CustomPizza.Text = theList(i).t_itemProperty & " (" & String.Format("{0:C}", theList(i).t_itemCostProperty) & ")."
                Me.rd3_CustomPizza.Visible = True
            ElseIf i = 3 Then
                Me.rd4_CustomPizza.Text = theList(i).t_itemProperty & " (" & String.Format("{0:C}", theList(i).t_itemCostProperty) & ")."
                Me.rd4_CustomPizza.Visible = True
            ElseIf i = 4 Then
                ' A fifth size replaces the Half/Half caption set earlier and forces rd5 visible,
                ' even when the half lookup returned 99.0. Whether rd5 offers Half/Half or a fifth
                ' size therefore depends on how many sizes the cache returns.
                Me.rd5_CustomPizza.Text = theList(i).t_itemProperty & " (" & String.Format("{0:C}", theList(i).t_itemCostProperty) & ")."
                Me.rd5_CustomPizza.Visible = True
            End If

        Next

        'ForPizza
        Dim theList2 As New List(Of JALRATIX.DTO.Product.customProducts)

        ' Bases fill rd6 to rd10 by position, using the same "name (price)." caption format as
        ' sizes. Entries after the fifth are ignored, and no business or weekday rule changes
        ' their prices.
        theList2 = cacheDAO.getPizzaBaseCache(Me.t_productID_CustomPizza)

        For i = 0 To theList2.Count - 1

            If i = 0 Then
                Me.rd6_CustomPizza.Text = theList2(i).t_itemProperty & " (" & String.Format("{0:C}", theList2(i).t_itemCostProperty) & ")."
                Me.rd6_CustomPizza.Visible = True
            ElseIf i = 1 Then
                Me.rd7_CustomPizza.Text = theList2(i).t_itemProperty & " (" & String.Format("{0:C}", theList2(i).t_itemCostProperty) & ")."
                Me.rd7_CustomPizza.Visible = True
            ElseIf i = 2 Then
                Me.rd8_CustomPizza.Text = theList2(i).t_itemProperty & " (" & String.Format("{0:C}", theList2(i).t_itemCostProperty) & ")."
                Me.rd8_CustomPizza.Visible = True
            ElseIf i = 3 Then
                Me.rd9_CustomPizza.Text = theList2(i).t_itemProperty & " (" & String.Format("{0:C}", theList2(i).t_itemCostProperty) & ")."
                Me.rd9_CustomPizza.Visible = True
            ElseIf i = 4 Then
                Me.rd10_CustomPizza.Text = theList2(i).t_itemProperty & " (" & String.Format("{0:C}", theList2(i).t_itemCostProperty) & ")."
                Me.rd10_CustomPizza.Visible = True
            End If

        Next

        'ForPizza
        Dim theList3 As New List(Of JALRATIX.DTO.Product.customProducts)

        ' Toppings fill up to 25 check boxes by position, and each caption is the item name only.
        ' Unlike the other groups, no price is shown and no cost is stored on the control. A 26th
        ' or later entry matches no branch and has no effect.
        theList3 = cacheDAO.getPizzaToppingCache(Me.t_productID_CustomPizza)

        For i = 0 To theList3.Count - 1

            If i = 0 Then
                Me.chk_topping_CustomPizza_1.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_1.Visible = True
            ElseIf i = 1 Then
                Me.chk_topping_CustomPizza_2.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_2.Visible = True
            ElseIf i = 2 Then
                Me.chk_topping_CustomPizza_3.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_3.Visible = True
            ElseIf i = 3 Then
                Me.chk_topping_CustomPizza_4.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_4.Visible = True
            ElseIf i = 4 Then
                Me.chk_topping_CustomPizza_5.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_5.Visible = True
            ElseIf i = 5 Then
                Me.chk_topping_CustomPizza_6.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_6.Visible = True
            ElseIf i = 6 Then
                Me.chk_topping_CustomPizza_7.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_7.Visible = True
            ElseIf i = 7 Then
                Me.chk_topping_CustomPizza_8.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_8.Visible = True
            ElseIf i = 8 Then
                Me.chk_topping_CustomPizza_9.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_9.Visible = True
            ElseIf i = 9 Then
                Me.chk_topping_CustomPizza_10.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_10.Visible = True
            ElseIf i = 10 Then
                Me.chk_topping_CustomPizza_11.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_11.Visible = True
            ElseIf i = 11 Then
                Me.chk_topping_CustomPizza_12.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_12.Visible = True
            ElseIf i = 12 Then
                Me.chk_topping_CustomPizza_13.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_13.Visible = True
            ElseIf i = 13 Then
                Me.chk_topping_CustomPizza_14.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_14.Visible = True
            ElseIf i = 14 Then
                Me.chk_topping_CustomPizza_15.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_15.Visible = True
            ElseIf i = 15 Then
                Me.chk_topping_CustomPizza_16.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_16.Visible = True
            ElseIf i = 16 Then
                Me.chk_topping_CustomPizza_17.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_17.Visible = True
            ElseIf i = 17 Then
                Me.chk_topping_CustomPizza_18.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_18.Visible = True
            ElseIf i = 18 Then
                Me.chk_topping_CustomPizza_19.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_19.Visible = True
            ElseIf i = 19 Then
                Me.chk_topping_CustomPizza_20.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_20.Visible = True
            ElseIf i = 20 Then
                Me.chk_topping_CustomPizza_21.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_21.Visible = True
            ElseIf i = 21 Then
                Me.chk_topping_CustomPizza_22.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_22.Visible = True
            ElseIf i = 22 Then
                Me.chk_topping_CustomPizza_23.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_23.Visible = True
            ElseIf i = 23 Then
                Me.chk_topping_CustomPizza_24.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_24.Visible = True
            ElseIf i = 24 Then
                Me.chk_topping_CustomPizza_25.Text = theList3(i).t_itemProperty
                Me.chk_topping_CustomPizza_25.Visible = True
            End If

        Next

        'ForPizza
        Dim theList4 As New List(Of JALRATIX.DTO.Product.customProducts)

        ' Additional items fill up to 25 check boxes by position. Besides the caption, each item's
        ' cost is written onto the control as text, in both AccessibleDescription and Name, so the
        ' price travels with the control itself rather than in a separate list kept by the form.
        theList4 = cacheDAO.getPizzaAdditionalCache(Me.t_productID_CustomPizza)

        For i = 0 To theList4.Count - 1

            If i = 0 Then
                Me.chk_additional_CustomPizza_1.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_1.AccessibleDescription = theList4(i).t_itemCostProperty
                ' Setting Name replaces the control's designer name with the cost text. After this
                ' runs, a lookup by the original name, such as Controls.Find or the Controls
                ' string indexer, no longer finds the control, while access through the Me field
                ' still works. Two items with equal cost give two controls the same Name.
                Me.chk_additional_CustomPizza_1.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_1.Visible = True
            ElseIf i = 1 Then
                Me.chk_additional_CustomPizza_2.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_2.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_2.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_2.Visible = True
            ElseIf i = 2 Then
                Me.chk_additional_CustomPizza_3.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_3.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_3.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_3.Visible = True
            ElseIf i = 3 Then
                Me.chk_additional_CustomPizza_4.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_4.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_4.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_4.Visible = True
            ElseIf i = 4 Then
                Me.chk_additional_CustomPizza_5.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_5.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_5.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_5.Visible = True
            ElseIf i = 5 Then
                Me.chk_additional_CustomPizza_6.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_6.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_6.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_6.Visible = True
            ElseIf i = 6 Then
                Me.chk_additional_CustomPizza_7.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_7.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_7.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_7.Visible = True
            ElseIf i = 7 Then
                Me.chk_additional_CustomPizza_8.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_8.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_8.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_8.Visible = True
            ElseIf i = 8 Then
                Me.chk_additional_CustomPizza_9.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_9.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_9.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_9.Visible = True
            ElseIf i = 9 Then
                Me.chk_additional_CustomPizza_10.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_10.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_10.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_10.Visible = True
            ElseIf i = 10 Then
                Me.chk_additional_CustomPizza_11.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_11.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_11.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_11.Visible = True
            ElseIf i = 11 Then
                Me.chk_additional_CustomPizza_12.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_12.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_12.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_12.Visible = True
            ElseIf i = 12 Then
                Me.chk_additional_CustomPizza_13.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_13.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_13.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_13.Visible = True
            ElseIf i = 13 Then
                Me.chk_additional_CustomPizza_14.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_14.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_14.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_14.Visible = True
            ElseIf i = 14 Then
                Me.chk_additional_CustomPizza_15.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_15.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_15.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_15.Visible = True
            ElseIf i = 15 Then
                Me.chk_additional_CustomPizza_16.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_16.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_16.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_16.Visible = True
            ElseIf i = 16 Then
                Me.chk_additional_CustomPizza_17.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_17.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_17.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_17.Visible = True
            ElseIf i = 17 Then
                Me.chk_additional_CustomPizza_18.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_18.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_18.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_18.Visible = True
            ElseIf i = 18 Then
                Me.chk_additional_CustomPizza_19.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_19.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_19.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_19.Visible = True
            ElseIf i = 19 Then
                Me.chk_additional_CustomPizza_20.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_20.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_20.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_20.Visible = True
            ElseIf i = 20 Then
                Me.chk_additional_CustomPizza_21.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_21.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_21.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_21.Visible = True
            ElseIf i = 21 Then
                Me.chk_additional_CustomPizza_22.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_22.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_22.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_22.Visible = True
            ElseIf i = 22 Then
                Me.chk_additional_CustomPizza_23.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_23.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_23.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_23.Visible = True
            ElseIf i = 23 Then
                Me.chk_additional_CustomPizza_24.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_24.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_24.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_24.Visible = True
            ElseIf i = 24 Then
                Me.chk_additional_CustomPizza_25.Text = theList4(i).t_itemProperty
                Me.chk_additional_CustomPizza_25.AccessibleDescription = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_25.Name = theList4(i).t_itemCostProperty
                Me.chk_additional_CustomPizza_25.Visible = True
            End If


        Next

        'ForPizza
        Dim theList5 As New List(Of JALRATIX.DTO.Product.customProducts)

        ' Condiments follow the same pattern as additional items. Up to 25 check boxes are filled
        ' by position, each caption is the item name, and the cost is copied as text into
        ' AccessibleDescription and Name. Entries past the 25th are ignored.
        theList5 = cacheDAO.getPizzaCondimentsCache(Me.t_productID_CustomPizza)

        For i = 0 To theList5.Count - 1

            If i = 0 Then
                Me.chk_condiments_CustomPizza_1.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_1.AccessibleDescription = theList5(i).t_itemCostProperty
                ' Because Name now holds a cost, condiments and additional items with the same
                ' cost end up sharing one Name across both groups, so a name lookup cannot tell
                ' them apart.
                Me.chk_condiments_CustomPizza_1.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_1.Visible = True
            ElseIf i = 1 Then
                Me.chk_condiments_CustomPizza_2.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_2.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_2.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_2.Visible = True
            ElseIf i = 2 Then
                Me.chk_condiments_CustomPizza_3.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_3.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_3.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_3.Visible = True
            ElseIf i = 3 Then
                Me.chk_condiments_CustomPizza_4.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_4.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_4.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_4.Visible = True
            ElseIf i = 4 Then
                Me.chk_condiments_CustomPizza_5.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_5.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_5.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_5.Visible = True
            ElseIf i = 5 Then
                Me.chk_condiments_CustomPizza_6.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_6.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_6.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_6.Visible = True
            ElseIf i = 6 Then
                Me.chk_condiments_CustomPizza_7.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_7.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_7.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_7.Visible = True
            ElseIf i = 7 Then
                Me.chk_condiments_CustomPizza_8.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_8.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_8.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_8.Visible = True
            ElseIf i = 8 Then
                Me.chk_condiments_CustomPizza_9.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_9.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_9.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_9.Visible = True
            ElseIf i = 9 Then
                Me.chk_condiments_CustomPizza_10.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_10.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_10.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_10.Visible = True
            ElseIf i = 10 Then
                Me.chk_condiments_CustomPizza_11.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_11.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_11.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_11.Visible = True
            ElseIf i = 11 Then
                Me.chk_condiments_CustomPizza_12.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_12.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_12.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_12.Visible = True
            ElseIf i = 12 Then
                Me.chk_condiments_CustomPizza_13.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_13.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_13.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_13.Visible = True
            ElseIf i = 13 Then
                Me.chk_condiments_CustomPizza_14.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_14.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_14.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_14.Visible = True
            ElseIf i = 14 Then
                Me.chk_condiments_CustomPizza_15.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_15.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_15.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_15.Visible = True
            ElseIf i = 15 Then
                Me.chk_condiments_CustomPizza_16.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_16.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_16.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_16.Visible = True
            ElseIf i = 16 Then
                Me.chk_condiments_CustomPizza_17.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_17.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_17.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_17.Visible = True
            ElseIf i = 17 Then
                Me.chk_condiments_CustomPizza_18.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_18.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_18.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_18.Visible = True
            ElseIf i = 18 Then
                Me.chk_condiments_CustomPizza_19.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_19.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_19.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_19.Visible = True
            ElseIf i = 19 Then
                Me.chk_condiments_CustomPizza_20.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_20.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_20.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_20.Visible = True
            ElseIf i = 20 Then
                Me.chk_condiments_CustomPizza_21.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_21.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_21.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_21.Visible = True
            ElseIf i = 21 Then
                Me.chk_condiments_CustomPizza_22.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_22.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_22.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_22.Visible = True
            ElseIf i = 22 Then
                Me.chk_condiments_CustomPizza_23.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_23.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_23.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_23.Visible = True
            ElseIf i = 23 Then
                Me.chk_condiments_CustomPizza_24.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_24.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_24.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_24.Visible = True
            ElseIf i = 24 Then
                ' The 25th condiment is the last slot with a matching control. The chain has no
                ' Else branch, so a longer list passes through the loop without error or effect.
                Me.chk_condiments_CustomPizza_25.Text = theList5(i).t_itemProperty
                Me.chk_condiments_CustomPizza_25.AccessibleDescription = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_25.Name = theList5(i).t_itemCostProperty
                Me.chk_condiments_CustomPizza_25.Visible = True
            End If


        Next

        'Special for 131
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("131") AndAlso theList.Count > 2 Then
            ' Preselects the third size for 131 stores, the size that carries the Tuesday
            ' reduction. This runs only when the size list had a third entry for this product.
            Me.rd3_CustomPizza.Checked = True
        End If

    End Sub

End Class
