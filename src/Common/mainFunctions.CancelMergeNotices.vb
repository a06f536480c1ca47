' Builds one-entry print payloads for three kinds of notice slip: a whole order deleted, orders
' merged, and an item's quantity changed. The two order-based builders read the order header and
' its items through the order DAO. They then fill a printOrderSmallDTO with mostly blank fields
' plus a staff line, a separator, a message line, the order's date and any notes. The merge
' builder takes its message text directly and stamps it with the current staff name from frmMain
' and the current time. Each builder catches exceptions in its body, logs them through
' simplyTouchDAO.insertError with a short code, and returns the list, which is empty if the
' failure came before the entry was added.
Imports System.Drawing.Printing
Imports Tyro.Integ
Imports System.Windows.Forms
Imports JALRATIX.Common.mainFunctions

Namespace Common
Partial Public Class mainFunctions

#Region "other code"

    Public Shared Function printCancelationOrderNotice(ByVal orderID As Integer, ByVal printerID As Integer) As List(Of DTO.Printing.printOrderSmallDTO)
        Dim simplyTouchDAO = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim orderDAO As DAO.Order.orderDAOImpl = New DAO.Order.orderDAOImpl
        Dim mainOrder As New DTO.Order.orderDTO
        Dim discount As Double
        ' Both this lookup and the item lookup below run before the Try, so a DAO failure here
        ' reaches the caller instead of being logged.
        mainOrder = orderDAO.getOrders(orderID)

        Dim itemsList As New List(Of DTO.Order.orderItemsDTO)
        itemsList = orderDAO.getOrderItems(orderID, 0)
        Dim lst As New List(Of DTO.Printing.printOrderSmallDTO)
        Dim myOrder = New DTO.Printing.printOrderSmallDTO
        Dim filteredItemsList As New List(Of DTO.Product.cartDTO)
        Dim subTotal As Double
        Try
            ' Each order item becomes a cart entry whose product ID is the loop index and whose
            ' price is zero. An entry is kept only if the item's flag for printerID equals 1: 0
            ' checks the main send-to-printer flag, 1 the bar flag, 2 the pizza flag, and 3 to 7
            ' printers A to E. Any other printerID keeps no entry.
            For x = 0 To itemsList.Count - 1
                Dim itemCart = New DTO.Product.cartDTO
                itemCart.t_productIDProperty = x
                ' Each apostrophe is doubled, so a description with one apostrophe ends up with
                ' two in its place.
                itemCart.t_productProperty = itemsList.Item(x).t_dscaProperty.Replace("'", "''")
                itemCart.t_qtyProperty = itemsList.Item(x).t_qanaProperty
                itemCart.t_sellingPriceProperty = 0
                itemCart.t_taxProperty = itemsList.Item(x).t_taxProperty
                If printerID = 0 Then
                    If itemsList.Item(x).t_sendToPrinterProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 1 Then
                    If itemsList.Item(x).T_sentToPrinterBarProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 2 Then
                    If itemsList.Item(x).T_sentToPrinterPizzaProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 3 Then
                    If itemsList.Item(x).t_printerAProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 4 Then
                    If itemsList.Item(x).t_printerBProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 5 Then
                    If itemsList.Item(x).t_printerCProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 6 Then
                    If itemsList.Item(x).t_printerDProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 7 Then
                    If itemsList.Item(x).t_printerEProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                End If

            Next

            discount = mainOrder.t_discountProperty
            subTotal = mainOrder.t_orderTotalProperty
            myOrder.T_businessNameProperty = ""
            myOrder.T_addressProperty = ""
            myOrder.T_phoneProperty = ""
            myOrder.T_abnProperty = ""
            ' The header line uses the staff text as stored, while the message line below doubles
            ' its apostrophes.
            myOrder.ServerByProperty = "Deleted by: " & mainOrder.t_staffStringProperty
            myOrder.LineGapProperty = "======================================="
            ' For example, orderID 42 with staff text "Till 1" gives "Order with Inv # 42 has been
            ' DELETED by Till 1!".
            myOrder.TheLineProperty = "Order with Inv # " & orderID & " has been DELETED by " & mainOrder.t_staffStringProperty.Replace("'", "''") & "!"
            myOrder.LineGap1Property = ""
            myOrder.T_totalProperty = ""
            myOrder.LineGap2Property = ""
            myOrder.T_paymentProperty = ""
            myOrder.T_changeDueProperty = ""

            ' The result is the weekday name, a two-digit day, an abbreviated month and a
            ' four-digit year, then the order time as 24-hour hours and minutes. The trailing & ""
            ' adds nothing.
            myOrder.T_dateProperty = "Date: " & Format(mainOrder.t_dateProperty, "dddd, dd MMM yyyy") & " at " & mainOrder.t_dateProperty.ToString("HH:mm") & ""
            myOrder.T_gstProperty = ""
            myOrder.T_adjustmentProperty = ""
            ' The Visual Basic Trim function returns an empty string for Nothing, so missing or
            ' whitespace-only notes leave the notes field blank. Otherwise the untrimmed notes are
            ' prefixed with "Re:".
            If Trim(mainOrder.t_orderNotesProperty) = "" Then
                myOrder.T_notesProperty = ""
            Else
                myOrder.T_notesProperty = "Re:" & mainOrder.t_orderNotesProperty
            End If
            lst.Add(myOrder)
        Catch ex As Exception
            ' This uses the same "F1" code as the item notice builder, so the log entry alone does
            ' not show which of the two failed.
            simplyTouchDAO.insertError("F1 " & ex.Message)
        End Try
        Return lst
    End Function

    ''' <summary>
    ''' Makes no database read. The staff name comes from the shared frmMain.theStaffName, and the
    ''' date comes from Now at call time, so the slip shows when it was built rather than an order's
    ''' date.
    ''' </summary>
    Public Shared Function printMergeNotice(ByVal theMessage As String) As List(Of DTO.Printing.printOrderSmallDTO)
        Dim simplyTouchDAO = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim lst As New List(Of DTO.Printing.printOrderSmallDTO)
        Dim myOrder = New DTO.Printing.printOrderSmallDTO
        Dim filteredItemsList As New List(Of DTO.Product.cartDTO)
        Try

            myOrder.T_businessNameProperty = ""
            myOrder.T_addressProperty = ""
            myOrder.T_phoneProperty = ""
            myOrder.T_abnProperty = ""
            myOrder.ServerByProperty = "Merged by: " & frmMain.theStaffName
            myOrder.LineGapProperty = "======================================="
            ' The message is placed unchanged, without the apostrophe doubling the order-based
            ' builders apply.
            myOrder.TheLineProperty = theMessage
            myOrder.LineGap1Property = ""
            myOrder.T_totalProperty = ""
            myOrder.LineGap2Property = ""
            myOrder.T_paymentProperty = ""
            myOrder.T_changeDueProperty = ""

            myOrder.T_dateProperty = "Date: " & Format(Now, "dddd, dd MMM yyyy") & " at " & Now.ToString("HH:mm") & ""
            myOrder.T_gstProperty = ""
            myOrder.T_adjustmentProperty = ""
            myOrder.T_notesProperty = ""

            lst.Add(myOrder)
        Catch ex As Exception
            ' A failure here is logged under its own code, "F1123", and the list comes back empty
            ' if the entry was not yet added.
            simplyTouchDAO.insertError("F1123 " & ex.Message)
        End Try
        Return lst
    End Function

    ''' <summary>
    ''' Loads the order and filters items by printerID exactly as the order cancellation builder
    ''' does. It differs in passing item names through shrinkLabelKitchen and in building its
    ''' message from itemName and the two counts.
    ''' </summary>
    Public Shared Function printCancelationItemNotice(ByVal orderID As Integer, ByVal printerID As Integer, ByVal itemName As String, ByVal oldCount As Integer, ByVal newCount As Integer) As List(Of DTO.Printing.printOrderSmallDTO)
        Dim simplyTouchDAO = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim orderDAO As DAO.Order.orderDAOImpl = New DAO.Order.orderDAOImpl
        Dim mainOrder As New DTO.Order.orderDTO
        Dim discount As Double
        mainOrder = orderDAO.getOrders(orderID)

        Dim itemsList As New List(Of DTO.Order.orderItemsDTO)
        itemsList = orderDAO.getOrderItems(orderID, 0)
        Dim lst As New List(Of DTO.Printing.printOrderSmallDTO)
        Dim myOrder = New DTO.Printing.printOrderSmallDTO
        Dim filteredItemsList As New List(Of DTO.Product.cartDTO)
        Dim subTotal As Double
        Try
            For x = 0 To itemsList.Count - 1
                Dim itemCart = New DTO.Product.cartDTO
                itemCart.t_productIDProperty = x
                ' Apostrophes are doubled before the text goes to shrinkLabelKitchen.
                itemCart.t_productProperty = shrinkLabelKitchen(itemsList.Item(x).t_dscaProperty.Replace("'", "''")) 'shrink
                itemCart.t_qtyProperty = itemsList.Item(x).t_qanaProperty
                itemCart.t_sellingPriceProperty = 0
                itemCart.t_taxProperty = itemsList.Item(x).t_taxProperty
                If printerID = 0 Then
                    If itemsList.Item(x).t_sendToPrinterProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 1 Then
                    If itemsList.Item(x).T_sentToPrinterBarProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 2 Then
                    If itemsList.Item(x).T_sentToPrinterPizzaProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 3 Then
                    If itemsList.Item(x).t_printerAProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 4 Then
                    If itemsList.Item(x).t_printerBProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 5 Then
                    If itemsList.Item(x).t_printerCProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 6 Then
                    If itemsList.Item(x).t_printerDProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                ElseIf printerID = 7 Then
                    If itemsList.Item(x).t_printerEProperty = 1 Then
                        filteredItemsList.Add(itemCart)
                    End If
                End If

            Next

            discount = mainOrder.t_discountProperty
            subTotal = mainOrder.t_orderTotalProperty
            myOrder.T_businessNameProperty = ""
            myOrder.T_addressProperty = ""
            myOrder.T_phoneProperty = ""
            myOrder.T_abnProperty = ""
            myOrder.ServerByProperty = "Updated by: " & mainOrder.t_staffStringProperty
            myOrder.LineGapProperty = "======================================="
            ' In Visual Basic the literal "\r\n" is four ordinary characters, not a line break.
            ' The first Replace therefore removes that literal sequence, and the second removes
            ' real CR LF pairs, keeping the name on one line.
            itemName = itemName.Replace("\r\n", " ").Replace(vbCrLf, " ")
            ' A newCount of 0 selects the removal wording. For example, itemName "Soup" with
            ' oldCount 2 gives "Soup.\r\n** REMOVED ** Qty from 2 to 0", while newCount 1 gives
            ' "Soup.\r\nQuantity changes from 2 to 1.". The \r\n stays as literal text in both.
            If newCount = 0 Then
                myOrder.TheLineProperty = itemName.Replace("'", "''") & ".\r\n** REMOVED ** Qty from " & oldCount & " to 0"
            Else
                myOrder.TheLineProperty = itemName.Replace("'", "''") & ".\r\nQuantity changes from " & oldCount & " to " & newCount & "."
            End If
            ' The price and subtotal fields are blanked only in this builder; the other two leave
            ' them as the DTO initialises them.
            myOrder.TheLinePriceProperty = ""
            myOrder.t_subtotalProperty = ""
            myOrder.LineGap1Property = ""
            myOrder.T_totalProperty = ""
            myOrder.LineGap2Property = ""
            myOrder.T_paymentProperty = ""
            myOrder.T_changeDueProperty = ""

            ' The date shown is the order's stored date, not the time the quantity changed.
            myOrder.T_dateProperty = "Date: " & Format(mainOrder.t_dateProperty, "dddd, dd MMM yyyy") & " at " & mainOrder.t_dateProperty.ToString("HH:mm") & ""
            myOrder.T_gstProperty = ""
            myOrder.T_adjustmentProperty = ""
            If Trim(mainOrder.t_orderNotesProperty) = "" Then
                myOrder.T_notesProperty = ""
            Else
                myOrder.T_notesProperty = "Re:" & mainOrder.t_orderNotesProperty
            End If
            lst.Add(myOrder)
        Catch ex As Exception
            ' A failure in the body is logged with "F1", and an empty list is returned if the
            ' entry had not been added yet.
            simplyTouchDAO.insertError("F1 " & ex.Message)
        End Try
        Return lst
    End Function

#End Region

End Class
End Namespace
