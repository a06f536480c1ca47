' Records the current cart as a waste order, and handles the form's number pad and its four left
' category-page buttons. doWaste reads the form's shared order state (cartDTO, eftposDTO,
' orderTotal, and the customer and staff fields). Through orderDAOImpl it writes an order header,
' two item lists, payment rows and one batch of stock updates, then prints or just opens the
' drawer and calls startNewOrder to reset. Each numpad and category handler first checks
' barcodeFlag, and while it is 1 the press goes to enterKeyPressed instead. Otherwise digits build
' theLabel and mirror it into AmountEntered, and the category buttons set catPage and
' categoryClicked before delegating to btn_cat_1_Click.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "GLOBAL VARIABLES"
#Region "Numbers"
#End Region
#Region "Products"
#End Region
#End Region

#Region "Waste"
    ''' <summary>
    ''' Runs the whole waste flow in a fixed order: header, items, payments, stock, receipt, reset.
    ''' createOrder must come first because its returned orderID is stamped on every item and
    ''' payment row. Any exception skips the remaining steps and goes to the Catch block, so rows
    ''' written before the failure stay in place.
    ''' </summary>
    Public Sub doWaste()
        Dim categoryPage As Integer = 1
        Try
            ' An empty cart shows a message through doLoadInformation and leaves before any
            ' payment or order row is created.
            If cartDTO.Count = 0 Then
                lblInformation.Text = "Please make sure that you have added at least" & vbNewLine & " 1 item to your Cart"
                doLoadInformation()
                Exit Sub
            End If

            ' Appends an "Account" payment for the full current orderTotal, flagged as processed.
            ' It is added to the shared eftposDTO, so any payments already in that list are also
            ' summed and posted below.
            Dim lEftposDTO As New DTO.SimplyTouchTill.eftposDTO
            lEftposDTO.paymentTotalProperty = orderTotal
            lEftposDTO.paymentTypeProperty = "Account"
            lEftposDTO.isProcessedProperty = 1 'Processed
            eftposDTO.Add(lEftposDTO)

            Dim mainOrderDTO As New DTO.Order.orderDTO
            Dim orderItemsListDTO As New List(Of DTO.Order.orderItemsDTO)()

            mainOrderDTO.t_customerProperty = customerName
            mainOrderDTO.t_customerIDProperty = customerID
            mainOrderDTO.t_dateProperty = Now
            ' The extra discount is stored as a negative number, so adding it to the total reduces
            ' it.
            mainOrderDTO.t_discountProperty = (orderDiscountExtra) * -1
            mainOrderDTO.t_gstProperty = orderGST

            ' For a Double, comparing with Nothing is comparing with 0, so the total changes only
            ' when there is a discount. Example: orderTotal 50 and orderDiscountExtra 5 give a
            ' discount of -5 and a stored total of 45.00.
            If mainOrderDTO.t_discountProperty <> Nothing Then
                orderTotal = Math.Round(orderTotal + mainOrderDTO.t_discountProperty, 2)
            End If

            mainOrderDTO.t_orderTotalProperty = orderTotal
            mainOrderDTO.t_staffProperty = theStaffID
            mainOrderDTO.t_staffStringProperty = theStaffName
            mainOrderDTO.t_driverProperty = theDriver

            ' Builds the "already paid" label as "Type: $amount" pairs joined by commas, and sums
            ' every payment into the order's given amount.
            Dim tempGiven As Double = 0
            For i = 0 To eftposDTO.Count - 1
                If i = 0 Then
                    lblAlreadyPaid.Text = eftposDTO.Item(i).paymentTypeProperty & ": " & String.Format("{0:C}", eftposDTO.Item(i).paymentTotalProperty)
                Else
                    lblAlreadyPaid.Text &= ", " & eftposDTO.Item(i).paymentTypeProperty & ": " & String.Format("{0:C}", eftposDTO.Item(i).paymentTotalProperty)
                End If
                tempGiven += eftposDTO.Item(i).paymentTotalProperty
            Next

            mainOrderDTO.t_givenProperty = tempGiven
            ' A waste order never records change.
            mainOrderDTO.t_changeProperty = 0

            If customerID = 1000 Or customerID = 1001 Then
                mainOrderDTO.t_soldTo1Property = customerName
            Else
                mainOrderDTO.t_soldTo1Property = customerActualName
            End If

            mainOrderDTO.t_soldTo1Property = customerName
            mainOrderDTO.t_soldTo2Property = postalAdd2
            mainOrderDTO.t_soldTo3Property = postalAdd3
            mainOrderDTO.t_deliveredTo1Property = deliveryAdd1
            mainOrderDTO.t_deliveredTo2Property = deliveryAdd2
            mainOrderDTO.t_deliveredTo3Property = deliveryAdd3
            mainOrderDTO.NumberOfPeopleProperty = numberOfPeople

            Dim orderDAO As New DAO.Order.orderDAOImpl
            Dim paymentEntry As New DTO.Order.paymentDTO

            Dim res As Integer = 1
            Dim orderID As Integer = 0
            getNextTakeawayID(0)
            ' Waste orders are marked by the "WASTE" note and saved with show set to 0.
            mainOrderDTO.t_orderNotesProperty = "WASTE"
            mainOrderDTO.t_showProperty = 0
            orderID = orderDAO.createOrder(mainOrderDTO)
            ' The last-processed values are kept on the form for use after this order has been
            ' reset.
            lastProcessedOrderID = orderID
            lastProcessedOrderTotal = orderTotal

            Dim productDAO As New DAO.Product.ProductDAOImpl
            Dim cacheDAO As New DAO.Cache.cacheDAOImpl
            Dim orderItemsListDTO1 As New List(Of DTO.Order.orderItemsDTO)()

            ' Each cart line produces up to two item rows. A plain row goes into orderItemsListDTO
            ' unless the line is one of the asterisk marker entries below, and a positioned row
            ' goes into orderItemsListDTO1 for every line, markers included.
            For zz As Integer = 0 To cartDTO.Count - 1
                Dim wasteItem As New DTO.Order.orderItemsDTO
                ' Marker lines are matched by exact text, so a marker with different spacing or
                ' asterisks would be treated as a real product.
                If cartDTO.Item(zz).t_productProperty = "***************" Or _
                                    cartDTO.Item(zz).t_productProperty = "****** ENTREE ******" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* MAIN *******" Or _
                                    cartDTO.Item(zz).t_productProperty = "****** DESSERTS ******" Or _
                                    cartDTO.Item(zz).t_productProperty = "********* SHARE ********" Or _
                                    cartDTO.Item(zz).t_productProperty = "********* TA ********" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* CONTINUE ******" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* SIDES *******" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* MTF *******" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* HOLD *******" Or _
                                    cartDTO.Item(zz).t_productProperty = "******* TBC *******" Or _
                                    cartDTO.Item(zz).t_productProperty = "**** TBC Coffees ***" Or _
                                    cartDTO.Item(zz).t_productProperty = "**** No Entrees ****" Or _
                                    cartDTO.Item(zz).t_productProperty = "**** Hold Beverages ****" Or _
                                    cartDTO.Item(zz).t_productProperty = "****** Hold Kitchen ******" Or _
                                    cartDTO.Item(zz).t_productProperty = "*** Ignore Beverages ***" Or _
                                    cartDTO.Item(zz).t_productProperty = "**** Ignore Kitchen ****" Or _
                                    cartDTO.Item(zz).t_productProperty = "****** Hurry Please ******" Then
                Else
                    wasteItem.t_orderIDProperty = orderID
                    wasteItem.t_productIDProperty = cartDTO.Item(zz).t_productIDProperty
                    wasteItem.t_dscaProperty = cartDTO.Item(zz).t_productProperty
                    ' Lines whose description contains "(Promotion: 1 Free!)" are recorded with a
                    ' zero amount.
                    If wasteItem.t_dscaProperty.Contains("(Promotion: 1 Free!)") = True Then
                        wasteItem.t_amtaProperty = 0
                    Else
                        ' Amount is the tax-exclusive price times quantity. Example: selling price
                        ' 11.00 at 10% tax gives 11 / 1.10 = 10.00, and a quantity of 2 gives
                        ' 20.00. A negative quantity gives a negative amount.
                        wasteItem.t_amtaProperty = ((cartDTO.Item(zz).t_sellingPriceProperty) / (1 + (cartDTO.Item(zz).t_taxProperty / 100))) * cartDTO.Item(zz).t_qtyProperty
                    End If

                    ' Cost is read from the product cost cache at the moment of wasting, not
                    ' copied from the cart.
                    wasteItem.t_coprProperty = cacheDAO.getProductCostCache(cartDTO.Item(zz).t_productIDProperty)
                    wasteItem.t_qanaProperty = cartDTO.Item(zz).t_qtyProperty
                    wasteItem.t_taxProperty = cartDTO.Item(zz).t_taxProperty
                    orderItemsListDTO.Add(wasteItem)
                End If

                ' Built the same way as the plain row, but it also carries the P1 to P20 values
                ' from the cart line.
                Dim positionedItem As New DTO.Order.orderItemsDTO
                positionedItem.t_orderIDProperty = orderID
                positionedItem.t_productIDProperty = cartDTO.Item(zz).t_productIDProperty
                positionedItem.t_dscaProperty = cartDTO.Item(zz).t_productProperty
                If positionedItem.t_dscaProperty.Contains("(Promotion: 1 Free!)") = True Then
                    positionedItem.t_amtaProperty = 0
                Else
                    positionedItem.t_amtaProperty = ((cartDTO.Item(zz).t_sellingPriceProperty) / (1 + (cartDTO.Item(zz).t_taxProperty / 100))) * cartDTO.Item(zz).t_qtyProperty
                End If
                positionedItem.t_coprProperty = cacheDAO.getProductCostCache(cartDTO.Item(zz).t_productIDProperty)
                positionedItem.t_qanaProperty = cartDTO.Item(zz).t_qtyProperty
                positionedItem.t_taxProperty = cartDTO.Item(zz).t_taxProperty

                positionedItem.P1_Property = cartDTO.Item(zz).P1_Property
                positionedItem.P2_Property = cartDTO.Item(zz).P2_Property
                positionedItem.P3_Property = cartDTO.Item(zz).P3_Property
                positionedItem.P4_Property = cartDTO.Item(zz).P4_Property
                positionedItem.P5_Property = cartDTO.Item(zz).P5_Property
                positionedItem.P6_Property = cartDTO.Item(zz).P6_Property
                positionedItem.P7_Property = cartDTO.Item(zz).P7_Property
                positionedItem.P8_Property = cartDTO.Item(zz).P8_Property
                positionedItem.P9_Property = cartDTO.Item(zz).P9_Property
                positionedItem.P10_Property = cartDTO.Item(zz).P10_Property
                positionedItem.P11_Property = cartDTO.Item(zz).P11_Property
                positionedItem.P12_Property = cartDTO.Item(zz).P12_Property
                positionedItem.P13_Property = cartDTO.Item(zz).P13_Property
                positionedItem.P14_Property = cartDTO.Item(zz).P14_Property
                positionedItem.P15_Property = cartDTO.Item(zz).P15_Property
                positionedItem.P16_Property = cartDTO.Item(zz).P16_Property
                positionedItem.P17_Property = cartDTO.Item(zz).P17_Property
                positionedItem.P18_Property = cartDTO.Item(zz).P18_Property
                positionedItem.P19_Property = cartDTO.Item(zz).P19_Property
                positionedItem.P20_Property = cartDTO.Item(zz).P20_Property

                orderItemsListDTO1.Add(positionedItem)
            Next

            ' Both lists are sent in one call. The returned res is overwritten by the payment loop
            ' without being checked.
            res = orderDAO.createOrderItems(orderItemsListDTO, orderItemsListDTO1)

            ' Walks payments in list order, keeping a running sum, and trims the payment that
            ' pushes the sum past orderTotal minus the discount, which is the total from before
            ' the discount was applied. Example: with 45 after a -5 discount the limit is 50.
            ' Payments of 30 then 30 give a sum of 60, so the second is cut to 30 - (60 - 50) =
            ' 20.
            Dim paidSoFar As Double = 0
            For i = 0 To eftposDTO.Count - 1

                paidSoFar += eftposDTO.Item(i).paymentTotalProperty
                If paidSoFar > orderTotal - mainOrderDTO.t_discountProperty Then
                    eftposDTO.Item(i).paymentTotalProperty = eftposDTO.Item(i).paymentTotalProperty - (paidSoFar - (orderTotal - mainOrderDTO.t_discountProperty))
                End If
                ' The same paymentEntry object is refilled and passed to addPayment on every pass.
                paymentEntry.t_orderIDProperty = orderID
                paymentEntry.t_datePaidProperty = Now
                paymentEntry.t_paymentMethodProperty = eftposDTO.Item(i).paymentTypeProperty
                paymentEntry.paidProperty = eftposDTO.Item(i).paymentTotalProperty

                res = orderDAO.addPayment(paymentEntry, "")
                ' A zero result shows the partial-entry error but does not stop the loop, so later
                ' payments and the stock update still run.
                If res = 0 Then
                    frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (3)"
                    hideThenShow(0)
                End If
            Next

            'here we try to update the stock numbers
            Dim stockUpdateSql As String = ""
            ' Collects one stock statement per real product line, skipping lines whose
            ' ignore-stock flag is not 0 and the marker lines.
            For x = 0 To cartDTO.Count - 1
                If cartDTO.Item(x).t_ignoreStockProperty = 0 Then

                    If cartDTO.Item(x).t_productProperty = "***************" Or _
                                    cartDTO.Item(x).t_productProperty = "****** ENTREE ******" Or _
                                    cartDTO.Item(x).t_productProperty = "******* MAIN *******" Or _
                                    cartDTO.Item(x).t_productProperty = "****** DESSERTS ******" Or _
                                    cartDTO.Item(x).t_productProperty = "********* SHARE ********" Or _
                                    cartDTO.Item(x).t_productProperty = "********* TA ********" Or _
                                    cartDTO.Item(x).t_productProperty = "******* CONTINUE ******" Or _
                                    cartDTO.Item(x).t_productProperty = "******* SIDES *******" Or _
                                    cartDTO.Item(x).t_productProperty = "******* MTF *******" Or _
                                    cartDTO.Item(x).t_productProperty = "******* HOLD *******" Or _
                                    cartDTO.Item(x).t_productProperty = "******* TBC *******" Or _
                                    cartDTO.Item(x).t_productProperty = "**** TBC Coffees ***" Or _
                                    cartDTO.Item(x).t_productProperty = "**** No Entrees ****" Or _
                                    cartDTO.Item(x).t_productProperty = "**** Hold Beverages ****" Or _
                                    cartDTO.Item(x).t_productProperty = "****** Hold Kitchen ******" Or _
                                    cartDTO.Item(x).t_productProperty = "*** Ignore Beverages ***" Or _
                                    cartDTO.Item(x).t_productProperty = "**** Ignore Kitchen ****" Or _
                                    cartDTO.Item(x).t_productProperty = "****** Hurry Please ******" Then
                    Else

                        ' A negative quantity adds stock back instead of removing it. Example: a
                        ' quantity of -2 produces "t_stock+2", and a quantity of 3 produces
                        ' "t_stock-3". Each statement ends with ";" so that all of them can be
                        ' sent together.
                        If cartDTO.Item(x).t_qtyProperty < 0 Then
                            stockUpdateSql &= "update products set t_stock = t_stock+" & cartDTO.Item(x).t_qtyProperty * -1 & " where t_productID = " & CInt(cartDTO.Item(x).t_productIDProperty) & ";"
                        Else
                            stockUpdateSql &= "update products set t_stock = t_stock-" & cartDTO.Item(x).t_qtyProperty & " where t_productID = " & CInt(cartDTO.Item(x).t_productIDProperty) & ";"
                        End If
                    End If
                End If
            Next

            ' The database is only called when at least one line produced a statement.
            If stockUpdateSql <> "" Then
                res = orderDAO.updateBulkStock(stockUpdateSql)
            End If

            ' The new order ID and given amount are copied to form fields before the receipt is
            ' built from them.
            theNewOrderID = orderID
            givenProperty = mainOrderDTO.t_givenProperty

            Dim paymentMethod As String = orderDAO.getPaymentMethod(theNewOrderID, 1)
            ' The receipt is prepared even when it will not be printed.
            Common.doPrint.printReceipt_DTO = Common.mainFunctions.printSmallReceipt(theNewOrderID, paymentMethod, "", 0, 0)

            ' With alwaysPrint set to 1 the drawer opens and the receipt prints, and with any
            ' other value only the drawer opens.
            If Common.Constants.optionsDTO.alwaysPrintProperty = 1 Then
                Common.mainFunctions.opendrawer()
                Common.doPrint.printReceipt()
            Else
                Common.mainFunctions.opendrawer()
            End If
            ' Clears the order state, so the next sale starts empty.
            startNewOrder()
        Catch ex As Exception
            ' Any failure in the flow above shows a generic error and writes the exception message
            ' to the error log with an "XXY:: " prefix.
            frmError.lblError.Text = "A critical error has occurred while trying " & vbNewLine & "to waste your order!"
            hideThenShow(0)
            Dim logDao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            logDao.insertError("XXY:: " & ex.Message)
            ' Re-enables the form, because the failure may have happened while it was disabled.
            Me.Enabled = True
        End Try
    End Sub
#End Region

#Region "Numbers"
    ''' <summary>
    ''' Appends a decimal point once per amount. DotEntered counts presses, so only the first press
    ''' adds "." and later presses change nothing but the counter.
    ''' </summary>
    Private Sub btn_Dot_Click(ByVal sender As System.Object, _
             ByVal e As System.EventArgs) Handles btn_Dot.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            DotEntered += 1
            If DotEntered = 1 Then
                theLabel += "."
                ' A label that is only "." is not converted, because CDbl(".") would throw. The
                ' amount is set once a digit follows, for example ".5".
                If theLabel <> "." Then
                    AmountEntered = CDbl(theLabel)
                End If

            End If
            makeDouble()
        End If
    End Sub
    ''' <summary>
    ''' Appends the digit to the typed text and assigns the string to the Double AmountEntered
    ''' through implicit conversion. For example, typing 1, 2, "." and 5 gives theLabel "12.5" and
    ''' an amount of 12.5. The digit handlers below all follow this same pattern.
    ''' </summary>
    Private Sub btn_0_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles btn_0.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "0"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    ''' <summary>
    ''' Delegates to clearPay when barcode entry is off.
    ''' </summary>
    Private Sub btnClearLast_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles btnClearLast.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            clearPay()
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as the 0 key, appending "1".
    ''' </summary>
    Private Sub btn_1_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles btn_1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "1"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_2_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles btn_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "2"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_3_Click(ByVal sender As System.Object, _
                       ByVal e As System.EventArgs) Handles btn_3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "3"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_4_Click(ByVal sender As System.Object, _
                   ByVal e As System.EventArgs) Handles btn_4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "4"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_5_Click(ByVal sender As System.Object, _
                  ByVal e As System.EventArgs) Handles btn_5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "5"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_6_Click(ByVal sender As System.Object, _
                   ByVal e As System.EventArgs) Handles btn_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "6"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_7_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) Handles btn_7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "7"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_8_Click(ByVal sender As System.Object, _
                   ByVal e As System.EventArgs) Handles btn_8.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "8"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub
    Private Sub btn_9_Click(ByVal sender As System.Object, _
                   ByVal e As System.EventArgs) Handles btn_9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            theLabel += "9"
            AmountEntered = theLabel
            makeDouble()
        End If
    End Sub

#End Region
#Region "Category Buttons"

    ''' <summary>
    ''' Selects category page 1. It marks its own button DimGray, resets the other three to dark
    ''' gray (64,64,64) and then reloads through btn_cat_1_Click.
    ''' </summary>
    Private Sub btn_left_cat_1_Click(ByVal sender As System.Object, _
                  ByVal e As System.EventArgs) Handles btn_left_cat_1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            btn_left_cat_1.BackColor = Color.DimGray
            btn_left_cat_2.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_3.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_4.BackColor = Color.FromArgb(64, 64, 64)
            ' When the page-4 setting reads "TAKEOUT" in any letter case, button 4 stays brown
            ' even while another page is selected.
            If Common.Constants.otherSettings.t_page_4Property.ToUpper = "TAKEOUT" Then
                btn_left_cat_4.BackColor = Color.Brown
            End If
            ' catPage and categoryClicked must be set before btn_cat_1_Click runs, since that
            ' handler is called with the new page already in place.
            catPage = 1
            categoryClicked = 1
            btn_cat_1_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same as page 1 but selects page 2.
    ''' </summary>
    Private Sub btn_left_cat_2_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btn_left_cat_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            btn_left_cat_2.BackColor = Color.DimGray
            btn_left_cat_1.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_3.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_4.BackColor = Color.FromArgb(64, 64, 64)
            If Common.Constants.otherSettings.t_page_4Property.ToUpper = "TAKEOUT" Then
                btn_left_cat_4.BackColor = Color.Brown
            End If
            catPage = 2
            categoryClicked = 1
            btn_cat_1_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same as page 1 but selects page 3.
    ''' </summary>
    Private Sub btn_left_cat_3_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) Handles btn_left_cat_3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            btn_left_cat_3.BackColor = Color.DimGray
            btn_left_cat_2.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_1.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_4.BackColor = Color.FromArgb(64, 64, 64)
            If Common.Constants.otherSettings.t_page_4Property.ToUpper = "TAKEOUT" Then
                btn_left_cat_4.BackColor = Color.Brown
            End If
            catPage = 3
            categoryClicked = 1
            btn_cat_1_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Selects page 4. Unlike the other three handlers, it does not apply the brown "TAKEOUT"
    ''' colour, so button 4 shows DimGray while it is selected.
    ''' </summary>
    Private Sub btn_left_cat_4_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) Handles btn_left_cat_4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            btn_left_cat_4.BackColor = Color.DimGray
            btn_left_cat_2.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_3.BackColor = Color.FromArgb(64, 64, 64)
            btn_left_cat_1.BackColor = Color.FromArgb(64, 64, 64)
            catPage = 4
            categoryClicked = 1
            btn_cat_1_Click(sender, e)
        End If
    End Sub

#End Region
End Class
