' Builds the content for small printed receipts: one merged receipt covering several invoices, and
' a short notice for a course going out or a hurry request. Both functions fill a
' printOrderSmallDTO with preformatted text blocks and return it inside a one-element list. The
' merged receipt reads each invoice through orderDAOImpl and sums its totals. It then merges
' matching item lines and wraps item text into fixed-width rows with a parallel price column, and
' adds totals, payment, adjustment, notes and an optional docket offer. Header details come from
' the shared invoiceDTO, and culture checks read defaultCulture, both shared state of the class.
Imports JALRATIX.DTO.Product
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Order

Namespace Common
    Partial Public Class mainFunctions

        'Prints small receipt for multiple invoices (merged total)
        Public Shared Function printMultiSmallReceipt(payAccountRemaining As String, listOfInvoices As List(Of Integer), cashOrEftpos As String, payOrView As Integer, allInvoices As String, printTip As Integer, deductFromTotal As Double) As List(Of printOrderSmallDTO)
            ' The date and notes of the first invoice in the list head the receipt, while GST,
            ' totals and discounts are summed across all invoices.
            Dim orderDate As DateTime
            Dim orderSubTotal As Double
            Dim serverBy As String = ""
            Dim orderNotes As String = ""
            Dim invoiceNo As Integer
            ' Used only to log failures of the receipt build in the outer Catch.
            Dim simplyTouchDao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            Dim orderDao As New DAO.Order.orderDAOImpl
            ' After the loop this holds the last invoice read, and the docket expiry date further
            ' down is counted from that invoice's date.
            Dim orderDto As New DTO.Order.orderDTO
            Dim orderGst As Double
            Dim orderTotal As Double
            ' Running sum of each invoice's discount value; its sign picks the adjustment wording
            ' later.
            Dim discountsDue As Double = 0.0
            ' Holds the first non-empty discount note found across the invoices.
            Dim discounts As String = String.Empty
            Dim tempdiscount As String = String.Empty

            For count As Integer = 0 To listOfInvoices.Count - 1
                orderDto = orderDao.getOrders(listOfInvoices(count).ToString)
                ' Date, server, notes and invoice number are taken from the first invoice only.
                If count = 0 Then
                    orderDate = orderDto.t_dateProperty
                    serverBy = orderDto.t_staffStringProperty
                    orderNotes = orderDto.t_orderNotesProperty
                    invoiceNo = listOfInvoices(count).ToString
                End If
                orderGst = orderGst + orderDto.t_gstProperty
                orderTotal = orderTotal + orderDto.t_orderTotalProperty
                discountsDue += orderDto.t_discountProperty

                ' Once a note is found, returnDiscountNote is no longer called, so if invoices 2
                ' and 3 both carry notes only invoice 2's is printed.
                If discounts = "" Then
                    tempdiscount = orderDao.returnDiscountNote(listOfInvoices(count).ToString)

                    If Not tempdiscount = "" Then
                        discounts = tempdiscount
                    End If
                End If
            Next

            'get order items
            Dim ListofAllItems As New List(Of orderItemsDTO)

            ' Items for all invoices are fetched in one call and merged below, so lines are not
            ' grouped by invoice.
            ListofAllItems = orderDao.getMultiOrderItems(listOfInvoices)

            ' Any failure during merging is swallowed, leaving the list partly merged.
            Try
                'if there are more than one of the same price and the same product merge them together
                For x As Integer = 0 To ListofAllItems.Count - 1
                    ' Compares item x with each earlier item y. A match needs the same description
                    ' and the same unit price after rounding amount/qty to a whole number
                    ' (Math.Round, banker's rounding). So 2 x Coke at 6.00 and 1 x Coke at 3.00
                    ' both give 3 and become 3 x Coke at 9.00; unit prices 3.20 and 2.80 also both
                    ' round to 3 and merge.
                    For y As Integer = 0 To x
                        If Not y = x Then
                            ' The For bound was fixed at the original count, so after removals x
                            ' can run past the end; this leaves the inner loop before item x is
                            ' indexed.
                            If x > ListofAllItems.Count - 1 Then
                                Exit For
                            ElseIf (Math.Round((ListofAllItems(y).t_amtaProperty / ListofAllItems(y).t_qanaProperty), 0) = Math.Round((ListofAllItems(x).t_amtaProperty / ListofAllItems(x).t_qanaProperty), 0) And (ListofAllItems(y).t_dscaProperty = ListofAllItems(x).t_dscaProperty)) Then
                                ListofAllItems(y).t_qanaProperty += ListofAllItems(x).t_qanaProperty
                                ListofAllItems(y).t_amtaProperty += ListofAllItems(x).t_amtaProperty
                                ' The later duplicate is removed and x stepped back, so the item
                                ' that shifted into its slot is checked on the next pass.
                                ListofAllItems.RemoveAt(x)
                                x -= 1
                                Exit For
                            End If
                        End If
                    Next
                Next
            Catch ex As Exception

            End Try

            'insert cartDTO into list for the printing class
            Dim listOfPrintOrder As New List(Of printOrderSmallDTO)
            Dim multiReceipt As New printOrderSmallDTO
            Dim cart As New List(Of cartDTO)
            Try
                'loop through each item on each invoice
                For c As Integer = 0 To ListofAllItems.Count - 1
                    ' Each merged item becomes a cartDTO whose product ID is just its list index.
                    Dim cartDto As New cartDTO
                    cartDto.t_productIDProperty = CStr(c)
                    ' Single quotes are doubled, so the printed name carries '' wherever the item
                    ' name had one.
                    cartDto.t_productProperty = ListofAllItems(c).t_dscaProperty.Replace("'", "''")
                    cartDto.t_qtyProperty = ListofAllItems(c).t_qanaProperty
                    cartDto.t_sellingPriceProperty = ListofAllItems(c).t_amtaProperty
                    cartDto.t_taxProperty = (ListofAllItems(c).t_taxProperty)

                    'remove the notes, it looked cluttered (actual notes are stored inside the brackets)
                    Try
                        ' Each helper runs only when its marker is present: a newline, the ••
                        ' separator, a NO: prefix, or a bracket pair. If one helper throws, the
                        ' remaining helpers are skipped for this item, but the item is still added
                        ' below.
                        If cartDto.t_productProperty.Contains(vbNewLine) Then
                            cartDto.t_productProperty = removeNotesNewLineFromInvoice(cartDto.t_productProperty)
                        End If
                        If cartDto.t_productProperty.Contains(" •• ") Then
                            cartDto.t_productProperty = removeNotesFromInvoice(cartDto.t_productProperty)
                        End If
                        If cartDto.t_productProperty.Contains("NO: ") Then
                            cartDto.t_productProperty = removeNotesNoFromInvoice(cartDto.t_productProperty)
                        End If
                        If cartDto.t_productProperty.Contains("(") And cartDto.t_productProperty.Contains(")") Then
                            cartDto.t_productProperty = removeNotesBracketsFromInvoice(cartDto.t_productProperty)
                        End If
                    Catch ex As Exception

                    End Try
                    ' Items whose name is empty after note removal are left off the receipt.
                    If Not cartDto.t_productProperty = "" Then
                        cart.Add(cartDto)
                    End If
                Next

                'add tips 
                'Sub Total
                Dim orderTips As Double = orderDao.getTips(listOfInvoices(0).ToString)
                If orderTips > 0 Then
                    Dim cartDtoTip As New cartDTO
                    ' The tip line's ID follows the item indices, e.g. 5 merged items give it ID
                    ' 5.
                    cartDtoTip.t_productIDProperty = CStr(ListofAllItems.Count)
                    cartDtoTip.t_productProperty = "(TIPS)"
                    cartDtoTip.t_qtyProperty = 1
                    cartDtoTip.t_sellingPriceProperty = orderTips
                    cartDtoTip.t_taxProperty = 0
                    ' Tips are added to the total, so the printed total and the docket threshold
                    ' include them. The discount helpers are given the total without tips.
                    orderTotal = orderTotal + orderTips
                    cart.Add(cartDtoTip)
                End If
                ' orderSubTotal is the working total from here on: the printed subtotal and total,
                ' the discount helpers and the docket threshold all read it.
                orderSubTotal = orderTotal

                multiReceipt.T_businessNameProperty = invoiceDTO.t_businessNameProperty
                multiReceipt.T_addressProperty = invoiceDTO.t_addressProperty
                multiReceipt.T_phoneProperty = invoiceDTO.t_phoneProperty
                multiReceipt.T_abnProperty = invoiceDTO.t_abnProperty
                ' The server field shows the allInvoices string passed in, not the first invoice's
                ' server.
                multiReceipt.ServerByProperty = allInvoices
                multiReceipt.LineGapProperty = "======================================="
                ' itemLines and theList are built row for row in parallel, so the item and price
                ' columns line up; every row or wrapped row adds a marker to both.
                Dim itemLines As String = ""
                Dim theList As String = ""
                Dim priceList As String = ""
                Dim theLine As String = ""

                'loop through each unique item on the invoice
                For c As Integer = 0 To cart.Count - 1
                    Dim text As String = ""
                    ' Quantity prefixes the name, e.g. 2 and Chips give "2x Chips".
                    text = cart(c).t_qtyProperty & "x " & cart(c).t_productProperty
                    Dim splitStringList As New List(Of String)
                    Dim w As String = ""
                    ' Splits on line feeds. At each feed the collected piece drops its last
                    ' character, the carriage return of a CR LF pair; at the final character the
                    ' piece is kept whole. "2x Fish", CR LF, "Salt" gives "2x Fish" and "Salt".
                    For x As Integer = 0 To text.Length - 1
                        If Not text.Substring(x, 1) = vbLf Then
                            w = w & text.Substring(x, 1)
                        Else
                            If Not w = "" Then
                                splitStringList.Add(w.Substring(0, w.Count - 1))
                            End If
                            w = ""
                        End If
                        If x = (text.Length - 1) Then
                            splitStringList.Add(w)
                            Exit For
                        End If
                    Next

                    Dim finallist As New List(Of String)
                    Dim textline As String = ""
                    'loop through the broken down lines (second round)
                    For d As Integer = 0 To splitStringList.Count - 1
                        w = ""
                        textline = splitStringList(d).ToString
                        For p As Integer = 0 To textline.Count - 1
                            If Not textline.Substring(p, 1) = vbLf Then
                                w = w & textline.Substring(p, 1)
                            Else
                                If Not w = "" Then
                                    finallist.Add(w.Substring(0, w.Count - 1))
                                End If
                                w = ""
                            End If
                            If p = (textline.Length - 1) Then
                                finallist.Add(w)
                                Exit For
                            End If
                        Next
                    Next

                    'works out the actual widths and line breaks for each line and splits into their own line
                    For k As Integer = 0 To finallist.Count - 1 'number of otherrows of text (e.g. notes, and other lines longer than what will fit on a line)
                        textline = finallist(k).ToString.Trim
                        ' Rows of up to 36 characters print unchanged. Only an item's first row
                        ' carries its price; later rows are indented five spaces and get a blank
                        ' price.
                        If textline.Length <= 36 Then   'standard 36 letters in width
                            If k = 0 Then
                                theLine = Trim(textline)
                                'replace price with shortest number
                                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                                    ' For the listed businesses the price is the exact line amount
                                    ' with tax added.
                                    priceList = String.Format("{0:C}", cart(c).t_sellingPriceProperty * (1 + cart(c).t_taxProperty / 100))
                                Else
                                    ' Other businesses round down to 5 cents. 10.33 with 10% tax
                                    ' is 11.363, and times 100 is 1136.3. The integer-division
                                    ' operator turns its operands into Long first, so 1136 divided
                                    ' by 5 gives 227, and 227 / 20 = 11.35.
                                    priceList = String.Format("{0:C}", CDbl(((cart(c).t_sellingPriceProperty * (1 + cart(c).t_taxProperty / 100) * 100) \ 5) / 20))
                                End If
                            Else
                                theLine = "     " & Trim(textline)
                                priceList = " "
                            End If
                        Else
                            ' Longer rows are cut into 31-character chunks. The first chunk takes
                            ' the price (k = 0) or a two-space indent, and each further chunk is
                            ' joined with a \r\n marker and two spaces. The price column gets a
                            ' matching \r\n for each chunk so rows stay aligned. A 40-character
                            ' first row gives a priced 31-character row, then a 9-character row
                            ' facing an empty price row.
                            Dim linecount As Integer = 0
                            Dim linedone As Integer = 0
                            ' linedone becomes 1 only once the remainder is shorter than 31
                            ' characters.
                            Do Until Not linedone = 0
                                If linecount = 0 Then
                                    If k = 0 Then
                                        theLine = Trim(textline).Substring(0, 31)
                                        textline = textline.Substring(31, textline.Length - 31)
                                        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                                            priceList = String.Format("{0:C}", cart(c).t_sellingPriceProperty * (1 + cart(c).t_taxProperty / 100))
                                        Else
                                            priceList = String.Format("{0:C}", CDbl(((cart(c).t_sellingPriceProperty * (1 + cart(c).t_taxProperty / 100) * 100) \ 5) / 20))
                                        End If
                                    Else

                                        theLine = "  " & Trim(textline).Substring(0, 31)
                                        textline = textline.Substring(31, textline.Length - 31)
                                        priceList = " "
                                    End If
                                    linecount = 1
                                Else
                                    Dim theline2 As String = ""
                                    If textline.Trim.Length < 31 Then
                                        theline2 = Trim(textline)
                                        theLine = theLine & "\r\n  " & Trim(theline2).Substring(0, textline.Trim.Length)
                                        priceList = priceList & "\r\n"
                                        linedone = 1
                                    Else
                                        priceList = priceList & "\r\n"
                                        theline2 = Trim(textline)
                                        theLine = theLine & "\r\n  " & Trim(theline2).Substring(0, 31)
                                        textline = textline.Substring(31, textline.Length - 31)
                                    End If
                                End If
                            Loop
                        End If
                        ' These \r\n markers are literal backslash text, since VB strings have no
                        ' escapes; the same markers separate rows in both columns.
                        itemLines = itemLines & theLine & "\r\n"
                        theList = theList & priceList & "\r\n"
                    Next
                Next

                multiReceipt.TheLineProperty = itemLines
                multiReceipt.TheLinePriceProperty = theList
                ' The deduction comes after tips were added, so it lowers the printed totals, the
                ' discount-helper input and the docket check alike.
                If deductFromTotal > 0 Then
                    orderSubTotal -= deductFromTotal
                End If
                ' Subtotal adds the summed discount to the total: 45.00 with discountsDue -5.00
                ' prints $40.00, and with 5.00 prints $50.00.
                multiReceipt.t_subtotalProperty = String.Format("{0:C}", orderSubTotal + discountsDue)
                multiReceipt.LineGap1Property = "========================"
                multiReceipt.T_totalProperty = "TOTAL (inc GST): " & String.Format("{0:C}", orderSubTotal)
                ' Arabic culture swaps the label but keeps the same amount and currency format.
                If defaultCulture = "ar-SA" Then
                    multiReceipt.T_totalProperty = "الطلب الكلي: " & String.Format("{0:C}", orderSubTotal)
                End If

                ' printTip = 1 appends an empty TIPS line for writing in a tip, and the next gap
                ' gains a leading newline to keep spacing below it.
                If printTip = 1 Then
                    multiReceipt.T_totalProperty += vbNewLine & vbNewLine & "TIPS:                           "
                    multiReceipt.LineGap2Property = vbNewLine & "========================"
                Else
                    multiReceipt.LineGap2Property = "========================"
                End If

                ' payOrView 0 builds full payment details; any other value prints only the payment
                ' method text.
                If payOrView = 0 Then
                    Dim changeDue As String = ""
                    Try
                        ' Change is shown only when the amount parses above zero. A value CDbl
                        ' cannot parse is shown as given, and 0 or a negative value is omitted.
                        If CDbl(payAccountRemaining) > 0 Then
                            changeDue = "Change Due: " & payAccountRemaining
                        End If
                    Catch ex As Exception
                        changeDue = "Change Due: " & payAccountRemaining
                    End Try

                    multiReceipt.T_paymentProperty = cashOrEftpos
                    If Not changeDue = "" Then
                        multiReceipt.T_paymentProperty &= vbNewLine & changeDue
                    End If
                    multiReceipt.T_paymentProperty &= vbNewLine & vbNewLine

                    Try
                        ' For one named business, food and beverage totals come from two
                        ' getOrderTotalSummary calls that differ only in the second argument; any
                        ' failure leaves them out.
                        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA") Then 'this business displays Food and Beverage Sales
                            multiReceipt.T_paymentProperty &= vbNewLine & vbNewLine & "Food: " & String.Format("{0:C}", orderDao.getOrderTotalSummary(listOfInvoices, 1, 0)) & ", Beverages: " & String.Format("{0:C}", orderDao.getOrderTotalSummary(listOfInvoices, 0, 0))
                        End If
                    Catch ex As Exception

                    End Try
                Else
                    If Not cashOrEftpos = "" Then
                        multiReceipt.T_paymentProperty = cashOrEftpos
                    Else
                        multiReceipt.T_paymentProperty = ""
                    End If
                End If

                ' Date and time are those of the first invoice.
                multiReceipt.T_dateProperty = "Date: " & Format(orderDate, "dddd, dd MMM yyyy") & " at " & orderDate.ToString("HH:mm") & ""

                multiReceipt.T_gstProperty = "GST: " & String.Format("{0:C}", orderGst)

                If defaultCulture = "ar-SA" Then
                    multiReceipt.T_gstProperty = "VAT: " & String.Format("{0:C}", orderGst)
                End If

                ' No adjustment line is printed when the summed discount is exactly zero.
                ' Otherwise a discount note wins over the plain amount. For the listed businesses
                ' both are replaced by text from isDraranixDiscount and getDiscountTotal, with the
                ' amount printed as a positive value.
                If Not discountsDue = 0.0 Then
                    If Not discounts = "" Then
                        multiReceipt.T_adjustmentProperty = "(ETC#: " & discounts & ")"
                    Else
                        multiReceipt.T_adjustmentProperty = "Adjustment: " & String.Format("{0:C}", discountsDue)
                    End If
                    If invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                        If discountsDue < 0 Then
                            ' Both helpers get the total less tips, e.g. a total of 55.00 that
                            ' includes a 5.00 tip passes 50.00.
                            multiReceipt.T_adjustmentProperty = isDraranixDiscount(discountsDue, orderSubTotal - orderTips) & " " & getDiscountTotal(discountsDue, orderSubTotal - orderTips) & ": " & String.Format("{0:C}", discountsDue * -1)
                        Else
                            multiReceipt.T_adjustmentProperty = isDraranixDiscount(discountsDue, orderSubTotal - orderTips) & " " & getDiscountTotal(discountsDue, orderSubTotal - orderTips) & ": " & String.Format("{0:C}", discountsDue)
                        End If
                    End If
                Else
                    multiReceipt.T_adjustmentProperty = ""
                End If

                ' Notes made only of spaces print as empty.
                If Trim(orderNotes) = "" Then
                    multiReceipt.T_notesProperty = ""
                Else
                    multiReceipt.T_notesProperty = orderNotes
                End If

                Try
                    Dim dockets As New DTO.SimplyTouchForTakeaway.docketOffersDTO
                    Dim dd As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
                    ' Docket fields are cleared before the lookup, so a failure in it leaves no
                    ' offer printed.
                    multiReceipt.t_lineVisibleProperty = 0
                    multiReceipt.t_docketInformationProperty = ""
                    dockets = dd.getDocketInformation
                    If dockets.isEnabledProperty = 1 Then
                        ' The offer shows only when the final total is strictly above the
                        ' configured value: 30.00 against a 30.00 threshold shows nothing.
                        If orderSubTotal > dockets.t_valueProperty Then
                            multiReceipt.t_lineVisibleProperty = 1

                            Dim docketOfferMessage As String = dockets.t_messageProperty
                            ' Expiry codes 1 to 9 add 1, 7, 14, 21, 28, 30, 60, 178 or 365 days to
                            ' the last invoice's date. Other positive codes add the blank lines
                            ' but no date, and 0 or less adds nothing.
                            If dockets.t_expiryProperty > 0 Then
                                docketOfferMessage = docketOfferMessage + vbNewLine & vbNewLine
                                Dim finalDateFromOrderUsingExpiry As DateTime = orderDto.t_dateProperty
                                If dockets.t_expiryProperty = 1 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(1), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 2 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(7), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 3 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(14), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 4 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(21), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 5 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(28), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 6 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(30), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 7 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(60), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 8 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(178), DateFormat.LongDate)
                                ElseIf dockets.t_expiryProperty = 9 Then
                                    docketOfferMessage = docketOfferMessage + "Expires on: " + FormatDateTime(finalDateFromOrderUsingExpiry.AddDays(365), DateFormat.LongDate)
                                End If
                            End If

                            ' Newlines become literal \r\n markers, matching the row separators
                            ' used in the item text.
                            multiReceipt.t_docketInformationProperty = docketOfferMessage.Replace(vbNewLine, "\r\n")
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Reached only if no exception escaped the steps above; otherwise the caller gets
                ' an empty list.
                listOfPrintOrder.Add(multiReceipt)

            Catch ex As Exception
                ' Errors are logged through insertError with an F1 prefix.
                simplyTouchDao.insertError("F1 " & ex.Message)
            End Try

            Return listOfPrintOrder

        End Function

        'prints the course away / hurry message on the small receipt
        Public Shared Function printAwayMessage(awayID As Integer, table As String) As List(Of printOrderSmallDTO)
            ' Every receipt field is blanked except the message line, the current date and the
            ' table, which goes in the notes field.
            Dim awayNotice As New printOrderSmallDTO
            Dim barcodeByte As Byte() = Nothing

            awayNotice.T_businessNameProperty = ""
            awayNotice.T_addressProperty = ""
            awayNotice.T_phoneProperty = ""
            awayNotice.T_abnProperty = ""
            awayNotice.ServerByProperty = ""

            awayNotice.LineGapProperty = "======================================="
            ' awayID 1 to 4 pick the message; any other value leaves TheLineProperty unassigned.
            If awayID = 1 Then
                awayNotice.TheLineProperty = "**** Entree Away ****"
            ElseIf awayID = 2 Then
                awayNotice.TheLineProperty = "**** Mains Away ****"
            ElseIf awayID = 3 Then
                awayNotice.TheLineProperty = "**** Dessert Away ****"
            ElseIf awayID = 4 Then
                awayNotice.TheLineProperty = "**** Hurry! ****"
            End If

            awayNotice.TheLinePriceProperty = ""
            awayNotice.t_subtotalProperty = ""
            awayNotice.LineGap1Property = ""
            awayNotice.T_totalProperty = ""
            awayNotice.LineGap2Property = ""
            awayNotice.T_paymentProperty = ""
            awayNotice.T_changeDueProperty = ""
            ' Uses the current clock time, not an order's date.
            awayNotice.T_dateProperty = "Date: " & Format(Now(), "dddd, dd MMM yyyy") & " at " & Now().ToString("HH:mm") & ""
            awayNotice.T_gstProperty = ""
            awayNotice.T_adjustmentProperty = ""
            awayNotice.T_notesProperty = table
            ' barcodeByte is Nothing, so no barcode data is passed on.
            awayNotice.BarcodeByteProperty = barcodeByte

            Dim list As New List(Of printOrderSmallDTO)
            ' Wrapped in a one-element list, matching the return shape of printMultiSmallReceipt.
            list.Add(awayNotice)

            Return list

        End Function

    End Class
End Namespace
