' Data-access methods for orders, order items and payments, all running raw SQL against the shared
' DBConnection. Each method opens that one connection, reads or updates rows, and closes it in its
' Finally block, so calls must run one after another rather than inside each other's open window.
' The sync methods pull rows whose order ID is above a caller-supplied mark, while soft deletion
' and the printed flag are kept as columns that other queries filter on. Every failure is logged
' through errorDAO with a per-method prefix, and the method still returns whatever it built so far
' or its default value.
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.Common
Imports JALRATIX.DTO.Order

Namespace DAO.Order
Partial Public Class orderDAOImpl : Implements orderDAO

    ''' <summary>
    ''' Returns every order whose ID is above orderID, in ascending ID order, so a caller passing
    ''' the highest ID it already holds receives only newer orders. NULLs are replaced in SQL
    ''' (t_show defaults to '1', numbers to '0', staff to ''), but t_date is not. t_orderTotal comes
    ''' back already net of discount: a 50 total with a 5 discount is read as 45. Hidden orders are
    ''' included, with t_show carrying their state.
    ''' </summary>
    Public Function syncGetOrders(ByVal orderID As Integer) As List(Of orderDTO) Implements orderDAO.syncGetOrders
        Dim sqlQuery As String = "SELECT isnull([t_show], '1') as [t_show],isnull([t_orderID], '0') as [t_orderID],isnull([t_discount], '0') as [t_discount],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],isnull([t_staffString], '') as [t_staffString],[t_date], isnull([t_gst], '0') as [t_gst] FROM [orders] where t_orderID > " & orderID & " order by t_orderID asc"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim orderList As New List(Of orderDTO)
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                Dim aOrder = New orderDTO()
                ' Each column is assigned from the reader's Object value, so the DTO properties
                ' rely on implicit conversion from the SQL types.
                aOrder.t_orderIDProperty = sqlReader("t_orderID")
                aOrder.t_discountProperty = sqlReader("t_discount")
                aOrder.t_orderTotalProperty = sqlReader("t_orderTotal")
                aOrder.t_staffStringProperty = sqlReader("t_staffString")
                aOrder.t_dateProperty = sqlReader("t_date")
                aOrder.t_gstProperty = sqlReader("t_gst")
                aOrder.t_showProperty = sqlReader("t_show")
                orderList.Add(aOrder)
            End While
        Catch ex As Exception
            ' On any error the rows read before the failure are still returned, so a partial list
            ' cannot be told apart from a complete one.
            errorDAO.insertError("A15 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (orderList)
    End Function

    ''' <summary>
    ''' Fetches items belonging to orders above orderID, ordered by the item's own ID rather than by
    ''' order. A NULL tax becomes '10' and other NULLs become '0' or ''. The ID column is selected
    ''' but never copied into the DTO.
    ''' </summary>
    Public Function syncGetOrderItems(ByVal orderID As Integer) As List(Of orderItemsDTO) Implements orderDAO.syncGetOrderItems
        Dim sqlQuery As String = "SELECT [ID],isnull([t_tax], '10') as [t_tax],isnull([t_orderID], '0') as [t_orderID],isnull([t_productID], '0') as [t_productID],isnull([t_dsca], '') as [t_dsca],isnull([t_qana], '0') as [t_qana],isnull([t_amta], '0') as [t_amta],isnull([t_copr], '0') as [t_copr] FROM [orderItems] where t_orderID > " & orderID & " order by ID asc"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim orderItemsList As New List(Of orderItemsDTO)
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                Dim aOrderItem = New orderItemsDTO()
                aOrderItem.t_amtaProperty = sqlReader("t_amta")
                aOrderItem.t_coprProperty = sqlReader("t_copr")
                aOrderItem.t_dscaProperty = sqlReader("t_dsca")
                aOrderItem.t_orderIDProperty = sqlReader("t_orderID")
                aOrderItem.t_productIDProperty = sqlReader("t_productID")
                aOrderItem.t_qanaProperty = sqlReader("t_qana")
                aOrderItem.t_taxProperty = sqlReader("t_tax")
                orderItemsList.Add(aOrderItem)
            End While
        Catch ex As Exception
            errorDAO.insertError("A16 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (orderItemsList)
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in orders and only t_show becomes 0, which the t_show = 1 filters
    ''' elsewhere then exclude. Returns the number of rows changed, so 0 means no order has that ID.
    ''' Only SqlException is caught here, so any other exception reaches the caller after the
    ''' connection is closed.
    ''' </summary>
    Public Function deleteOrder(ByVal orderID As Integer) As Integer Implements orderDAO.deleteOrder
        Dim sqlCommand = New SqlClient.SqlCommand()
        sqlCommand.CommandText = "update orders set t_show = 0 where t_orderID = " & orderID & ""
        sqlCommand.Connection = Me.DBConnection
        Dim rowsAffected As Integer
        Try
            Me.DBConnection.Open()
            rowsAffected = sqlCommand.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
            errorDAO.insertError("A17 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return rowsAffected
    End Function

    ''' <summary>
    ''' Lists the IDs of soft-deleted orders (t_show = 0), the counterpart of deleteOrder. Rows
    ''' whose t_show is NULL are not returned.
    ''' </summary>
    Public Function getAllDeletedOrders() As List(Of Integer) Implements orderDAO.getAllDeletedOrders
        Dim sqlQuery As String = "select t_orderID from orders where t_show = 0"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim allDeletedOrders As New List(Of Integer)
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                allDeletedOrders.Add(sqlReader("t_orderID"))
            End While
        Catch ex As Exception
            errorDAO.insertError("A18 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (allDeletedOrders)
    End Function

    ''' <summary>
    ''' Returns the highest payment ID, or 0 when the payments table is empty, because the loop
    ''' never runs and id keeps its initial value.
    ''' </summary>
    Public Function getLastPaymentID() As Integer Implements orderDAO.getLastPaymentID

        Dim sqlQuery As String = "select top 1 isnull([ID], '0') as [ID] from payments order by ID desc"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim id As Integer = 0
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                id = sqlReader("ID")
            End While
        Catch ex As Exception
            errorDAO.insertError("A19 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return id

    End Function

    ''' <summary>
    ''' Builds one text describing an order's payments, skipping zero or negative amounts and
    ''' anything paid on 'Account'. Amounts use the current culture's currency format.
    ''' </summary>
    Public Function getPaymentMethod(ByVal orderID As Integer, ByVal includeDate As Integer) As String Implements orderDAO.getPaymentMethod
        Dim sqlQuery As String = "Select t_paid, t_paymentMethod, t_datePaid from payments where t_orderID = " & orderID & " and t_paid > 0 and t_paymentMethod <> 'Account'"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim paymentMethod As String = ""
        Dim theDate As Date
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader()
            While sqlReader.Read
                ' With includeDate = 1 each payment gets its own line with the day, date and
                ' 24-hour time. Any other value joins entries with ". ", e.g. two payments give
                ' "Cash: $20.00. Card: $5.50. ". No matching payments gives "".
                If includeDate = 1 Then
                    theDate = (CDate(sqlReader("t_datePaid")))
                    paymentMethod += (CStr(sqlReader("t_paymentMethod")) & ": " & String.Format("{0:C}", CDbl(sqlReader("t_paid"))) & " " & Format(theDate, "dddd, dd MMM yyyy") & " at " & theDate.ToString("HH:mm") & vbNewLine)
                Else
                    paymentMethod += (CStr(sqlReader("t_paymentMethod")) & ": " & String.Format("{0:C}", CDbl(sqlReader("t_paid"))) & ". ")
                End If
            End While
        Catch ex As Exception
            errorDAO.insertError("A20 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (paymentMethod)
    End Function

    ''' <summary>
    ''' Sums order discounts between two dates, inclusive because the query uses BETWEEN, counting
    ''' only visible orders. The dates are bound as parameters, and a Nothing date is sent as "".
    ''' </summary>
    Public Function getTotalDiscount(ByVal fromDate As String, ByVal toDate As String, ByVal isOldBar As Integer) As Double Implements orderDAO.getTotalDiscount
        Dim oldBarOrders As String = String.Empty
        ' isOldBar = 1 limits the total to orders with at least one payment taken at one specific
        ' cash drawer; any other value applies no such limit.
        If isOldBar = 1 Then
            oldBarOrders = " and t_orderID in (SELECT t_orderID FROM payments where cashDrawer = 'OBT-POS-4')"
        End If
        ' GROUP BY t_orderID yields one row per order, and the loop below adds those per-order
        ' sums together.
        Dim sqlQuery As String = "SELECT sum(t_discount) as totalDiscount FROM orders where t_show = 1 and t_date between @fromDate and @toDate " & oldBarOrders & " group by t_orderID"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        sqlCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        sqlCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim sqlReader As SqlClient.SqlDataReader
        Dim totalDiscount As Double

        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                ' An order whose discounts are all NULL sums to NULL and adds nothing.
                If Not IsDBNull(sqlReader("totalDiscount")) Then totalDiscount += (sqlReader("totalDiscount"))
            End While
            ' The total is returned negated, so discounts of 5 and 3 give -8. This happens only
            ' when the query succeeds; on an error the partial positive sum is returned.
            totalDiscount = totalDiscount * -1
        Catch ex As Exception
            errorDAO.insertError("A21 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (totalDiscount)
    End Function


    ''' <summary>
    ''' Counts mobile orders not yet printed, treating a NULL isPrinted the same as 0.
    ''' updateUnprintedOrderStatus is what removes an order from this count.
    ''' </summary>
    Public Function getUnprintedMobileOrders() As Integer Implements orderDAO.getUnprintedMobileOrders
        Dim sqlQuery As String = "select count(*) as totalCount from orders where fromMobile = 1 and (isPrinted is null or isPrinted = 0)"
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim id As Integer = 0
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                id = sqlReader("totalCount")
            End While
        Catch ex As Exception
            errorDAO.insertError("A22 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return id
    End Function

    ''' <summary>
    ''' Searches unprinted, visible mobile orders in one of four modes chosen by the exact option
    ''' text. An unrecognised option leaves the command text empty, so executing it throws, the
    ''' error is logged, and an empty list is returned. The search text is bound as a parameter and
    ''' wrapped in wildcards.
    ''' </summary>
    Public Function searchUnprintedOrders(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO) Implements orderDAO.searchUnprintedOrders
        Dim sqlQuery As String = ""
        If searchOption = "Order ID" Then
            ' The order ID is compared with LIKE, so the search "12" matches orders 112 and 1203
            ' as well as 12.
            sqlQuery = "SELECT isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where [t_orderID] like '%' + @searchQuery + '%' and t_show = 1 and (fromMobile = 1 and (isPrinted is null or isPrinted = 0)) order by t_orderID desc"
        ElseIf searchOption = "Product Description" Then
            sqlQuery = "SELECT isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where t_show = 1 and (fromMobile = 1 and (isPrinted is null or isPrinted = 0)) and t_orderID in (select t_orderID from orderItems where t_dsca like '%' + @searchQuery + '%') order by t_orderID desc"
        ElseIf searchOption = "Order Notes" Then
            sqlQuery = "SELECT isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where [t_orderNotes] like '%' + @searchQuery + '%' and t_show = 1 and (fromMobile = 1 and (isPrinted is null or isPrinted = 0)) order by t_orderID desc"
        ElseIf searchOption = "Show All" Then
            ' "Show All" ignores the search text and returns at most the 200 newest matching
            ' orders.
            sqlQuery = "SELECT top 200 isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where t_show = 1 and (fromMobile = 1 and (isPrinted is null or isPrinted = 0)) order by t_orderID desc"
        End If
        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        sqlCommand.Parameters.AddWithValue("@searchQuery", If(searchQuery, ""))
        Dim sqlReader As SqlClient.SqlDataReader
        Dim searchResult As New List(Of orderDTO)
        Dim anOrder As orderDTO
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                anOrder = New orderDTO()
                anOrder.t_orderIDProperty = sqlReader("t_orderID")
                anOrder.t_customerProperty = sqlReader("t_customer")
                anOrder.t_staffStringProperty = sqlReader("t_staffString")
                ' Total and date are stored as display strings: the total in currency format, net
                ' of discount, and the date in the long date format.
                anOrder.OrderTotalStringProperty = String.Format("{0:C}", CDbl(sqlReader("t_orderTotal")))
                anOrder.DateStringProperty = FormatDateTime(CDate(sqlReader("t_date")), DateFormat.LongDate)
                searchResult.Add(anOrder)
            End While
        Catch ex As Exception
            errorDAO.insertError("A23 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (searchResult)
    End Function

    ''' <summary>
    ''' Marks one order as printed, which takes it out of getUnprintedMobileOrders and
    ''' searchUnprintedOrders. Returns the rows changed, 0 when the ID does not exist.
    ''' </summary>
    Public Function updateUnprintedOrderStatus(ByVal orderID As Integer) As Integer Implements orderDAO.updateUnprintedOrderStatus
        Dim sqlCommand = New SqlClient.SqlCommand()
        sqlCommand.CommandText = "update orders set isPrinted = 1 where t_orderID = " & orderID & ""
        sqlCommand.Connection = Me.DBConnection
        Dim rowsAffected As Integer
        Try
            Me.DBConnection.Open()
            rowsAffected = sqlCommand.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
            errorDAO.insertError("A24 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return rowsAffected
    End Function

    ''' <summary>
    ''' Returns the notes of today's newest visible order containing "TAKEAWAY: ", or "" when there
    ''' is none. A caller can read the last takeaway number from this text.
    ''' </summary>
    Public Function getLastTakeawayID() As String Implements orderDAO.getLastTakeawayID
        Dim sqlQuery As String = ""

        ' When the configured business name contains a particular marker, notes whose takeaway
        ' number starts with 95 to 99 are skipped. Because LIKE matches a prefix, "TAKEAWAY: 950"
        ' is skipped as well.
        If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("CYRAVIO") Then
            sqlQuery = "Select top 1 isnull(t_orderNotes,'') as t_orderNotes from orders where t_show = 1 and t_orderNotes like '%TAKEAWAY: %' and year(t_date) = '" & Year(Now) & "' and month(t_date) = '" & Month(Now) & "' and day(t_date) = '" & DateAndTime.Day(Now) & "' and t_orderNotes not like '%TAKEAWAY: 95%' and t_orderNotes not like '%TAKEAWAY: 96%' and t_orderNotes not like '%TAKEAWAY: 97%' and t_orderNotes not like '%TAKEAWAY: 98%' and t_orderNotes not like '%TAKEAWAY: 99%' order by t_orderID DESC"
        Else
            sqlQuery = "Select top 1 isnull(t_orderNotes,'') as t_orderNotes from orders where t_show = 1 and t_orderNotes like '%TAKEAWAY: %' and year(t_date) = '" & Year(Now) & "' and month(t_date) = '" & Month(Now) & "' and day(t_date) = '" & DateAndTime.Day(Now) & "' order by t_orderID DESC"
        End If

        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim notes As String = ""
        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                notes = sqlReader("t_orderNotes")
            End While
        Catch ex As Exception
            errorDAO.insertError("25 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return notes
    End Function

    ''' <summary>
    ''' Lists tables that still owe money. Orders from today or yesterday are grouped by their notes
    ''' (the table name), and only those whose net total exceeds their non-Account payments by more
    ''' than 0.5 are kept. Each table is represented by its lowest order ID, which supplies the date
    ''' for the minutes-open figure.
    ''' </summary>
    Public Function getOpenRestaurantOrders() As List(Of openOrders) Implements orderDAO.getOpenRestaurantOrders
        Dim sqlQuery As String = ""

        sqlQuery = "Select A.*, isnull(B.isPrinted, '') as isPrinted from ("
        'Bill due orders
        sqlQuery += vbNewLine & "Select XX.t_date, DATEDIFF(minute, XX.t_date ,{fn NOW()}) as timeDifference, YY.tableName from"
        sqlQuery += vbNewLine & "(select t_date, t_orderID from orders where t_show = 1) XX,"

        ' The outstanding test subtracts a correlated sum of payments. For example, a 40 total
        ' with 5 discount and 34.60 paid leaves 0.40, which does not count as open.
        sqlQuery += vbNewLine & "((Select CAST(A.t_orderNotes as varchar(250)) as tableName, min(A.t_orderID) as t_orderID from (SELECT * FROM orders where t_show = 1 and ((year(t_date) = " & Now.AddDays(0).Year & " and month(t_date) = " & Now.AddDays(0).Month & " and day(t_date) = " & Now.AddDays(0).Day & ") or (year(t_date) = " & Now.AddDays(-1).Year & " and month(t_date) = " & Now.AddDays(-1).Month & " and day(t_date) = " & Now.AddDays(-1).Day & "))) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 Group By CAST(A.t_orderNotes as varchar(250)))) YY"
        sqlQuery += vbNewLine & "where XX.t_orderID = YY.t_orderID"
        sqlQuery += vbNewLine & ") A left join "
        'Check if bill has been printed
        sqlQuery += vbNewLine & "(SELECT DISTINCT ID, datePrinted, tableName as isPrinted FROM billPrintLog t1 WHERE year(datePrinted) = " & Year(Now) & " and month(datePrinted) = " & Month(Now) & " and day(datePrinted) = " & DateAndTime.Day(Now) & " and ID IN (SELECT TOP 1 ID FROM billPrintLog t2 WHERE t2.tableName = t1.tableName ORDER BY ID DESC)) B"
        ' The left join counts a bill as printed only if it was printed after the table's order
        ' date, so a print from an earlier sitting at the same table does not match. With no
        ' match, isPrinted comes back as "", which becomes 0 below.
        sqlQuery += vbNewLine & "on A.tableName COLLATE DATABASE_DEFAULT = B.isPrinted COLLATE DATABASE_DEFAULT and CAST(A.t_date AS datetime) < CAST(B.datePrinted AS datetime)"

        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim openOrdersList As New List(Of openOrders)

        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                Dim openOrderItem = New openOrders()
                openOrderItem.TableNameProperty = sqlReader("tableName")
                openOrderItem.MinuteDifferenceProperty = sqlReader("timeDifference")
                openOrderItem.OrderIDProperty = CInt(sqlReader("timeDifference"))
                If sqlReader("isPrinted") = "" Then
                    openOrderItem.isPrintedProperty = 0
                Else
                    openOrderItem.isPrintedProperty = 1
                End If
                openOrdersList.Add(openOrderItem)
            End While
        Catch ex As Exception
            errorDAO.insertError("A26 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (openOrdersList)
    End Function

    ''' <summary>
    ''' Lists visible orders whose net total still exceeds their non-Account payments by more than
    ''' 0.5, regardless of date. Only those whose notes contain "TAKEAWAY:" are kept, and that
    ''' filter runs in code rather than SQL.
    ''' </summary>
    Public Function getOpenTakeawayOrders() As List(Of openOrders) Implements orderDAO.getOpenTakeawayOrders
        Dim sqlQuery As String = ""
        sqlQuery = "Select t_orderID, CAST(t_orderNotes as varchar(250)) as tableName, DATEDIFF(minute, t_date ,{fn NOW()}) as timeDifference from orders where t_orderID in (Select A.t_orderID from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5) "

        Dim sqlCommand = New SqlClient.SqlCommand(sqlQuery, DBConnection)
        Dim sqlReader As SqlClient.SqlDataReader
        Dim openOrdersList As New List(Of openOrders)

        Try
            sqlCommand.Connection.Open()
            sqlReader = sqlCommand.ExecuteReader
            While sqlReader.Read
                If sqlReader("tableName").ToString.Contains("TAKEAWAY:") Then
                    Dim openOrderItem = New openOrders()
                    openOrderItem.TableNameProperty = sqlReader("tableName")
                    ' The display ID keeps at most three digits. Under 1000 it is unchanged; 1234
                    ' becomes "234", 12345 becomes "345", and a six-digit ID such as 123456
                    ' becomes "456".
                    If sqlReader("t_orderID") < 1000 Then
                        openOrderItem.OrderIDProperty = sqlReader("t_orderID")
                    ElseIf sqlReader("t_orderID") <= 99999 Then
                        If sqlReader("t_orderID") < 10000 Then
                            openOrderItem.OrderIDProperty = CStr(sqlReader("t_orderID")).ToString.Substring(1, 3)
                        Else
                            openOrderItem.OrderIDProperty = CStr(sqlReader("t_orderID")).ToString.Substring(2, 3)
                        End If
                    Else
                        openOrderItem.OrderIDProperty = CStr(sqlReader("t_orderID")).ToString.Substring(3, 3)
                    End If
                    openOrderItem.MinuteDifferenceProperty = sqlReader("timeDifference")
                    ' The full order ID is kept separately, because the shortened display ID can
                    ' repeat across orders.
                    openOrderItem.theOrderIDProperty = sqlReader("t_orderID")
                    openOrdersList.Add(openOrderItem)
                End If
            End While
        Catch ex As Exception
            errorDAO.insertError("A27 " & ex.Message)
        Finally
            sqlCommand.Connection.Close()
        End Try
        Return (openOrdersList)
    End Function
End Class
End Namespace
