' Builds the data for a narrow printed receipt from a stored order, and picks the label shown for
' its discount or surcharge. printSmallReceipt loads the order and its items through orderDAOImpl
' and turns the items into cart lines. It lays these out as two parallel text columns,
' descriptions and prices, then fills one printOrderSmallDTO with totals, payment, notes and
' docket-offer text. The label helpers and getDiscountTotal are called from it with the order
' discount and the total less tips, and they read the shared Constants settings. getProductPrice
' stands apart and reads one price from the product cache.
Imports System.Management
Imports System.Net.Security
Imports System.Net.Mail
Imports JALRATIX.DTO
Imports JALRATIX.DTO.Inventory
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.SimplyTouchForTakeaway
Imports System.Security.Cryptography
Imports JALRATIX.DTO.Product
Imports System.Security.Cryptography.X509Certificates
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.Deliveries
Namespace Common
Partial Public Class mainFunctions

    ''' <summary>
    ''' Returns a list holding a single receipt DTO on success. If anything outside the inner Try
    ''' blocks throws, the error is logged with the prefix "F1 " and an empty list is returned.
    ''' deductFromTotal is subtracted from the printed totals only when positive, and printTip = 1
    ''' adds a blank TIPS line.
    ''' </summary>
    Public Shared Function printSmallReceipt(ByVal orderID As Integer, ByVal payMethod As String, ByVal payAccountRemaining As String, ByVal printTip As Integer, ByVal deductFromTotal As Double) As List(Of JALRATIX.DTO.Printing.printOrderSmallDTO)

        Dim touchDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim printDTO As JALRATIX.DTO.Printing.printOrderSmallDTO
        Dim orderDAO = New JALRATIX.DAO.Order.orderDAOImpl
        Dim discount As Double
        Dim orderDTO As New JALRATIX.DTO.Order.orderDTO
        orderDTO = orderDAO.getOrders(orderID)

        Dim orderItemsDTO As New List(Of JALRATIX.DTO.Order.orderItemsDTO)
        orderItemsDTO = orderDAO.getOrderItems(orderID, 0)
        Dim orderItems As New List(Of JALRATIX.DTO.Printing.printOrderSmallDTO)

        printDTO = New JALRATIX.DTO.Printing.printOrderSmallDTO

        Dim cartDTO As New List(Of JALRATIX.DTO.Product.cartDTO)
        Try
            ' The cart id is the item's position in the order, not a product id, so ids stay
            ' unique even if two order lines are the same product.
            For i = 0 To orderItemsDTO.Count - 1
                Dim t_cartDTO As New JALRATIX.DTO.Product.cartDTO
                t_cartDTO.t_productIDProperty = i
                ' Single quotes are doubled before any cleanup, so every later step sees the
                ' escaped text.
                t_cartDTO.t_productProperty = orderItemsDTO(i).t_dscaProperty.Replace("'", "''")
                t_cartDTO.t_productProperty = removeAddText(t_cartDTO.t_productProperty)
                t_cartDTO.t_qtyProperty = orderItemsDTO(i).t_qanaProperty
                t_cartDTO.t_sellingPriceProperty = orderItemsDTO(i).t_amtaProperty
                t_cartDTO.t_taxProperty = orderItemsDTO(i).t_taxProperty
                ' A failure in either note helper is swallowed, leaving the name as it stood after
                ' removeAddText.
                Try

                    If t_cartDTO.t_productProperty.Contains(" •• ") Then
                        t_cartDTO.t_productProperty = removeNotesFromInvoice(t_cartDTO.t_productProperty)
                    End If
                    If t_cartDTO.t_productProperty.Contains("NO: ") Then
                        t_cartDTO.t_productProperty = removeNotesNoFromInvoice(t_cartDTO.t_productProperty)
                    End If
                Catch ex As Exception

                End Try

                ' Items whose name is empty after cleanup are left off the receipt entirely.
                If t_cartDTO.t_productProperty.Length > 0 Then
                    cartDTO.Add(t_cartDTO)
                End If
            Next

            Dim tips As Double = orderDAO.getTips(orderID)
            If tips > 0 Then
                'add tips 
                Dim t_cartDTO As New JALRATIX.DTO.Product.cartDTO
                ' Tips become an extra line with an id just past the last order index, quantity 1
                ' and no tax. Adding them to the order total makes invTotal include them;
                ' adjustBase later takes them back out.
                t_cartDTO.t_productIDProperty = orderItemsDTO.Count
                t_cartDTO.t_productProperty = "(TIPS)"
                t_cartDTO.t_qtyProperty = 1
                t_cartDTO.t_sellingPriceProperty = tips
                t_cartDTO.t_taxProperty = 0
                orderDTO.t_orderTotalProperty += tips
                cartDTO.Add(t_cartDTO)
            End If

            discount = orderDTO.t_discountProperty
            Dim invTotal As Double = orderDTO.t_orderTotalProperty

            printDTO.T_businessNameProperty = Constants.invoiceDTO.t_businessNameProperty
            printDTO.T_addressProperty = Constants.invoiceDTO.t_addressProperty
            printDTO.T_phoneProperty = Constants.invoiceDTO.t_phoneProperty
            printDTO.T_abnProperty = Constants.invoiceDTO.t_abnProperty
            ' Replaced entirely, not translated, when the culture is ar-SA.
            printDTO.ServerByProperty = "Served by: " & orderDTO.t_staffStringProperty & ", Inv #" & orderID
            If Constants.defaultCulture = "ar-SA" Then
                printDTO.ServerByProperty = "قدم بواسطة :" & orderDTO.t_staffStringProperty & ", #" & orderID
            End If

            printDTO.LineGapProperty = "======================================="

            Dim line As String = ""
            Dim line1 As String = ""
            Dim line2 As String = ""
            Dim subline As String = ""
            ' Each item is printed as "qty x name", split into rows. line collects the description
            ' column and subline the price column, with one row added to each per segment, so both
            ' columns always have the same number of rows.
            For j = 0 To cartDTO.Count - 1
                Dim l As String = ""

                ' Example: a quantity of 2 and the name "Latte" give "2x Latte".
                l = cartDTO(j).t_qtyProperty & "x " & cartDTO(j).t_productProperty
                Dim splitList1 As New List(Of String)
                Dim splitString As String = ""
                Dim splitString2 As String = ""
                ' Splits the item text at line feeds, skipping empty pieces in the middle. The
                ' piece in progress at the last character is always added, even when it is empty.
                For i = 0 To l.Length - 1
                    If l.Substring(i, 1) = vbLf Then

                        If splitString <> "" Then
                            splitList1.Add(splitString.Substring(0, splitString.Length))
                        End If

                        splitString = ""
                    Else
                        splitString = splitString & l.Substring(i, 1)
                    End If

                    If i = l.Length - 1 Then
                        splitList1.Add(splitString)
                        Exit For
                    End If
                Next
                Dim splitList As New List(Of String)
                splitString = ""
                ' Segments from the first pass contain no line feeds, so this pass adds each
                ' non-empty segment whole and drops empty ones.
                For i = 0 To splitList1.Count - 1
                    splitString2 = ""
                    splitString = splitList1(i).ToString
                    For j1 = 0 To splitString.Count - 1
                        If splitString.Substring(j1, 1) = vbLf Then
                            If splitString2 <> "" Then
                                splitList.Add(splitString2.Substring(0, splitString2.Count - 1))
                            End If
                            splitString2 = ""
                        Else
                            splitString2 = splitString2 & splitString.Substring(j1, 1)
                        End If

                        If j1 = splitString.Length - 1 Then
                            splitList.Add(splitString2)
                            Exit For
                        End If
                    Next
                Next
                For ik = 0 To splitList.Count - 1

                    ' String.Trim also removes carriage returns left from CR LF breaks, so they do
                    ' not count toward the 36-character limit.
                    l = splitList(ik).ToString.Trim
                    If l.Length <= 36 Then
                        ' Only the first segment carries the price. Later segments are indented
                        ' five spaces and get a single space in the price column.
                        If ik = 0 Then
                            line1 = Trim(l)
                            ' For these business names the price is the exact tax-inclusive
                            ' amount. Everyone else gets the amount rounded to cents by CLng, then
                            ' cut down to a multiple of 5 cents.
                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVER GATE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOUR VIEW ") Then
                                line2 = String.Format("{0:C}", CType(cartDTO(j).t_sellingPriceProperty * (1 + (cartDTO(j).t_taxProperty / 100)), Double))
                            Else
                                ' Example: price 4.54 at tax 10 gives 499.4, which CLng makes 499;
                                ' 499 \ 5 = 99 and 99 / 20 = 4.95, so $4.95 is shown. Price 10 at
                                ' tax 10 gives 1100, then 220, then $11.00.
                                line2 = String.Format("{0:C}", (CLng(cartDTO(j).t_sellingPriceProperty * (1 + CDbl(cartDTO(j).t_taxProperty) / 100) * 100) \ 5) / 20)
                            End If
                        Else
                            line1 = "     " & Trim(l)
                            line2 = " "
                        End If
                    Else

                        ' Segments over 36 characters are cut into 31-character pieces. The first
                        ' pass takes the opening piece, and each later pass appends the next piece
                        ' to line1 after "\r\n  ", adding a matching "\r\n" to line2. Example: a
                        ' 70-character segment gives 31, then 31, then 8 characters on three rows.
                        Dim islineComplete As Integer = 0
                        Dim isfirst As Integer = 0
                        Do While islineComplete <> 1
                            If isfirst = 0 Then
                                If ik = 0 Then
                                    ' l was trimmed above, so Trim(l) and l share offsets and
                                    ' cutting at 31 stays in step.
                                    line1 = Trim(l).Substring(0, 31)
                                    l = l.Substring(31, l.Length - (31))
                                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVER GATE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOUR VIEW ") Then
                                        line2 = String.Format("{0:C}", CType(cartDTO(j).t_sellingPriceProperty * (1 + (cartDTO(j).t_taxProperty / 100)), Double))
                                    Else
                                        line2 = String.Format("{0:C}", (CLng(cartDTO(j).t_sellingPriceProperty * (1 + CDbl(cartDTO(j).t_taxProperty) / 100) * 100) \ 5) / 20)
                                    End If
                                Else
                                    line1 = "  " & Trim(l).Substring(0, 31)
                                    l = l.Substring(31, l.Length - (31))
                                    line2 = " "
                                End If

                                isfirst = 1
                            Else
                                Dim sline2 As String = ""
                                ' A remainder under 31 characters ends the item. A remainder of
                                ' exactly 31 is appended whole and followed by one more, empty,
                                ' continuation row.
                                If l.Trim.Length < 31 Then
                                    sline2 = Trim(l)
                                    ' VB string literals have no escape sequences, so "\r\n" is
                                    ' added as the literal four characters. The same marker
                                    ' separates rows in both columns and in the docket text.
                                    line1 = line1 & "\r\n  " & Trim(sline2).Substring(0, l.Trim.Length)
                                    line2 = line2 & "\r\n"
                                    islineComplete = 1
                                Else
                                    line2 = line2 & "\r\n"
                                    ' The remainder is trimmed before it is cut, so a space left
                                    ' at a cut point does not start the next row.
                                    l = Trim(l)
                                    sline2 = l
                                    line1 = line1 & "\r\n  " & Trim(sline2).Substring(0, 31)
                                    l = l.Substring(31, l.Length - (31))
                                End If
                            End If
                        Loop

                    End If

                    line = line & line1 & "\r\n"
                    subline = subline & line2 & "\r\n"
                Next
            Next

            printDTO.TheLineProperty = line
            printDTO.TheLinePriceProperty = subline

            ' Deducting here changes the subtotal, the total and adjustBase, but not the item
            ' lines above.
            If deductFromTotal > 0 Then
                invTotal -= deductFromTotal
            End If
            ' Adding the discount back gives the amount before it. Example: a total of 18 with a
            ' discount of 2 prints a subtotal of $20.00; a surcharge, stored as a negative
            ' discount, makes the subtotal smaller than the total.
            printDTO.t_subtotalProperty = String.Format("{0:C}", invTotal + orderDTO.t_discountProperty)
            printDTO.LineGap1Property = "========================"
            printDTO.T_totalProperty = "TOTAL (inc GST): " & String.Format("{0:C}", invTotal)
            If Constants.defaultCulture = "ar-SA" Then
                printDTO.T_totalProperty = "الطلب الكلي: " & String.Format("{0:C}", invTotal)
            End If

            If printTip = 1 Then
                ' The spaces after the label leave room to write a tip in by hand; the gap below
                ' then starts with an extra newline.
                printDTO.T_totalProperty += vbNewLine & vbNewLine & "TIPS:                           "
                printDTO.LineGap2Property = vbNewLine & "========================"
            Else
                printDTO.LineGap2Property = "========================"
            End If

            Dim changeText As String = ""
            ' A caller-supplied remaining amount is printed as is for Change Due. Otherwise change
            ' is shown only when positive and the order was not sold to "(Account Customer)".
            If Not payAccountRemaining = "" Then
                changeText = "Total Paid: " & String.Format("{0:C}", orderDTO.t_givenProperty) & vbNewLine & "Change Due: " & payAccountRemaining
            Else
                If orderDTO.t_changeProperty > 0 And Not orderDTO.t_soldTo1Property = "(Account Customer)" Then
                    changeText = "Total Paid: " & String.Format("{0:C}", orderDTO.t_givenProperty) & vbNewLine & "Change Due: " & String.Format("{0:C}", orderDTO.t_changeProperty)
                Else
                    changeText = ""
                End If
            End If
            Try
                Dim multiOrderID As New List(Of Integer)
                multiOrderID.Add(orderID)
                If Not changeText = "" Then
                    payMethod = payMethod & vbNewLine & changeText
                End If
                payMethod = payMethod & vbNewLine & vbNewLine
                Try
                    ' Food and beverage totals come from getOrderTotalSummary, called once with 1
                    ' and once with 0. Any failure there just omits the line.
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA") Then
                        payMethod += vbNewLine & vbNewLine & "Food: " & String.Format("{0:C}", orderDAO.getOrderTotalSummary(multiOrderID, 1, 0)) & ", Beverages: " & String.Format("{0:C}", orderDAO.getOrderTotalSummary(multiOrderID, 0, 0))
                    End If
                Catch ex As Exception

                End Try
                Try
                    ' Only positive discounts are listed with the payment; surcharges show only in
                    ' the adjustment line.
                    If orderDTO.t_discountProperty > 0 Then
                        payMethod = payMethod & vbNewLine & "Discount: " & String.Format("{0:C}", orderDTO.t_discountProperty)
                    End If
                Catch ex As Exception

                End Try
            Catch ex As Exception

            End Try

            printDTO.T_paymentProperty = payMethod
            ' The day and month names follow the current culture, while the time is always
            ' 24-hour.
            printDTO.T_dateProperty = "Date: " & Format(orderDTO.t_dateProperty, "dddd, dd MMM yyyy") & " at " & orderDTO.t_dateProperty.ToString("HH:mm") & ""

            If Constants.defaultCulture = "ar-SA" Then
                printDTO.T_gstProperty = "VAT: " & String.Format("{0:C}", orderDTO.t_gstProperty)
            Else
                printDTO.T_gstProperty = "GST: " & String.Format("{0:C}", orderDTO.t_gstProperty)
            End If

            ' A stored discount note replaces any computed label. Otherwise the label depends on
            ' the business name, and a failure in a label helper falls back to "Adjustment" with
            ' the signed amount.
            If orderDTO.t_discountProperty <> 0 Then
                Dim orderDiscount As String = String.Empty
                orderDiscount = orderDAO.returnDiscountNote(orderID)
                If Not orderDiscount = "" Then
                    printDTO.T_adjustmentProperty = "(ETC#: " & orderDiscount & ")"
                Else
                    ' Tips are removed so a surcharge percentage is measured against the order
                    ' alone.
                    Dim adjustBase As Double = invTotal - tips
                    Try
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("COPPER LANE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SPICE ROUTE") Then
                            If orderDTO.t_discountProperty < 0 Then
                                ' Surcharges are stored negative, so the amount is negated for
                                ' printing, and getDiscountTotal adds the percentage.
                                printDTO.T_adjustmentProperty = isRenverelDiscount(orderDTO.t_discountProperty, adjustBase) & " " & getDiscountTotal(orderDTO.t_discountProperty, adjustBase) & ": " & String.Format("{0:C}", orderDTO.t_discountProperty * -1)
                            Else
                                printDTO.T_adjustmentProperty = isRenverelDiscount(orderDTO.t_discountProperty, adjustBase) & " " & getDiscountTotal(orderDTO.t_discountProperty, adjustBase) & ": " & String.Format("{0:C}", orderDTO.t_discountProperty)
                            End If
                        ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GARTENIX") Then
                            printDTO.T_adjustmentProperty = isGartenixDiscount(orderDTO.t_discountProperty, adjustBase) & ": " & String.Format("{0:C}", orderDTO.t_discountProperty)
                        ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVER GATE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOUR VIEW ") Then

                            If orderDTO.t_discountProperty < 0 Then
                                printDTO.T_adjustmentProperty = isDraranixDiscount(orderDTO.t_discountProperty, adjustBase) & " " & getDiscountTotal(orderDTO.t_discountProperty, adjustBase) & ": " & String.Format("{0:C}", orderDTO.t_discountProperty * -1)
                            Else
                                printDTO.T_adjustmentProperty = isDraranixDiscount(orderDTO.t_discountProperty, adjustBase) & " " & getDiscountTotal(orderDTO.t_discountProperty, adjustBase) & ": " & String.Format("{0:C}", orderDTO.t_discountProperty)
                            End If

                        Else
                            If orderDTO.t_discountProperty > 0 Then
                                printDTO.T_adjustmentProperty = "Adjustment: " & String.Format("{0:C}", orderDTO.t_discountProperty)
                            Else
                                ' Example: a discount of -1.50 prints "Surcharge: $1.50".
                                printDTO.T_adjustmentProperty = "Surcharge: " & String.Format("{0:C}", orderDTO.t_discountProperty * -1)
                            End If


                        End If
                    Catch ex As Exception
                        printDTO.T_adjustmentProperty = "Adjustment: " & String.Format("{0:C}", orderDTO.t_discountProperty)
                    End Try
                End If
            Else
                printDTO.T_adjustmentProperty = ""
            End If

            If Trim(orderDTO.t_orderNotesProperty) = "" Then
                printDTO.T_notesProperty = ""
            Else
                Try
                    ' When the setting is 0, "TAKEAWAY" in the notes reads "ORDER NO". If reading
                    ' the setting throws, the notes are used unchanged.
                    If Constants.otherSettings.t_orderOrTakeawayProperty = 0 Then
                        printDTO.T_notesProperty = orderDTO.t_orderNotesProperty.Replace("TAKEAWAY", "ORDER NO")
                    Else
                        printDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                    End If
                Catch ex As Exception
                    printDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                End Try

            End If

            ' This overwrites any order notes. It runs before the address lines are appended, so
            ' the address still follows "DELIVERY ORDER".
            If orderDAO.checkIfOrderTAorDelivery(orderID) > 0 Then
                printDTO.T_notesProperty = "DELIVERY ORDER"
            End If
            ' A delivery name also becomes the receipt's top line. Its three address lines follow
            ' the notes, each on its own line.
            If Trim(orderDTO.t_deliveredTo1Property) <> "" Then
                printDTO.t_customerNameTopLineProperty = orderDTO.t_deliveredTo1Property
                printDTO.T_notesProperty = printDTO.T_notesProperty + vbNewLine + orderDTO.t_deliveredTo1Property
                printDTO.T_notesProperty = printDTO.T_notesProperty + vbNewLine + orderDTO.t_deliveredTo2Property
                printDTO.T_notesProperty = printDTO.T_notesProperty + vbNewLine + orderDTO.t_deliveredTo3Property & vbNewLine
            End If


            'docket information
            Dim docketInfo As New JALRATIX.DTO.SimplyTouchForTakeaway.docketOffersDTO
            Dim docketInfoDAO As New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl

            ' Cleared first so the offer stays hidden when the lookup fails or the rules below do
            ' not match.
            printDTO.t_lineVisibleProperty = 0
            printDTO.t_docketInformationProperty = ""
            Try
                docketInfo = docketInfoDAO.getDocketInformation
                If docketInfo.isEnabledProperty = 1 Then
                    ' The total must strictly exceed the threshold; an equal total gets no offer.
                    If invTotal > docketInfo.t_valueProperty Then
                        printDTO.t_lineVisibleProperty = 1
                        Dim docketMsg As String = String.Empty
                        docketMsg = docketInfo.t_messageProperty
                        ' Codes 1 to 9 add 1, 7, 14, 21, 28, 30, 60, 178 or 365 days to the order
                        ' date. Example: code 2 for an order on a Monday gives the following
                        ' Monday. Any other positive code leaves the two blank lines but no date.
                        If docketInfo.t_expiryProperty > 0 Then
                            docketMsg = docketMsg & vbNewLine & vbNewLine
                            Dim orderDate As Date = orderDTO.t_dateProperty
                            If docketInfo.t_expiryProperty = 1 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(1), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 2 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(7), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 3 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(14), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 4 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(21), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 5 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(28), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 6 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(30), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 7 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(60), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 8 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(178), DateFormat.LongDate)
                            ElseIf docketInfo.t_expiryProperty = 9 Then
                                docketMsg = docketMsg & "Expires on: " & FormatDateTime(orderDate.AddDays(365), DateFormat.LongDate)
                            End If
                        End If

                        ' Real newlines become the same literal "\r\n" marker used in the item
                        ' columns.
                        printDTO.t_docketInformationProperty = docketMsg.Replace(vbNewLine, "\r\n")
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Reached only when every step above completed, so callers get either a full receipt
            ' or an empty list.
            orderItems.Add(printDTO)

        Catch ex As Exception
            touchDAO.insertError("F1 " + ex.Message)
        End Try
        Return orderItems
    End Function

    ''' <summary>
    ''' Expresses the discount as a percent of the amount before it. Example: a discount of -1 with
    ''' a total of 11 gives a base of 10, -10% becomes 10, and CLng(1000) \ 5 / 20 gives "10%".
    ''' </summary>
    Public Shared Function getDiscountTotal(ByVal discount As Double, ByVal isTotal As Double) As String
        Dim disAmount As String = ""
        Try
            ' isTotal is the total after the discount, so adding the discount back recovers the
            ' base for either sign.
            Dim totalBeforeDiscount As Double = isTotal + discount
            Dim percentage As Double = discount * 100 / totalBeforeDiscount
            percentage = Math.Round(percentage, 2, MidpointRounding.AwayFromZero)
            If percentage < 0 Then
                percentage = percentage * -1
            End If
            ' The percentage, rounded to two places, is truncated to a multiple of 0.05. A zero
            ' base gives an infinite or NaN value, which makes CLng throw, and the catch returns
            ' an empty string.
            disAmount = CType((CLng(percentage * 100) \ 5) / 20 & "%", String)
        Catch ex As Exception
            disAmount = ""
        End Try
        Return disAmount
    End Function
    ''' <summary>
    ''' Positive or zero amounts are always "Discount". Surcharges are named by their percent of the
    ''' base: about 5 is "Charge Back" and about 10 is "Surcharge", or "Public Holiday Surcharge"
    ''' when Constants.isHoliday is 1.
    ''' </summary>
    Public Shared Function isRenverelDiscount(ByVal discount As Double, ByVal isTotal As Double) As String
        Dim stringDiscount As String = ""

        'get the percent off
        If discount >= 0 Then
            stringDiscount = "Discount"
        Else
            Dim totalBeforeDiscount As Double = isTotal + discount
            discount = discount * -1
            Dim percentage As Double = discount * 100 / totalBeforeDiscount
            ' CType to Integer rounds to the nearest whole number, so 4.6% counts as 5. Example:
            ' -1 against a total of 21 gives a base of 20 and 5%.
            If CType(percentage, Integer) = 5 Then
                stringDiscount = "Charge Back"
            ElseIf CType(percentage, Integer) = 10 Then
                stringDiscount = "Surcharge"
                If Constants.isHoliday = 1 Then
                    stringDiscount = "Public Holiday Surcharge"
                End If
            Else
                ' Compared to one decimal, so a 1.5% surcharge rounded to cents matches.
                ' Example: a total of 33.50 with discount -0.50 gives 1.52, which counts as 1.5.
                If Math.Round(percentage, 1) = 1.5 Then
                    stringDiscount = "Amex Surcharge"
                Else
                    stringDiscount = "Charge Back"
                End If
            End If
        End If
        Return stringDiscount
    End Function
    Public Shared Function isDraranixDiscount(ByVal discount As Double, ByVal isTotal As Double) As String
        Dim stringDiscount As String = ""

        'get the percent off
        If discount >= 0 Then
            stringDiscount = "Discount"
        Else
            ' Same split as isRenverelDiscount, except that any percent other than 5 or 10 is
            ' labelled "Adjustment".
            Dim totalBeforeDiscount As Double = isTotal + discount
            discount = discount * -1
            ' Assigning to an Integer rounds the percent. A zero base overflows here, and the
            ' exception reaches the caller's Try, which prints the plain "Adjustment" text.
            Dim percentage As Integer = discount * 100 / totalBeforeDiscount
            If percentage = 5 Then
                stringDiscount = "Charge Back"
            ElseIf percentage = 10 Then
                stringDiscount = "Surcharge"
                If Constants.isHoliday = 1 Then
                    stringDiscount = "Public Holiday Surcharge"
                End If
            Else
                stringDiscount = "Adjustment"
            End If
        End If
        Return stringDiscount
    End Function

    Public Shared Function isGartenixDiscount(ByVal discount As Double, ByVal isTotal As Double) As String
        Dim stringDiscount As String = ""

        'get the percent off
        If discount >= 0 Then
            stringDiscount = "Discount"
        Else
            ' Example: -0.40 against a total of 20.40 gives a base of 20 and 2%, so the label is
            ' "CC Surcharge 2%".
            Dim totalBeforeDiscount As Double = isTotal + discount
            discount = discount * -1
            Dim percentage As Integer = discount * 100 / totalBeforeDiscount
            stringDiscount = "CC Surcharge " & CType(percentage, String) & "%"
        End If
        Return stringDiscount
    End Function

    ''' <summary>
    ''' Returns the tax-inclusive price from the first cached entry for the product, or 0 when the
    ''' cache returns no entries.
    ''' </summary>
    Public Shared Function getProductPrice(ByVal productID As Integer) As Double
        Dim inventoryCache As New JALRATIX.DAO.Cache.cacheDAOImpl
        Dim productCache As New List(Of JALRATIX.DTO.Product.productDTO)
        Dim ProductDAO As New JALRATIX.DAO.Product.ProductDAOImpl
        Dim price As Double
        productCache = inventoryCache.getProductCache(productID)
        If productCache.Count > 0 Then
            price = productCache(0).t_IncTax_sProperty
        End If
        Return price
    End Function

End Class
End Namespace
