' Turns the till's current cart and its collected payments into a stored order, then starts
' printing on background threads. The single method reads form-level state (cart rows, split
' payments, customer, staff, notes, vouchers) and writes through the order, product, cache and
' customer data-access classes in a fixed order: header, then line items and promotion logs, then
' payments, stock changes, kitchen screen entries, and last the threads. The header's returned ID
' links every later record, so nothing after the header is written when that ID comes back as
' zero. A print thread is started for every order, while a second thread is started at most once
' per form instance, tracked by a flag field.
Imports Tyro.Integ
Imports System.ServiceModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Net
Imports System.Management
Imports Microsoft.Office.Interop
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.SimplyTouchTill
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set straight after the header save, before its result is checked, so it also holds 0 when
    ''' the header failed to save.
    ''' </summary>
    Dim lastProcessedOrderID As Integer
    ''' <summary>
    ''' Holds the total after any discount has been taken off, because the total is reduced before
    ''' the header is saved.
    ''' </summary>
    Dim lastProcessedOrderTotal As Double
    ''' <summary>
    ''' Replaced by a new thread running checkPrintStatus for each order that gets through to
    ''' printing; the previous reference is simply overwritten.
    ''' </summary>
    Public Shared doPrint As Thread
    ''' <summary>
    ''' Copied into the order header's driver field when the order is saved.
    ''' </summary>
    Public Shared theDriver As Integer
    ''' <summary>
    ''' Runs checkStatus_Printing and is created only once per form instance, guarded by the flag
    ''' below.
    ''' </summary>
    Public Shared printingThread As Thread
    ''' <summary>
    ''' Used as a 0/1 flag: 0 until the first successful save starts the second thread, then 1 so
    ''' later orders don't start it again.
    ''' </summary>
    Dim alreadyThreadStartedForPrinterStatus As Integer

    ''' <summary>
    ''' Its text is copied as it stands into the header's change field when the order is saved.
    ''' </summary>
    Friend WithEvents txtChange As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Saves the paid order: the header first, then the items, payments, loyalty and voucher use,
    ''' stock and kitchen screen entries, and finally it starts printing. When the header or the
    ''' items fail to save, an error is shown and the later steps are skipped. A payment that fails
    ''' to save is reported and the order goes on. The steps already saved stay stored.
    ''' </summary>
    Sub createOrder_2()
        Dim orderDTO As New DTO.Order.orderDTO
        Dim orderItemsList As New List(Of DTO.Order.orderItemsDTO)


        orderDTO.t_customerProperty = customerName
        orderDTO.t_customerIDProperty = customerID
        orderDTO.t_dateProperty = Now
        ' The discount is stored as a negative number, so adding it to the total lowers it: an
        ' extra discount of 5 gives -5 here.
        orderDTO.t_discountProperty = orderDiscountExtra * -1

        orderDTO.t_gstProperty = orderGST
        ' With a total of 50 and a discount of -5 the total becomes 45.00, rounded to two places;
        ' with no discount the total is left exactly as it was.
        If orderDTO.t_discountProperty <> 0 Then
            orderTotal = Math.Round(orderTotal + orderDTO.t_discountProperty, 2)
        End If

        orderDTO.t_orderTotalProperty = orderTotal
        orderDTO.t_staffProperty = theStaffID
        orderDTO.t_staffStringProperty = theStaffName
        orderDTO.t_driverProperty = theDriver
        Dim given As Double = 0

        '************************************************************************
        'NOTES: change single payment to multiple payment
        Dim paidCounter As Integer
        ' Each split payment is added to the amount given and also listed on the label, for
        ' example "Cash: $20.00, Card: $30.00" in the current culture's currency format; with no
        ' payments the label is left unchanged and the amount given stays 0.
        For paidCounter = 0 To eftposDTO.Count - 1
            If paidCounter = 0 Then
                lblAlreadyPaid.Text = eftposDTO(paidCounter).paymentTypeProperty & ": " & String.Format("{0:C}", eftposDTO(paidCounter).paymentTotalProperty)
            Else
                lblAlreadyPaid.Text &= ", " & eftposDTO(paidCounter).paymentTypeProperty & ": " & String.Format("{0:C}", eftposDTO(paidCounter).paymentTotalProperty)
            End If
            given += eftposDTO(paidCounter).paymentTotalProperty
        Next


        '************************************************************************


        orderDTO.t_givenProperty = given
        orderDTO.t_changeProperty = txtChange.Text

        If customerID = 1000 Or customerID = 1001 Then
            orderDTO.t_soldTo1Property = customerName
        Else
            orderDTO.t_soldTo1Property = customerActualName
        End If

        orderDTO.t_soldTo1Property = customerName
        orderDTO.t_soldTo2Property = postalAdd2
        orderDTO.t_soldTo3Property = postalAdd3

        orderDTO.t_deliveredTo1Property = deliveryAdd1
        orderDTO.t_deliveredTo2Property = deliveryAdd2
        orderDTO.t_deliveredTo3Property = deliveryAdd3
        orderDTO.NumberOfPeopleProperty = numberOfPeople

        Dim orderDAO As New orderDAOImpl
        Dim paymentDTO As New DTO.Order.paymentDTO
        Dim success As Integer = 1
        Dim orderID As Integer = 0
        ' The plain notes are the default; the takeaway block below may replace them with a
        ' numbered takeaway label.
        orderDTO.t_orderNotesProperty = t_notes
        ' The check ignores case, and getNextTakeawayID is expected to set nextAvailableID, which
        ' is read right after it. If anything throws, the plain notes are kept.
        Try
            If UCase(t_notes).Contains("TAKEAWAY") Then
                getNextTakeawayID(1)
                orderDTO.t_orderNotesProperty = "TAKEAWAY: " & nextAvailableID
            End If
        Catch ex As Exception

        End Try

        ' Applies only when the business name holds a given word. An order with no cart row in the
        ' "CURRY" category is given the first takeaway slot from 95 to 99 that no open takeaway
        ' order is using. This replaces any label set just above.
        Try
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CYRAVIO") Then
                Dim foundCurry As Integer = 0
                Dim ccounter As Integer

                For ccounter = 0 To cartDTO.Count - 1
                    If cartDTO(ccounter).t_categoryProperty.ToUpper = "CURRY" Then
                        foundCurry = 1
                        Exit For
                    End If
                Next

                If foundCurry = 1 Then
                    'no need to do anything
                Else
                    'determine if there is an open of 95, 96, 97, 98 or 99
                    'get the open TAKEAWAY orders
                    Dim takeaways As New List(Of DTO.Order.openOrders)
                    takeaways = orderDAO.getOpenTakeawayOrders()
                    ' Each flag starts at 1 (free) and drops to 0 when an open takeaway order's
                    ' name matches that slot exactly; for example, open orders on 95 and 96 leave
                    ' t3 as the first free slot, so the order becomes "TAKEAWAY: 97".
                    Dim t1 As Integer = 1
                    Dim t2 As Integer = 1
                    Dim t3 As Integer = 1
                    Dim t4 As Integer = 1
                    Dim t5 As Integer = 1
                    For ccounter = 0 To takeaways.Count - 1
                        If takeaways(ccounter).TableNameProperty = "TAKEAWAY: 95" Then
                            t1 = 0
                        ElseIf takeaways(ccounter).TableNameProperty = "TAKEAWAY: 96" Then
                            t2 = 0
                        ElseIf takeaways(ccounter).TableNameProperty = "TAKEAWAY: 97" Then
                            t3 = 0
                        ElseIf takeaways(ccounter).TableNameProperty = "TAKEAWAY: 98" Then
                            t4 = 0
                        ElseIf takeaways(ccounter).TableNameProperty = "TAKEAWAY: 99" Then
                            t5 = 0
                        End If
                    Next
                    ' When all five slots are taken, the sale is cleared and the method returns
                    ' before anything is saved, so no header, items or payments are written.
                    If t1 = 0 And t2 = 0 And t3 = 0 And t4 = 0 And t5 = 0 Then
                        'show a popup error
                        frmError.lblError.Text = "Cyravio: Please pay off T/A 95, 96, 97, 98 and 99 to continue. (click the $ sign - top left)."
                        hideThenShow(0)
                        clearPay()
                        Exit Sub
                    End If
                    If t1 = 1 Then
                        orderDTO.t_orderNotesProperty = "TAKEAWAY: " & 95
                        nextAvailableID = 95
                    ElseIf t2 = 1 Then
                        orderDTO.t_orderNotesProperty = "TAKEAWAY: " & 96
                        nextAvailableID = 96
                    ElseIf t3 = 1 Then
                        orderDTO.t_orderNotesProperty = "TAKEAWAY: " & 97
                        nextAvailableID = 97
                    ElseIf t4 = 1 Then
                        orderDTO.t_orderNotesProperty = "TAKEAWAY: " & 98
                        nextAvailableID = 98
                    ElseIf t5 = 1 Then
                        orderDTO.t_orderNotesProperty = "TAKEAWAY: " & 99
                        nextAvailableID = 99
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

        orderDTO.t_showProperty = 1
        ' createOrder returns the new order's ID, and 0 means the header wasn't saved; every later
        ' record is keyed on this ID.
        orderID = orderDAO.createOrder(orderDTO)
        lastProcessedOrderID = orderID
        lastProcessedOrderTotal = orderTotal

        ' On a zero ID only the error is shown; items, payments, stock, kitchen entries and
        ' printing are all skipped.
        If orderID = 0 Then
            frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (1)"
            hideThenShow(0)
        Else
            Try
                ' Tap details are saved only when the selected table number is above 100 and a tap
                ' name was entered; the tap name and number are cleared either way once the number
                ' is above 100.
                If TableTakeawaySelected > 100 Then
                    If tapName <> "" Then
                        orderDAO.addTapDetails(TableTakeawaySelected, tapName, tapNumber)
                    End If
                    tapName = ""
                    tapNumber = ""
                End If
            Catch ex As Exception

            End Try

            Dim productDAO As New DAO.Product.ProductDAOImpl
            Dim cacheModule As New DAO.Cache.cacheDAOImpl
            Dim orderItemDTO_ As DTO.Order.orderItemsDTO
            Dim orderItemDTO_2 As DTO.Order.orderItemsDTO
            ' Two lists are built in the same pass: orderItemsList leaves out the banner rows,
            ' while orderItemsList_ keeps every cart row, banners included, together with its P1
            ' to P20 values. Both go to createOrderItems.
            Dim orderItemsList_ As New List(Of DTO.Order.orderItemsDTO)
            Dim counter As Integer
            For counter = 0 To cartDTO.Count - 1
                orderItemDTO_ = New DTO.Order.orderItemsDTO
                ' These fixed banner texts mark sections or instructions in the cart rather than
                ' products, so they are left out of the priced item list; a product with any other
                ' name is kept.
                If cartDTO(counter).t_productProperty = "***************" _
                Or cartDTO(counter).t_productProperty = "****** ENTREE ******" _
                Or cartDTO(counter).t_productProperty = "******* MAIN *******" _
                Or cartDTO(counter).t_productProperty = "****** DESSERTS ******" _
                Or cartDTO(counter).t_productProperty = "********* SHARE ********" _
                Or cartDTO(counter).t_productProperty = "********* TA ********" _
                Or cartDTO(counter).t_productProperty = "******* CONTINUE ******" _
                Or cartDTO(counter).t_productProperty = "******* SIDES *******" _
                Or cartDTO(counter).t_productProperty = "******* MTF *******" _
                Or cartDTO(counter).t_productProperty = "******* HOLD *******" _
                Or cartDTO(counter).t_productProperty = "******* TBC *******" _
                Or cartDTO(counter).t_productProperty = "**** TBC Coffees ***" _
                Or cartDTO(counter).t_productProperty = "**** No Entrees ****" _
                Or cartDTO(counter).t_productProperty = "**** Hold Beverages ****" _
                Or cartDTO(counter).t_productProperty = "****** Hold Kitchen ******" _
                Or cartDTO(counter).t_productProperty = "*** Ignore Beverages ***" _
                Or cartDTO(counter).t_productProperty = "**** Ignore Kitchen ****" _
                Or cartDTO(counter).t_productProperty = "****** Hurry Please ******" Then

                Else
                    orderItemDTO_.t_orderIDProperty = orderID
                    orderItemDTO_.t_productIDProperty = CInt(cartDTO(counter).t_productIDProperty)
                    orderItemDTO_.t_dscaProperty = cartDTO(counter).t_productProperty
                    If orderItemDTO_.t_dscaProperty.Contains("(Promotion: 1 Free!)") Then
                        orderItemDTO_.t_amtaProperty = 0.0
                    Else
                        ' The stored amount is the price without tax, times the quantity: a price
                        ' of 11 with tax 10 gives 11 / 1.10 = 10, and a quantity of 2 gives 20. A
                        ' free promotion item is stored as 0 whatever its price.
                        orderItemDTO_.t_amtaProperty = (cartDTO(counter).t_sellingPriceProperty / (1 + CDbl(cartDTO(counter).t_taxProperty) / 100)) * (CDbl(cartDTO(counter).t_qtyProperty))
                    End If
                    ' The cost comes from the product cache, not the cart row.
                    orderItemDTO_.t_coprProperty = cacheModule.getProductCostCache(cartDTO(counter).t_productIDProperty)
                    orderItemDTO_.t_qanaProperty = cartDTO(counter).t_qtyProperty
                    orderItemDTO_.t_taxProperty = cartDTO(counter).t_taxProperty
                    orderItemsList.Add(orderItemDTO_)
                End If


                ' This copy is made for every row, banners included, and it repeats the same
                ' amount and cost rules as the first list.
                orderItemDTO_2 = New DTO.Order.orderItemsDTO ' NEED TO PASS THROUGH EVEN THE '****** ENTREE ******'
                orderItemDTO_2.t_orderIDProperty = orderID
                orderItemDTO_2.t_productIDProperty = CInt(cartDTO(counter).t_productIDProperty)
                orderItemDTO_2.t_dscaProperty = cartDTO(counter).t_productProperty
                If orderItemDTO_2.t_dscaProperty.Contains("(Promotion: 1 Free!)") Then
                    orderItemDTO_2.t_amtaProperty = 0.0
                Else
                    orderItemDTO_2.t_amtaProperty = (cartDTO(counter).t_sellingPriceProperty / (1 + CDbl(cartDTO(counter).t_taxProperty) / 100)) * (CDbl(cartDTO(counter).t_qtyProperty))
                End If
                orderItemDTO_2.t_coprProperty = cacheModule.getProductCostCache(cartDTO(counter).t_productIDProperty)
                orderItemDTO_2.t_qanaProperty = cartDTO(counter).t_qtyProperty
                orderItemDTO_2.t_taxProperty = cartDTO(counter).t_taxProperty

                orderItemDTO_2.P1_Property = cartDTO(counter).P1_Property
                orderItemDTO_2.P2_Property = cartDTO(counter).P2_Property
                orderItemDTO_2.P3_Property = cartDTO(counter).P3_Property
                orderItemDTO_2.P4_Property = cartDTO(counter).P4_Property
                orderItemDTO_2.P5_Property = cartDTO(counter).P5_Property
                orderItemDTO_2.P6_Property = cartDTO(counter).P6_Property
                orderItemDTO_2.P7_Property = cartDTO(counter).P7_Property
                orderItemDTO_2.P8_Property = cartDTO(counter).P8_Property
                orderItemDTO_2.P9_Property = cartDTO(counter).P9_Property
                orderItemDTO_2.P10_Property = cartDTO(counter).P10_Property
                orderItemDTO_2.P11_Property = cartDTO(counter).P11_Property
                orderItemDTO_2.P12_Property = cartDTO(counter).P12_Property
                orderItemDTO_2.P13_Property = cartDTO(counter).P13_Property
                orderItemDTO_2.P14_Property = cartDTO(counter).P14_Property
                orderItemDTO_2.P15_Property = cartDTO(counter).P15_Property
                orderItemDTO_2.P16_Property = cartDTO(counter).P16_Property
                orderItemDTO_2.P17_Property = cartDTO(counter).P17_Property
                orderItemDTO_2.P18_Property = cartDTO(counter).P18_Property
                orderItemDTO_2.P19_Property = cartDTO(counter).P19_Property
                orderItemDTO_2.P20_Property = cartDTO(counter).P20_Property
                orderItemsList_.Add(orderItemDTO_2)
                Try
                    ' Each free promotion item is logged against the customer under its name with
                    ' the promotion marker removed. The log is written here inside the loop,
                    ' before the items themselves are saved. If the latest promotion can't be
                    ' read, the log uses promotion ID 0, and any other failure here is ignored.
                    If orderItemDTO_2.t_dscaProperty.Contains("(Promotion: 1 Free!)") Then '  We want to record that this customer has redeemed the deal
                        Dim promotionLogDTO As New DTO.Product.promotionLogDTO
                        promotionLogDTO.t_itemProperty = orderItemDTO_2.t_dscaProperty.Replace("(Promotion: 1 Free!)", "")
                        promotionLogDTO.t_customerIDProperty = customerID
                        Try
                            promotionLogDTO.t_promotionIDProperty = productDAO.getLastPromotion().IDProperty
                        Catch ex As Exception
                            promotionLogDTO.t_promotionIDProperty = 0
                        End Try
                        productDAO.addPromotionLog(promotionLogDTO)
                    End If
                Catch ex2 As Exception

                End Try
            Next


            '***************************************************************************************************************
            'Note:- MULTIPLE PAYMENT
            '***************************************************************************************************************

            success = orderDAO.createOrderItems(orderItemsList, orderItemsList_)
            ' A zero result skips payments, stock, kitchen entries and printing; the header and
            ' any promotion logs written above stay stored.
            If success = 0 Then
                frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (2)"
                hideThenShow(0)
            Else
                '_____________________________________________________________________________________________


                Dim totalPaid As Double = 0

                ' Payments are capped against a running sum. The limit is the total plus the
                ' discount added back: with a total of 45 and a discount of -5 the limit is 50.
                ' Payments of 30 and 30 reach 60 on the second, so the second is cut by 10 to 20
                ' before it is saved, and any later payment is cut to 0 or below.
                For counter = 0 To eftposDTO.Count - 1
                    totalPaid = totalPaid + eftposDTO(counter).paymentTotalProperty
                    If totalPaid > orderTotal - orderDTO.t_discountProperty Then
                        eftposDTO(counter).paymentTotalProperty = eftposDTO(counter).paymentTotalProperty - (totalPaid - (orderTotal - orderDTO.t_discountProperty))
                    End If

                    ' A single payment object is reused, and its fields are overwritten for each
                    ' split payment before each addPayment call.
                    paymentDTO.t_orderIDProperty = orderID
                    paymentDto.t_datePaidProperty = Now
                    paymentDTO.t_paymentMethodProperty = eftposDTO(counter).paymentTypeProperty
                    paymentDTO.paidProperty = eftposDTO(counter).paymentTotalProperty

                    ' A voucher payment uses the first voucher not yet marked used. The list is
                    ' then emptied, so a second voucher payment in the same order finds no voucher
                    ' and is saved with an empty voucher ID.
                    If paymentDTO.t_paymentMethodProperty = "Voucher" Then ' this block handles the frmvoucher behaviour
                        Dim voucherID As String = ""
                        Dim counterVoucher As Integer
                        For counterVoucher = 0 To voucherToUse.Count - 1
                            If voucherToUse(counterVoucher).t_usedProperty = 0 Then
                                voucherToUse(counterVoucher).t_usedProperty = 1
                                voucherID = voucherToUse(counterVoucher).t_voucherIDProperty
                                Exit For
                            End If
                        Next
                        success = orderDAO.addPayment(paymentDTO, voucherID)
                        voucherToUse = New List(Of DTO.Customer.voucherToUseDTO) 'clear out the list for later use
                    Else
                        success = orderDAO.addPayment(paymentDTO, "")
                    End If
                    ' success is overwritten for each payment, so a failure is reported per
                    ' payment and the loop still goes on to the rest.
                    If success = 0 Then
                        frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (3)"
                        hideThenShow(0)
                    End If

                    ' A loyalty payment also records a transaction for the customer and this
                    ' order, using the amount after the cap above.
                    If eftposDTO(counter).paymentTypeProperty = "Loyalty" Then
                        Dim dalCustomerVoucher As New DAO.Customer.CustomerDAOImpl

                        dalCustomerVoucher.recordTransaction(customerID, orderID, paymentDto.paidProperty)
                        ' For one business name only, a customer with a non-blank email also has
                        ' their remaining credit sent to an external feed, and a confirmation
                        ' message is shown. A failure of this call is ignored and the order continues.
                        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("PELDENOR'S") Then
                            Dim dtoCustomer As New List(Of DTO.Customer.customerDTO)
                            dtoCustomer = dalCustomerVoucher.getCustomer(customerID, "customer ID", 0, 0)
                            If dtoCustomer.Count > 0 Then
                                If dtoCustomer(0).t_emailProperty.Trim <> "" Then
                                    Try
                                        Dim client As New WebClient
                                        client.DownloadString("http://orders.example/feed/confirm.php?passp=YOUR_PASSP&passi=YOUR_PASSI&passz=YOUR_PASSZ" & "&" & "email=" & Uri.EscapeDataString(dtoCustomer(0).t_emailProperty.Trim) & "&" & "total_remaining=" & Uri.EscapeDataString(CStr(dalCustomerVoucher.getTotalCreditRemaining(customerID))) & "")
                                        frmInformation.lblInformation.Text = "Order Up! has also been updated!"
                                        hideThenShow(1)
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        End If
                    End If

                Next
                Dim counter__ As Integer
                ' All stock changes are gathered into one string of statements, each ending in
                ' ";", and handed over together; it stays empty when no row affects stock.
                Dim sql As String = ""

                For counter__ = 0 To cartDTO.Count - 1
                    ' Rows flagged to ignore stock and banner rows leave stock alone. A negative
                    ' quantity adds stock back: a quantity of -2 gives "t_stock+2", while a
                    ' quantity of 3 gives "t_stock-3".
                    If cartDTO(counter__).t_ignoreStockProperty = 0 Then
                        If cartDTO(counter__).t_productProperty = "***************" _
                        Or cartDTO(counter__).t_productProperty = "****** ENTREE ******" _
                        Or cartDTO(counter__).t_productProperty = "******* MAIN *******" _
                        Or cartDTO(counter__).t_productProperty = "****** DESSERTS ******" _
                        Or cartDTO(counter__).t_productProperty = "********* SHARE ********" _
                        Or cartDTO(counter__).t_productProperty = "********* TA ********" _
                        Or cartDTO(counter__).t_productProperty = "******* CONTINUE ******" _
                        Or cartDTO(counter__).t_productProperty = "******* SIDES *******" _
                        Or cartDTO(counter__).t_productProperty = "******* MTF *******" _
                        Or cartDTO(counter__).t_productProperty = "******* HOLD *******" _
                        Or cartDTO(counter__).t_productProperty = "******* TBC *******" _
                        Or cartDTO(counter__).t_productProperty = "**** TBC Coffees ***" _
                        Or cartDTO(counter__).t_productProperty = "**** No Entrees ****" _
                        Or cartDTO(counter__).t_productProperty = "**** Hold Beverages ****" _
                        Or cartDTO(counter__).t_productProperty = "****** Hold Kitchen ******" _
                        Or cartDTO(counter__).t_productProperty = "*** Ignore Beverages ***" _
                        Or cartDTO(counter__).t_productProperty = "**** Ignore Kitchen ****" _
                        Or cartDTO(counter__).t_productProperty = "****** Hurry Please ******" Then

                        Else
                            If cartDTO(counter__).t_qtyProperty < 0 Then
                                sql = sql & "update products set t_stock = t_stock+" & cartDTO(counter__).t_qtyProperty * -1 & " where t_productID = " & CInt(cartDTO(counter__).t_productIDProperty) & ";"
                            Else
                                sql = sql & "update products set t_stock = t_stock-" & cartDTO(counter__).t_qtyProperty & " where t_productID = " & CInt(cartDTO(counter__).t_productIDProperty) & ";"
                            End If

                        End If
                    End If
                Next

                ' createIngredientLog receives the order ID and the gathered statements; any
                ' failure there is ignored, so printing still happens.
                Try
                    createIngredientLog(orderID, sql)
                Catch ex As Exception

                End Try
                Dim allDone As Integer = 0
                Dim counter_ As Integer
                ' Kitchen screen entries use only the list without banners. The product's printer
                ' cache must return exactly eight flags; each flag equal to 1 sends the item's
                ' name and quantity to the screen with that index from 0 to 7. A list of any other
                ' length sends nothing.
                For counter_ = 0 To orderItemsList.Count - 1
                    Dim showOnScreen As New List(Of Integer)
                    showOnScreen = cacheModule.getProductPrinterCache(orderItemsList(counter_).t_productIDProperty)
                    If showOnScreen.Count = 8 Then

                        If showOnScreen(0) = 1 Then orderDAO.addToKitchenMonitor(orderID, 0, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(1) = 1 Then orderDAO.addToKitchenMonitor(orderID, 1, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(2) = 1 Then orderDAO.addToKitchenMonitor(orderID, 2, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(3) = 1 Then orderDAO.addToKitchenMonitor(orderID, 3, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(4) = 1 Then orderDAO.addToKitchenMonitor(orderID, 4, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(5) = 1 Then orderDAO.addToKitchenMonitor(orderID, 5, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(6) = 1 Then orderDAO.addToKitchenMonitor(orderID, 6, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                        If showOnScreen(7) = 1 Then orderDAO.addToKitchenMonitor(orderID, 7, orderItemsList(counter_).t_dscaProperty, orderItemsList(counter_).t_qanaProperty)
                    End If

                Next

                ' These form-level values are assigned before the print thread starts, so a thread
                ' that reads them sees this order's values rather than an earlier order's.
                theNewOrderID = orderID
                givenProperty = orderDTO.t_givenProperty
                doPrint = New Thread(AddressOf checkPrintStatus)
                doPrint.Start()
                If alreadyThreadStartedForPrinterStatus = 0 Then
                    alreadyThreadStartedForPrinterStatus = 1
                    printingThread = New Thread(AddressOf checkStatus_Printing)
                    printingThread.Start()
                End If

            End If
        End If
    End Sub


End Class
