' Prices products into the cart, recomputes order totals, GST and discounts, and refreshes the
' cart grid and an optional customer display. updateCart builds one cart line from cached product
' data and may stop early to show a popup or when the user declines an out-of-stock add; otherwise
' it appends to cartDTO and calls populateDatagridBG. populateDatagridBG rebuilds the display rows
' and the totals from cartDTO on every call, then calls populateCustomerDisplay. orderTotal,
' orderDiscountExtra and doNotShowPopupAgain are Shared, so their values are common to every
' frmMain instance and carry over between refreshes. beforeCreatingOrderCheckDiscount decides
' whether createOrder runs at once or a discount note is asked for first.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports JALRATIX.Common.Constants
Imports System.IO.Ports
Imports Tyro.Integ
Imports AxInterop_CSDEFTLib
Imports System.ServiceModel
Imports JALRATIX.Common.Printings


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectTable As System.Windows.Forms.Button
    Friend WithEvents lblAlreadyPaid As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal_2 As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label

    ''' <summary>
    ''' orderDiscount, orderGST and orderTotalAfterDiscount are zeroed and re-accumulated on each
    ''' populateDatagridBG pass.
    ''' </summary>
    Dim orderDiscount As Double
    Dim orderGST As Double
    Dim orderTotalAfterDiscount As Double
    Public Shared orderTotal As Double
    ''' <summary>
    ''' Carried between refreshes: populateDatagridBG only zeroes it when the cart total is 0, or
    ''' when a customer discount applies to a total that is not positive.
    ''' </summary>
    Public Shared orderDiscountExtra As Double

    ''' <summary>
    ''' updateCart sets this to 1 before showing a popup, so later popup products skip the popup
    ''' branch; updateCart itself never sets it back to 0.
    ''' </summary>
    Public Shared doNotShowPopupAgain As Integer

    ''' <summary>
    ''' popupInformation, when not empty, is appended to the product name; extraCharges is added to
    ''' the unit price after all other price rules.
    ''' </summary>
    Public Sub updateCart(ByVal productID As Integer, ByVal popupInformation As String, ByVal extraCharges As Double)

        Dim ContainerDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl

        lblAlreadyPaid.Text = ""

        makeDouble()

        Dim iCount As Integer

        Dim cacheDAO As New DAO.Cache.cacheDAOImpl
        Dim cartItemDTO As New DTO.Product.cartDTO
        Dim productDTO As New List(Of DTO.Product.productDTO)
        Dim ProductDAO As New DAO.Product.ProductDAOImpl
        ' Only the first cached entry is used; an empty list goes to the "doesn't exist" dialog
        ' instead.
        productDTO = cacheDAO.getProductCache(productID)

        If productDTO.Count > 0 Then

            cartItemDTO.t_barcodeProperty = productDTO(0).t_barcodeProperty
            cartItemDTO.t_productIDProperty = productDTO(0).t_productIDProperty
            ' Each call adds a separate line with quantity 1; adding the same product again does
            ' not merge it into an existing line.
            cartItemDTO.t_qtyProperty = 1

            ' The holiday price wins over happy hour, since isHappyHourNow is only checked when it
            ' is not a holiday.
            If isHoliday = 1 Then
                productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_hProperty
            ElseIf (ContainerDAO.isHappyHourNow() = 1) Then
                productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_hhProperty
            End If

            Try
                ' Site-specific rule: for category RTG on a matching business and drawer, the
                ' price drops by 1, and by a further 1 on a holiday or in happy hour. For example,
                ' a holiday price of 9 becomes 7. Any exception is swallowed and the price stays
                ' as adjusted so far.
                If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("OLD BAR") = True) Then
                    If optionsDTO.T_cashDrawerProperty.ToUpper.Contains("POS-4") = True Then
                        If productDTO(0).t_categoryProperty.ToUpper = "RTG" Then
                            productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_sProperty - 1

                            If isHoliday = 1 Then
                                productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_sProperty - 1
                            ElseIf (ContainerDAO.isHappyHourNow() = 1) Then
                                productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_sProperty - 1
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try



            ' In takeout mode with the category-4 button shown as DimGray, a positive takeout
            ' price replaces every price chosen above. A takeout price of 0 keeps the earlier
            ' price.
            If otherSettings.t_page_4Property.ToUpper = "TAKEOUT" Then
                If btn_left_cat_4.BackColor = Color.DimGray Then
                    If productDTO(0).t_IncTax_takeoutsProperty > 0 Then
                        productDTO(0).t_IncTax_sProperty = productDTO(0).t_IncTax_takeoutsProperty
                    End If

                End If
            End If

            cartItemDTO.t_sellingPriceProperty = productDTO(0).t_IncTax_sProperty

            ' For example, a price of 7 with extraCharges 1.5 gives 8.5.
            If extraCharges <> 0 Then
                cartItemDTO.t_sellingPriceProperty += extraCharges
            End If


            cartItemDTO.t_categoryProperty = productDTO(0).t_categoryProperty


            ' The name is compared in upper case, so any casing of this product name gets a tax
            ' rate of 0.
            If UCase(productDTO(0).t_productProperty) = "MISC. GST FREE" Then
                cartItemDTO.t_taxProperty = 0
            Else
                cartItemDTO.t_taxProperty = productDTO(0).t_Tax_sProperty
            End If

            ' With quantity 1, the line total equals the unit price.
            cartItemDTO.t_totalProperty = cartItemDTO.t_sellingPriceProperty
            cartItemDTO.t_line1Property = productDTO(0).t_line1Property
            ' line2 carries the product's stock level, not a second text line.
            cartItemDTO.t_line2Property = productDTO(0).t_stockProperty
            cartItemDTO.t_pictureProperty = productDTO(0).t_pictureProperty
            cartItemDTO.t_ignoreStockProperty = productDTO(0).t_ignoreStockProperty
            cartItemDTO.t_itemCategoryProperty = productDTO(0).t_itemCategoryProperty

            ' Only products with a non-blank line1 can open a popup. Their name gets line1
            ' appended in brackets.
            If Trim(productDTO(0).t_line1Property) <> "" Then
                cartItemDTO.t_productProperty = productDTO(0).t_productProperty & " (" & productDTO(0).t_line1Property & ")"

                Dim popupID As Integer = 0
                popupID = cacheDAO.getProductpopupIDCache(productID)

                ' The popup path stores price, name and ids in both the working fields and the
                ' initial_ copies, then exits without adding to the cart. If showPopup throws,
                ' Exit Sub is never reached and the item is added normally, with the flag already
                ' set to 1.
                If popupID > 0 Then
                    If doNotShowPopupAgain = 0 Then
                        Try
                            doNotShowPopupAgain = 1
                            t_originalPrice = cartItemDTO.t_totalProperty
                            t_productDescription = cartItemDTO.t_productProperty
                            Me.popupID = popupID
                            Me.t_productID = productID


                            initial_t_originalPrice = cartItemDTO.t_totalProperty
                            initial_t_productDescription = cartItemDTO.t_productProperty
                            initial_popupID = popupID
                            initial_t_productID = productID

                            showPopup()

                            Exit Sub
                        Catch ex As Exception

                        End Try

                    End If

                End If

            Else
                cartItemDTO.t_productProperty = productDTO(0).t_productProperty
            End If

            ' This replaces the bracketed line1 suffix: the name becomes the base product name
            ' followed by popupInformation.
            If popupInformation <> "" Then
                cartItemDTO.t_productProperty = productDTO(0).t_productProperty & popupInformation
            End If

            ' The stock check only runs for products whose ignore-stock flag is 0.
            If productDTO(0).t_ignoreStockProperty = 0 Then

                ' check if item is in cart or not
                Dim existingQty As Double = 1
                ' existingQty starts at 1 for the line being added and sums the quantities of
                ' lines with the same product id. For example, lines of 1 and 2 give 4.
                For iCount = 0 To cartDTO.Count - 1 Step 1


                    If cartDTO.Item(iCount).t_productIDProperty = cartItemDTO.t_productIDProperty Then
                        existingQty = existingQty + cartDTO.Item(iCount).t_qtyProperty
                    End If

                Next


                ' For example, stock 3 against existingQty 4 prompts the user. The main panel is
                ' disabled while the modal dialog is open, and returnClick 2 abandons the add.
                If productDTO(0).t_stockProperty < existingQty Then

                    If optionsDTO.outOfStockReminderProperty = 1 Then
                        xPanel_Main.Enabled = False
                        frmError.lblError.Text = "You are about to add: " & existingQty & " (" & cartItemDTO.t_productProperty & ")." & vbCrLf & " We only have " & productDTO(0).t_stockProperty & " in Stock! " & vbCrLf & vbCrLf & "Would you like to continue anyway?"
                        frmError.ShowDialog()
                        xPanel_Main.Enabled = True

                        If frmError.returnClick = 2 Then
                            Exit Sub
                        End If
                    End If

                End If

                ' Warns when the stock left after this add is at or below the notify level. For
                ' example, stock 10, existingQty 4 and notify 6 gives 6 ≤ 6, so the reminder
                ' shows.
                If productDTO(0).t_stockProperty - existingQty <= productDTO(0).t_notifyProperty Then
                    If existingQty > 0 Then
                        If optionsDTO.stockReminderProperty = 1 Then
                            lblInformation.Text = "REMINDER: You are running out of stock for" & vbCrLf & "Product: '" & cartItemDTO.t_productProperty & "'."
                            doLoadInformation()
                        End If
                    End If

                End If
            End If

            ' The line is appended only here; every early exit above leaves cartDTO unchanged.
            cartDTO.Add(cartItemDTO)
            populateDatagridBG()

        Else

            ' The Cancel button is hidden so the dialog offers a single acknowledgement.
            frmError.lblError.Text = "The Product ID you have entered (" & productID & ")" & vbCrLf & " doesn't exist in the database!"
            frmError.btnCancel.Visible = False
            frmError.ShowDialog()

        End If


        ' Runs after both the found and not-found branches, but not after the popup or stock-abort
        ' exits. It needs a non-empty cart and a customerID above 1001.
        If cartDTO.Count > 0 And customerID > 1001 Then
            doPromotion()
        End If
    End Sub

    Dim returnClick As Integer

    ''' <summary>
    ''' Does nothing unless the customer display option is on. Only business names containing
    ''' GARNEREL get the labels filled; other branches are empty.
    ''' </summary>
    Public Sub populateCustomerDisplay()
        If optionsDTO.customerDisplayProperty = 0 Then
            Exit Sub
        End If

        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("GARNEREL") = True Then
            frmCustomerDisplayTest.lblTotal.ForeColor = Color.White
        Else

        End If

        If cartDTO.Count = 0 Then
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("GARNEREL") = True Then
                frmCustomerDisplayTest.lblHi.Text = ""
                frmCustomerDisplayTest.lblTotal.Text = "$0.00"
                frmCustomerDisplayTest.lblProduct.Text = "--"
            Else

            End If
        Else
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("GARNEREL") = True Then
                Dim strDisplay As String = ""
                Dim dblDisplayTotal As Double
                For iCount = 0 To cartDTO.Count - 1 Step 1
                    ' The total is the sum of line totals, so orderDiscountExtra is not reflected
                    ' on this display.
                    dblDisplayTotal += cartDTO.Item(iCount).t_totalProperty
                    strDisplay = strDisplay & "-" & cartDTO.Item(iCount).t_productProperty & vbCrLf & vbCrLf
                Next
                frmCustomerDisplayTest.lblTotal.Text = String.Format("{0:C}", dblDisplayTotal)
                ' Ampersands are doubled so the label shows them literally instead of treating
                ' them as mnemonic markers. Runs of three line breaks are reduced to two.
                frmCustomerDisplayTest.lblProduct.Text = strDisplay.Replace("&", "&&").Replace(vbCrLf & vbCrLf & vbCrLf, vbCrLf & vbCrLf)
            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Working popup values and their initial_ copies; updateCart sets both from the same values
    ''' before calling showPopup.
    ''' </summary>
    Dim t_productDescription As String
    Dim t_originalPrice As Double
    Dim popupID, t_productID, initial_popupID, initial_t_productID As Integer
    Dim initial_t_originalPrice As Double
    Dim initial_t_productDescription As String

    ''' <summary>
    ''' Rebuilds the display list from cartDTO and recomputes all totals from scratch. Callers must
    ''' update cartDTO first and then call this.
    ''' </summary>
    Public Sub populateDatagridBG()
        Dim cacheDAO As New DAO.Cache.cacheDAOImpl
        Dim displayCartDTO As New List(Of DTO.Product.cartDTO)
        Dim tempCartDTO As DTO.Product.cartDTO
        Dim productDAO As New DAO.Product.ProductDAOImpl
        Dim costPrice As Double


        ' orderDiscountExtra is deliberately not reset here; its previous value is used below.
        orderDiscount = 0
        orderTotal = 0

        orderGST = 0
        orderTotalAfterDiscount = 0


        For iCount = 0 To cartDTO.Count - 1 Step 1
            ' Lines with a positive product id look up a cost price inside a Try block; lines with
            ' id ≤ 0 use cost 0 and are otherwise handled the same way. An exception shows a
            ' message and skips only that line's display row and totals.
            If cartDTO.Item(iCount).t_productIDProperty > 0 Then
                Try

                    Dim displayLine = New DTO.Product.cartDTO

                    costPrice = cacheDAO.getProductPriceCache(cartDTO.Item(iCount).t_productIDProperty)

                    ' The index is 1-based and is used for the sort before binding.
                    displayLine.t_indexProperty = iCount + 1
                    displayLine.t_barcodeProperty = cartDTO.Item(iCount).t_barcodeProperty
                    displayLine.t_line1Property = cartDTO.Item(iCount).t_line1Property
                    displayLine.t_categoryProperty = cartDTO.Item(iCount).t_categoryProperty
                    displayLine.t_line2Property = cartDTO.Item(iCount).t_line2Property
                    displayLine.t_productIDProperty = cartDTO.Item(iCount).t_productIDProperty
                    displayLine.t_productProperty = cartDTO.Item(iCount).t_productProperty
                    displayLine.t_pictureProperty = cartDTO.Item(iCount).t_pictureProperty
                    displayLine.t_qtyStringProperty = cartDTO.Item(iCount).t_qtyProperty
                    displayLine.t_sellingPriceStringProperty = String.Format("{0:C}", CDbl(cartDTO.Item(iCount).t_sellingPriceProperty))
                    displayLine.t_taxProperty = CDbl(cartDTO.Item(iCount).t_taxProperty) & " %"
                    displayLine.t_totalStringProperty = String.Format("{0:C}", CDbl(cartDTO.Item(iCount).t_totalProperty))
                    displayLine.t_ignoreStockProperty = cartDTO.Item(iCount).t_ignoreStockProperty
                    ' This overwrites the "%"-suffixed text set above, so the display line holds
                    ' the raw tax value.
                    displayLine.t_taxProperty = cartDTO.Item(iCount).t_taxProperty
                    displayLine.t_itemCategoryProperty = cartDTO.Item(iCount).t_itemCategoryProperty

                    displayCartDTO.Add(displayLine)

                    orderTotal = orderTotal + (cartDTO.Item(iCount).t_totalProperty)
                    ' The running total is rounded to 2 decimals after each line.
                    orderTotal = Math.Round(orderTotal, 2)

                    orderTotalAfterDiscount = orderTotal

                    If displayLine.t_categoryProperty <> "RESERVEDSYSPOSID" Then
                        ' Accumulates (selling price - cost price) × quantity, skipping the
                        ' RESERVEDSYSPOSID category. For example, 5 - 3 with quantity 2 adds 4.
                        orderDiscount = orderDiscount + ((cartDTO.Item(iCount).t_sellingPriceProperty - costPrice) * cartDTO.Item(iCount).t_qtyProperty)
                    End If


                    ' Calculate GST of each products.
                    Dim price_incTax As Double = cartDTO.Item(iCount).t_sellingPriceProperty
                    Dim cp_taxName, cp_taxAmount As Double

                    cp_taxAmount = CDbl(cartDTO.Item(iCount).t_taxProperty)


                    ' Extracts the tax already included in the price: price - price / (1 +
                    ' rate/100). For example, 11 at 10% gives 1, which is then multiplied by the
                    ' quantity.
                    cp_taxName = price_incTax - price_incTax / (1 + cp_taxAmount / 100)
                    orderGST = orderGST + (cp_taxName * cartDTO.Item(iCount).t_qtyProperty)

                Catch ex As Exception
                    MsgBox("An error while adding to cart" & vbCrLf & "Message: " & ex.Message)
                End Try
            Else
                tempCartDTO = New DTO.Product.cartDTO

                ' With cost 0, the whole selling price of these lines counts toward orderDiscount.
                costPrice = 0

                tempCartDTO.t_indexProperty = iCount + 1
                tempCartDTO.t_barcodeProperty = cartDTO.Item(iCount).t_barcodeProperty
                tempCartDTO.t_line1Property = cartDTO.Item(iCount).t_line1Property
                tempCartDTO.t_categoryProperty = cartDTO.Item(iCount).t_categoryProperty
                tempCartDTO.t_line2Property = cartDTO.Item(iCount).t_line2Property
                tempCartDTO.t_productIDProperty = cartDTO.Item(iCount).t_productIDProperty
                tempCartDTO.t_productProperty = cartDTO.Item(iCount).t_productProperty
                tempCartDTO.t_pictureProperty = cartDTO.Item(iCount).t_pictureProperty
                tempCartDTO.t_qtyStringProperty = cartDTO.Item(iCount).t_qtyProperty
                tempCartDTO.t_sellingPriceStringProperty = String.Format("{0:C}", CDbl(cartDTO.Item(iCount).t_sellingPriceProperty))
                tempCartDTO.t_taxProperty = CDbl(cartDTO.Item(iCount).t_taxProperty) & " %"
                tempCartDTO.t_totalStringProperty = String.Format("{0:C}", CDbl(cartDTO.Item(iCount).t_totalProperty))
                tempCartDTO.t_ignoreStockProperty = cartDTO.Item(iCount).t_ignoreStockProperty
                tempCartDTO.t_taxProperty = cartDTO.Item(iCount).t_taxProperty
                tempCartDTO.t_itemCategoryProperty = cartDTO.Item(iCount).t_itemCategoryProperty

                displayCartDTO.Add(tempCartDTO)

                orderTotal = orderTotal + (cartDTO.Item(iCount).t_totalProperty)
                orderTotal = Math.Round(orderTotal, 2)

                orderTotalAfterDiscount = orderTotal

                If tempCartDTO.t_categoryProperty <> "RESERVEDSYSPOSID" Then
                    orderDiscount = orderDiscount + ((cartDTO.Item(iCount).t_sellingPriceProperty - costPrice) * cartDTO.Item(iCount).t_qtyProperty)
                End If


                ' Calculate GST of each products.
                Dim price_incTax As Double = cartDTO.Item(iCount).t_sellingPriceProperty
                Dim cp_taxName, cp_taxAmount As Double

                cp_taxAmount = CDbl(cartDTO.Item(iCount).t_taxProperty)


                cp_taxName = price_incTax - price_incTax / (1 + cp_taxAmount / 100)
                orderGST = orderGST + (cp_taxName * cartDTO.Item(iCount).t_qtyProperty)


            End If

        Next


        Dim orderdiscrepancy As Double
        ' Uses orderDiscountExtra as it stood before this pass recomputes it below.
        orderdiscrepancy = orderDiscountExtra * -1


        ' Removes the GST contained in the extra discount at a fixed 10%. For example,
        ' orderDiscountExtra -11 makes orderdiscrepancy 11 and lowers GST by 1.
        orderGST = orderGST - (orderdiscrepancy - (orderdiscrepancy / (1 + 0.1)))

        If orderTotal = 0 Then
            orderDiscountExtra = 0
        End If


        ' The customer discount is skipped when the table button text contains "TABLE".
        If Not btnSelectTable.Text.ToUpper.Contains("TABLE") Then

            ' Not adding the 10% off discount if the item is coming from a table's order.
            If customerDiscount > 0 And customerDiscount < 100 Then
                If orderTotal > 0 Then
                    ' For example, a total of 50 with a 10% discount gives (55 - 50) × -1 = -5, so
                    ' orderTotal becomes 45 below.
                    orderDiscountExtra = ((orderTotal * (1 + (customerDiscount / 100))) - orderTotal) * -1
                Else
                    orderDiscountExtra = 0
                End If

            End If
        End If

        ' orderDiscountExtra will be 0 if it's not coming from BistroSoft
        If orderDiscountExtra = 0 Then
        Else
            ' The extra discount is negative, so adding it reduces the total, which is rounded
            ' again.
            orderTotal = orderTotal + orderDiscountExtra
            orderTotal = Math.Round(orderTotal, 2)
        End If

        ' Formatted as currency in defaultCulture; beforeCreatingOrderCheckDiscount later reads
        ' this text back as a number.
        txtDiscount.Text = orderDiscountExtra.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

        makeDouble()
        lblTotal.Text = txtTotal.Text
        lblTotal_2.Text = lblTotal.Text


        displayCartDTO.Sort(New sortCartItems("t_indexProperty"))

        ' An empty cart binds a new empty list, which clears the grid.
        If cartDTO.Count > 0 Then
            dgCart.DataSource = displayCartDTO
        Else
            Dim cartDTOEmpty As New List(Of DTO.Product.cartDTO)
            dgCart.DataSource = cartDTOEmpty
        End If

        ' Column 6 narrows to 53 once the row count passes 6 when cartHeight is 80, or 12
        ' otherwise.
        If cartHeight = 80 Then
            If cartDTO.Count > 6 Then
                dgCart.Columns(6).Width = "53"
            Else
                dgCart.Columns(6).Width = "70"
            End If
        Else

            If cartDTO.Count > 12 Then
                dgCart.Columns(6).Width = "53"
            Else
                dgCart.Columns(6).Width = "70"
            End If
        End If

        If cartDTO.Count > 0 Then
            ' Scrolls to and selects the last row so the newest line is visible.
            dgCart.FirstDisplayedScrollingRowIndex = cartDTO.Count - 1
            dgCart.ClearSelection()
            dgCart.Rows(cartDTO.Count - 1).Selected = True
        End If

        populateCustomerDisplay()


    End Sub

    ''' <summary>
    ''' With the staff note option on and a negative discount, createOrder is not called here.
    ''' Instead discountNote is cleared and doLoadDiscountNote runs, unless some line is sold per Kg
    ''' or per Litre. In every other case createOrder runs directly.
    ''' </summary>
    Public Sub beforeCreatingOrderCheckDiscount()

        ' Ask for staff discount note if current balance is -ve.
        Dim doCreateOrder As Integer = 1

        If optionsDTO.staffDiscountNoteProperty = 1 Then

            If CDbl(txtDiscount.Text) < 0 Then

                ' Check if it contains products sold by Kg/L
                Dim isClosed_byKg_L As Integer = 0
                For iCount = 0 To cartDTO.Count - 1 Step 1
                    ' Kg/Litre lines are detected only by these exact substrings in the product
                    ' name.
                    If cartDTO.Item(iCount).t_productProperty.Contains(" per/Kg.") Or cartDTO.Item(iCount).t_productProperty.Contains(" per/Litre.") Then
                        isClosed_byKg_L = 1
                        Exit For
                    End If
                Next
                If isClosed_byKg_L = 0 Then
                    doCreateOrder = 0
                    discountNote = ""
                    doLoadDiscountNote()
                End If

            End If

        End If


        If doCreateOrder = 1 Then
            createOrder()
        End If
    End Sub

End Class
