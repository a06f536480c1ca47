' Reads and edits restaurant orders in SQL Server through one shared connection, Me.DBConnection.
' Each method opens that connection, runs one statement, and closes it in Finally so the next
' method can open it again. Any exception goes to errorDAO.insertError with its own code, A81 to
' A86. The method then returns whatever it had built before the failure. The methods cover
' partial-payment summaries, the unpaid items on a table, deleting items by description, the
' driver on an order, and a check for orders with no items.
Imports System.Data.SqlClient
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.simplyTouchForTakeaway

Namespace DAO.Order
Partial Public Class orderDAOImpl
    Implements orderDAO

    ''' <summary>
    ''' Builds one "method: amount" entry for each partial-payment row of the order's items, joined
    ''' with ", ". Returns an empty string if there are no rows or the query fails.
    ''' </summary>
    Public Function returnPartialPayment(ByVal orderID As Integer) As String
        Dim sSQL As String
        ' Each amount includes tax as a percentage of the line amount. For example, t_amta 10 with
        ' t_tax 15 gives 10 + 1.5 = 11.5, shown in currency format. Only partialPay rows with
        ' t_show = 1 are counted.
        sSQL = "Select isnull((t_amta+((t_tax * t_amta)/100)),0) as totalPaid, B.t_paidBy from (Select ID, t_orderID, t_amta, t_tax from orderItems where t_orderID = " & orderID & ") A, (Select t_orderItemID, t_paidBy from partialPay where t_show = 1) B where A.ID = B.t_orderItemID"
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        Dim dataReader As SqlDataReader
        Dim paymentMethod As String
        Dim returnValue As String = String.Empty
        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()
            paymentMethod = String.Empty
            While dataReader.Read

                ' Maps the stored t_paidBy codes 0 to 7 to the card or cash labels.
                If dataReader("t_paidBy") = 0 Then
                    paymentMethod = "Cash"
                ElseIf dataReader("t_paidBy") = 1 Then
                    paymentMethod = "VISA"
                ElseIf dataReader("t_paidBy") = 2 Then
                    paymentMethod = "MasterCard"
                ElseIf dataReader("t_paidBy") = 3 Then
                    paymentMethod = "Amex"
                ElseIf dataReader("t_paidBy") = 4 Then
                    paymentMethod = "Eftpos"
                ElseIf dataReader("t_paidBy") = 5 Then
                    paymentMethod = "Multipay"
                ElseIf dataReader("t_paidBy") = 6 Then
                    paymentMethod = "Diners"
                ElseIf dataReader("t_paidBy") = 7 Then
                    paymentMethod = "JCB"
                End If
                ' The first entry is written without a separator so the list has no leading comma.
                If returnValue = "" Then
                    returnValue = paymentMethod & ": " & String.Format("{0:C}", CDbl(dataReader("totalPaid")))
                Else
                    returnValue &= ", " & paymentMethod & ": " & String.Format("{0:C}", CDbl(dataReader("totalPaid")))
                End If

            End While
        Catch e As Exception
            Me.errorDAO.insertError("A81 " & e.Message)
        Finally
            command.Connection.Close()
        End Try
        Return returnValue
    End Function

    ''' <summary>
    ''' Returns one DTO per item for orders placed today or yesterday whose notes end with "TABLE: "
    ''' plus the table name, keeping only orders with more than 0.06 still owing. Rows come sorted
    ''' by order ID, so items of the same order are next to each other.
    ''' </summary>
    Public Function getOrderItemsByTableFast(tableName As String) As List(Of orderItemsFastDTO) Implements orderDAO.getOrderItemsByTableFast
        Dim sSQL As String = ""
        sSQL = "Select isnull(Y.numberOfPeople, 0) as numberOfPeople, isnull(BB.t_tip, 0) as theTips, isnull(AA.t_orderItemID, 0) as partialPay, Y.t_orderTotal, C.*, X.* from "
        ' The owing amount is the order total minus its discount, minus every payment except those
        ' with method 'Account'. Only the first 250 characters of the notes are compared, so the
        ' table tag must end within them. The date test splits the day into parts so any time of
        ' day matches.
        sSQL &= vbCrLf & " (Select A.t_orderID, A.t_orderTotal, A.numberOfPeople from (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal, numberOfPeople from orders where t_show = 1 and ((year(t_date) = " & Now.AddDays(0).Year & " and month(t_date) = " & Now.AddDays(0).Month & " and day(t_date) = " & Now.AddDays(0).Day & ") or (year(t_date) = " & Now.AddDays(-1).Year & " and month(t_date) = " & Now.AddDays(-1).Month & " and day(t_date) = " & Now.AddDays(-1).Day & ")) and CAST(t_orderNotes as varchar(250)) like '%TABLE: ' + @tableName) A where (A.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.06) Y"
        sSQL &= vbCrLf & " left join "
        sSQL &= vbCrLf & " (Select ID as t_orderItemID, t_orderID, ((t_tax * t_amta)/100) as totalGST, [t_productID], [t_dsca], [t_qana], t_amta+((t_tax * t_amta)/100) as t_amtaIncGst, t_amta, t_tax from [orderItems]) C"
        sSQL &= vbCrLf & " on Y.t_orderID = C.t_orderID"
        sSQL &= vbCrLf & " left join"
        sSQL &= vbCrLf & " (SELECT [t_productID], isnull([t_sentToPrinter], '') as t_sentToPrinter,isnull(t_sentToPrinterBar, '') as t_sentToPrinterBar,isnull(t_sentToPrinterPizza, '') as t_sentToPrinterPizza,isnull(t_sentToPrinter_a, '') as t_sentToPrinter_a,isnull(t_sentToPrinter_b, '') as t_sentToPrinter_b,isnull(t_sentToPrinter_c, '') as t_sentToPrinter_c,isnull(t_sentToPrinter_d, '') as t_sentToPrinter_d,isnull(t_sentToPrinter_e, '') as t_sentToPrinter_e FROM [dbo].[products]) X"
        sSQL &= vbCrLf & " on C.t_productID = X.t_productID"
        sSQL &= vbCrLf & " left join"
        ' The partialPay column holds the item's own ID when a partial payment exists for it, and
        ' 0 (from isnull) when none does.
        sSQL &= vbCrLf & " (Select t_orderItemID from partialPay) AA"
        sSQL &= vbCrLf & " on C.t_orderItemID = AA.t_orderItemID"
        sSQL &= vbCrLf & " left join"
        sSQL &= vbCrLf & " (Select t_orderID, t_tip from tips) BB"
        sSQL &= vbCrLf & " on Y.t_orderID = BB.t_orderID"
        ' Drops orders that have no items, which the left join would otherwise return with null
        ' item columns.
        sSQL &= vbCrLf & " where C.t_orderID is not null"
        sSQL &= vbCrLf & " order by C.t_orderID ASC"
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        ' Binds the table name as a parameter, and a Nothing table name becomes an empty string.
        command.Parameters.AddWithValue("@tableName", If(tableName, ""))
        Dim dataReader As SqlDataReader
        Dim returnList As List(Of orderItemsFastDTO) = New List(Of orderItemsFastDTO)
        Dim orderItem As orderItemsFastDTO

        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()
            While dataReader.Read
                orderItem = New orderItemsFastDTO
                Try
                    orderItem.t_amtaProperty = CDbl(dataReader("t_amta"))
                Catch e As Exception
                    orderItem.t_amtaProperty = CDbl(dataReader("t_amta"))
                End Try
                orderItem.t_dscaProperty = CStr(dataReader("t_dsca"))
                orderItem.t_orderIDProperty = CInt(dataReader("t_orderID"))
                orderItem.t_productIDProperty = CInt(dataReader("t_productID"))
                orderItem.t_qanaProperty = CDbl(dataReader("t_qana"))
                orderItem.t_taxProperty = CDbl(dataReader("t_tax"))
                orderItem.t_coprProperty = CDbl(dataReader("t_amtaIncGst"))
                ' Rounds the tax-inclusive amount down to a multiple of 0.05 before formatting.
                ' For example, 12.37 becomes 1237, then integer division by 5 gives 247, and
                ' dividing by 20 gives 12.35.
                orderItem.t_amtaIncGst_Property = String.Format("{0:C}", CDbl(dataReader("t_amtaIncGst") * 100 \ 5) / 20)
                orderItem.t_sendToPrinterProperty = CInt(dataReader("t_sentToPrinter"))


                orderItem.T_sentToPrinterBarProperty = CInt(dataReader("t_sentToPrinterBar"))
                orderItem.T_sentToPrinterPizzaProperty = CInt(dataReader("t_sentToPrinterPizza"))

                orderItem.t_printerAProperty = CInt(dataReader("t_sentToPrinter_a"))
                orderItem.t_printerBProperty = CInt(dataReader("t_sentToPrinter_b"))
                orderItem.t_printerCProperty = CInt(dataReader("t_sentToPrinter_c"))
                orderItem.t_printerDProperty = CInt(dataReader("t_sentToPrinter_d"))
                orderItem.t_printerEProperty = CInt(dataReader("t_sentToPrinter_e"))
                ' P1 carries the order item's row ID, which identifies the line.
                orderItem.P1_Property = CInt(dataReader("t_orderItemID"))
                orderItem.numberOfPeople_Property = CInt(dataReader("numberOfPeople"))
                orderItem.theTips_Property = CDbl(dataReader("theTips"))
                orderItem.partialPay_Property = CInt(dataReader("partialPay"))
                orderItem.t_orderTotal_Property = CDbl(dataReader("t_orderTotal"))

                returnList.Add(orderItem)
            End While
        Catch e As Exception
            Me.errorDAO.insertError("A82 " & e.Message)
        Finally
            command.Connection.Close()
        End Try
        Return returnList
    End Function

    ''' <summary>
    ''' Removes every item of the order whose description equals itemName exactly. The reader is
    ''' only used to run the delete, and the returned value stays 0.
    ''' </summary>
    Public Function deleteMiscItemsFromOrder(orderID As Integer, itemName As String) As Integer Implements orderDAO.deleteMiscItemsFromOrder
        Dim sSQL As String = "delete from orderItems where t_orderID = " & orderID & " and t_dsca = @itemName"
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        command.Parameters.AddWithValue("@itemName", If(itemName, ""))
        Dim dataReader As SqlDataReader
        Dim toReturn As Integer = 0

        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()
        Catch e As Exception
            Me.errorDAO.insertError("A83 " & e.Message)
        Finally
            command.Connection.Close()
        End Try
        Return toReturn
    End Function

    ''' <summary>
    ''' Looks up the t_driver value of an order, with 0 meaning no driver is set.
    ''' </summary>
    Public Function checkIfOrderTAorDelivery(orderID As Integer) As Integer Implements orderDAO.checkIfOrderTAorDelivery
        ' The LIKE '%' pattern matches any order ID that ends with the given digits. For example,
        ' 12 matches 12, 112 and 212. The descending sort with top 1 picks the largest of them.
        Dim sSQL As String = "Select top 1 isnull(t_driver,0) as t_driver from orders where t_orderID like '%" & orderID & "' order by t_orderID desc"
        Dim toReturn As Integer
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        Dim dataReader As SqlDataReader

        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()
            ' If no row matches or the query fails, toReturn keeps its default of 0.
            While dataReader.Read
                toReturn = CInt(dataReader("t_driver"))
            End While
        Catch e As Exception
            Me.errorDAO.insertError("A84 " & e.Message)
        Finally
            command.Connection.Close()
        End Try
        Return toReturn
    End Function

    ''' <summary>
    ''' Finds today's visible orders that have no rows in orderItems.
    ''' </summary>
    Public Function anyOrderWithoutItems() As String Implements orderDAO.anyOrderWithoutItems
        Dim sSQL As String = "select t_orderID from orders where t_show = 1 and year(t_date) = " & Now.Year & " and month(t_date) = " & Now.Month & " and day(t_date) = " & Now.Day & " and t_orderID not in (SELECT t_orderID FROM orderItems)"
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        Dim dataReader As SqlDataReader
        Dim toReturn As String = String.Empty
        Dim arrayOfOrderNumbers As New List(Of Integer)
        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()

            While dataReader.Read
                arrayOfOrderNumbers.Add(CInt(dataReader("t_orderID")))
            End While
        Catch e As Exception
            Me.errorDAO.insertError("A85 " & e.Message)
        Finally
            command.Connection.Close()
        End Try

        ' When such orders exist, it lists their IDs one per line. It shows the list in a blocking
        ' message box and also returns it, so callers can treat a non-empty result as a sign that
        ' the list was found.
        If arrayOfOrderNumbers.Count > 0 Then
            toReturn = "Error in your database. Please delete the following Orders: " & vbNewLine
            For i As Integer = 0 To arrayOfOrderNumbers.Count - 1
                toReturn &= arrayOfOrderNumbers(i) & vbNewLine
            Next
            MsgBox(toReturn)
        End If
        Return toReturn
    End Function

    ''' <summary>
    ''' Sets the driver ID on one order. The statement runs through ExecuteReader, and the method
    ''' always returns 0 whether or not a row changed.
    ''' </summary>
    Public Function updateDriver(orderID As Integer, driverID As Integer) As Integer
        Dim sSQL As String = "update orders set t_driver = " & driverID & " where t_orderID = " & orderID
        Dim command As SqlCommand = New SqlCommand(sSQL, Me.DBConnection)
        Dim dataReader As SqlDataReader
        Dim toReturn As Integer = 0

        Try
            command.Connection.Open()
            dataReader = command.ExecuteReader()
        Catch e As Exception
            Me.errorDAO.insertError("A86 " & e.Message)
        Finally
            command.Connection.Close()
        End Try
        Return toReturn
    End Function
End Class
End Namespace
