Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.Order

Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

#Region "Process Payment"

    ''' <summary>
    ''' Settles this screen's order with paymentMethod for the amount owed (remaining plus tips).
    ''' Anything tendered above that is change; the receipt prints and the screen closes.
    ''' </summary>
    Sub ProcessPayment()
        payAmountOwed(False)
    End Sub

    ''' <summary>
    ''' ProcessPayment for several orders at once (listOfOrders): the amount is spread
    ''' over the orders, each taking what it owes, and one receipt lists them all.
    ''' </summary>
    Sub ProcessPaymentMulti()
        payAmountOwed(True)
    End Sub

    ''' <summary>
    ''' Records the split payments frmSplitBill left in allPayments, with changeFromSplit as the
    ''' change, then empties allPayments so they are not counted again.
    ''' </summary>
    Sub createOrderSplit_2()
        payOrders(allPayments, isMulti = 1)
        allPayments.Clear()
        finishPayment(changeFromSplit, isMulti = 1)
    End Sub

    Private Sub payAmountOwed(ByVal multi As Boolean)
        Dim amountDue As Double = orderRemaining + CDbl(lblTipsTotal.Text)
        payOrders(New List(Of paymentDTO) From {newPayment(0, paymentMethod, amountDue)}, multi)
        finishPayment(Math.Max(AmountEntered - amountDue, 0), multi)
    End Sub

    Private Function newPayment(ByVal id As Integer, ByVal method As String, ByVal amount As Double) As paymentDTO
        Dim payment As New paymentDTO
        payment.t_orderIDProperty = id
        payment.t_paymentMethodProperty = method
        payment.paidProperty = amount
        payment.t_datePaidProperty = Now
        Return payment
    End Function

    ''' <summary>
    ''' Spreads the payments over this screen's orders in list order, each order taking up to what
    ''' it owes and the last one the rest; a single order takes them all.
    ''' </summary>
    Private Sub payOrders(ByVal payments As List(Of paymentDTO), ByVal multi As Boolean)
        Dim orderDAOObject As New orderDAOImpl
        Dim ids As New List(Of Integer)
        Dim owed As New List(Of Double)
        If multi Then
            For Each o As paymentRestaurantDTO In listOfOrders
                ids.Add(o.OrderIDProperty)
                owed.Add(o.OrderRemainingProperty)
            Next
        Else
            ids.Add(orderID)
            owed.Add(Double.MaxValue)
        End If

        Dim j As Integer = 0
        For Each p As paymentDTO In payments
            Dim left As Double = p.paidProperty
            Do While left > 0.001
                Dim part As Double = If(j = ids.Count - 1, left, Math.Min(left, owed(j)))
                If orderDAOObject.addPayment(newPayment(ids(j), p.t_paymentMethodProperty, part), "") = 0 Then
                    frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (3)"
                    frmError.ShowDialog()
                End If
                owed(j) -= part
                left -= part
                totalAmountPaid += part
                If owed(j) <= 0.001 And j < ids.Count - 1 Then j += 1
            Loop
        Next
    End Sub

    ''' <summary>
    ''' Stores the change, prints the receipt with how it was paid, opens the drawer and closes.
    ''' </summary>
    Private Sub finishPayment(ByVal change As Double, ByVal multi As Boolean)
        Dim orderDAOObject As New orderDAOImpl
        Dim paidWith As String = ""
        If multi Then
            For Each p As paymentDTO In orderDAOObject.getPayments(listOfOrders(0).OrderIDProperty)
                paidWith &= p.t_paymentMethodProperty & ": " & String.Format("{0:C}", p.paidProperty) & vbNewLine
            Next
        Else
            If change > 0 Then orderDAOObject.updateOrderChange(orderID, totalAmountPaid + change, change)
            paidWith = orderDAOObject.getPaymentMethod(orderID, 1)
        End If
        If EFTPOSDetails <> "" Then
            paidWith &= vbNewLine & vbNewLine & "EFTPOS TRANS. DETAILS" & vbNewLine & "********************************" & vbNewLine & EFTPOSDetails
        End If

        If multi Then
            printOrderMulti(String.Format("{0:C}", change), listOfOrders.Select(Function(o) CInt(o.OrderIDProperty)).ToList(), paidWith, 0)
        Else
            printOrder(0, paidWith, If(change > 0, String.Format("{0:C}", change), ""), 0)
        End If

        Try
            Common.mainFunctions.opendrawer()
        Catch ex As Exception
        End Try

        orderComplete = 1
        Me.Close()
    End Sub

#End Region

#Region "Print Order"

    ''' <summary>
    ''' Builds this screen's receipt (printTip 1 adds the tips line of a bill) and prints it, or
    ''' shows it while showOnly = 1 (View).
    ''' </summary>
    Sub printOrder(ByVal deductFromTotal As Double, ByVal payMethod As String, ByVal payAccountRemaining As String, ByVal printTip As Integer)
        showReceipt(Common.mainFunctions.printSmallReceipt(orderID, payMethod, payAccountRemaining, printTip, deductFromTotal))
    End Sub

    ''' <summary>
    ''' One receipt for several invoices; payOrView 1 is the bill, 0 the paid receipt with change.
    ''' </summary>
    Sub printOrderMulti(ByVal payAccountRemaining As String, ByVal listOfInvoices As List(Of Integer), ByVal cashOrEftpos As String, ByVal payOrView As Integer)
        showReceipt(Common.mainFunctions.printMultiSmallReceipt(payAccountRemaining, listOfInvoices, cashOrEftpos, payOrView, "Inv#: " & String.Join(", ", listOfInvoices), 0, 0))
    End Sub

    Private Sub showReceipt(ByVal receipt As List(Of DTO.Printing.printOrderSmallDTO))
        If showOnly = 1 Then
            printController.receiptToPrint = receipt
            printController.formNumber = 1
            printController.ShowDialog()
        Else
            Common.doPrint.printReceipt_DTO = receipt
            Common.doPrint.printReceipt()
        End If
    End Sub

#End Region

End Class
