' Stores and reads orders, order items and payments in SQL Server for the point-of-sale screens.
' Every method uses the one DBConnection field: it opens the connection before its command and
' closes it in a Finally block, so one instance must not run two calls at once. Database errors
' are not passed to callers. They are written through errorDAO with a short code prefix, and the
' method returns its default result, either zero or the rows read so far. createOrder returns the
' new order ID that order items and payments then carry, and addPayment keeps the last order ID
' and amount in Constants so that the next payment can be compared against them.
Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Order
Imports JALRATIX.Common

Namespace DAO.Order
    Partial Public Class orderDAOImpl : Implements orderDAO

        ''' <summary>
        ''' Receives the coded error messages from every method's Catch block. Each message starts
        ''' with a prefix such as A1 or A6 that shows which method failed.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        ''' <summary>
        ''' One connection per instance, built from the configured connection string. It is opened
        ''' and closed around each command rather than held open.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' Inserts one payment row stamped with the server's current time, the logged-in staff ID
        ''' and the configured cash drawer, and returns the row count from ExecuteNonQuery. The
        ''' result is 1 when the row is stored and 0 when the insert failed and was logged.
        ''' </summary>
        Function addPayment(ByVal payment As paymentDTO, ByVal voucherID As String) As Integer Implements orderDAO.addPayment
            Dim drawerName As String = ""
            Dim insCashDrawer As Integer
            ' A missing drawer setting becomes an empty string, so the @cashDrawer parameter
            ' always holds a string value.
            If Constants.optionsDTO.T_cashDrawerProperty Is Nothing Then
                drawerName = ""
            Else
                drawerName = Constants.optionsDTO.T_cashDrawerProperty
            End If

            '//////////////////////////////////////////////////////////////////////////////////////
            'Start validating input data
            '//////////////////////////////////////////////////////////////////////////////////////
            Try
                ' Rounds only for voucher payments, for example 10.456 becomes 10.46. In VB a
                ' Nothing voucherID compares equal to "", so a null voucher also skips the
                ' rounding.
                If voucherID <> "" Then
                    payment.paidProperty = Math.Round(payment.paidProperty, 2)
                End If
            Catch ex As Exception

            End Try

            '//////////////////////////////////////
            'End validating input data
            '//////////////////////////////////////
            Dim paymentCmd As New Data.SqlClient.SqlCommand
            ' {fn now()} is an ODBC escape that the server evaluates, so the paid date comes from
            ' the database clock, not the till's clock.
            paymentCmd.CommandText = "insert into [payments] ([t_orderID], [t_paid], [t_datePaid], [t_paymentMethod], cashDrawer, paidBy, t_voucherID) " & _
                                                        "values (@orderID, @paid, {fn now()}, @paymentMethod, @cashDrawer, @paidBy, @voucherID)"
            paymentCmd.Parameters.AddWithValue("@orderID", payment.t_orderIDProperty)
            paymentCmd.Parameters.AddWithValue("@paid", payment.paidProperty)
            paymentCmd.Parameters.AddWithValue("@paymentMethod", payment.t_paymentMethodProperty)
            paymentCmd.Parameters.AddWithValue("@paidBy", frmMain.theStaffID)
            paymentCmd.Parameters.AddWithValue("@cashDrawer", drawerName)
            ' A Nothing voucher is stored as an empty string instead of being left as a null
            ' parameter.
            paymentCmd.Parameters.AddWithValue("@voucherID", If(voucherID, ""))

            paymentCmd.Connection = DBConnection
            Try
                DBConnection.Open()
                insCashDrawer = paymentCmd.ExecuteNonQuery
            Catch e As SqlException
                ' Only SqlException is caught here. Any other exception still closes the
                ' connection in Finally and then reaches the caller.
                errorDAO.insertError("A1 " & e.Message)
            Finally
                paymentCmd.Connection.Close()
            End Try
            ' Runs even if the insert failed. Any method whose upper-cased text contains ACCOUNT,
            ' such as "Account" or "On Account", skips the duplicate check and leaves the
            ' last-payment values unchanged.
            If Not payment.t_paymentMethodProperty.Replace("'", "''").ToUpper.Contains("ACCOUNT") Then
                ' Flags a payment whose order ID and amount match the previous non-account payment
                ' exactly. For example, two payments of 20.5 for order 105 in a row match, while
                ' 20.5 followed by 20.49 does not.
                If payment.t_orderIDProperty = Constants.lastOrderID And payment.paidProperty = Constants.lastTotal Then
                    ' The warning appears only for a business whose name contains a specific
                    ' marker. The payment row has already been inserted either way.
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("X23 ") Then
                        MsgBox("Jordan, we have noticed that Order ID " & Constants.lastOrderID & " has had a duplicate payment entry of $" & Constants.lastTotal & ". If this is a mistake, please delete this order all together and reprocess payment, otherwise your end of day report will not match.")
                    End If
                End If
                ' The values are recorded after the comparison, so each payment is checked against
                ' the one before it and not against itself.
                Constants.lastOrderID = payment.t_orderIDProperty
                Constants.lastTotal = payment.paidProperty
            End If
            Try
                ' This test is an exact, case-sensitive match on "Account". A method such as
                ' "ACCOUNT" passes the check on the line above but still clears the print logs
                ' here.
                If payment.t_paymentMethodProperty <> "Account" Then
                    ' Clears the order's print-log entries, passing an empty table name. Any
                    ' exception is swallowed, so it cannot change the returned count.
                    deletePrintLogs("", payment.t_orderIDProperty)
                End If
            Catch ex As Exception

            End Try

            Return insCashDrawer
        End Function

        ''' <summary>
        ''' Returns the payments for one order in the order they were inserted (ascending ID). An
        ''' order with no payments gives an empty list.
        ''' </summary>
        Function getPayments(ByVal t_orderID As Integer) As List(Of paymentDTO) Implements orderDAO.getPayments
            ' The ISNULL defaults keep the casts below from meeting DBNull on paid, order ID and
            ' method. t_datePaid has no default.
            Dim query As String = "SELECT [ID] as [t_ID], isnull([t_orderID], '0') as [t_orderID],isnull([t_paid], '0') as [t_paid],[t_datePaid],isnull([t_paymentMethod], '') as [t_paymentMethod] FROM [payments] where t_orderID = " & t_orderID & " order by ID ASC"
            Dim select_orderCommand As New Data.SqlClient.SqlCommand(query, DBConnection)
            Dim theReader As SqlDataReader
            Dim theList As New List(Of paymentDTO)
            Try
                select_orderCommand.Connection.Open()
                theReader = select_orderCommand.ExecuteReader
                While theReader.Read
                    Dim theData As New paymentDTO
                    theData.paidProperty = CDbl(theReader("t_paid"))
                    ' A NULL t_datePaid makes CDate throw. The exception is logged as A2 and the
                    ' method returns only the payments read before that row.
                    theData.t_datePaidProperty = CDate(theReader("t_datePaid"))
                    theData.t_IDProperty = CInt(theReader("t_ID"))
                    theData.t_orderIDProperty = CInt(theReader("t_orderID"))
                    theData.t_paymentMethodProperty = CStr(theReader("t_paymentMethod"))
                    theList.Add(theData)
                End While
            Catch ex As Exception
                errorDAO.insertError("A2 " & ex.Message)
            Finally
                select_orderCommand.Connection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Sends one batch that deletes billPrintLog rows whose tableName equals the order notes,
        ''' inserts the order row, and selects SCOPE_IDENTITY(). It returns the new order ID, or 0
        ''' if the batch failed.
        ''' </summary>
        Function createOrder(ByVal order As orderDTO) As Integer Implements orderDAO.createOrder
            Dim query As String = "Delete from billPrintLog where tableName = @tableName; insert into [orders] (t_customer, t_staff, t_staffString, t_soldTo1, t_soldTo2, t_soldTo3, t_deliveredTo1, t_deliveredTo2, t_deliveredTo3, t_orderNotes, t_gst, t_discount, t_orderTotal, t_date, t_given, t_change, t_customerID, numberOfPeople, t_driver, t_show) values (@customer, @staff, " & _
                                                                "@staffString, @soldTo1, @soldTo2, @soldTo3, @deliveredTo1, @deliveredTo2, @deliveredTo3, @orderNotes, " & _
                                                                "@gst, @discount, @orderTotal, {fn now()}, @given, @change, @customerID, @numberOfPeople, @driver, @show); select scope_identity() as t_orderID;" 'new SQL function to return new ID in MS 2008
            Dim insert_orderCommand As New SqlCommand(query, DBConnection)
            ' The print-log table name comes from the order notes, the same value that is bound to
            ' @orderNotes below.
            insert_orderCommand.Parameters.AddWithValue("@tableName", order.t_orderNotesProperty)
            insert_orderCommand.Parameters.AddWithValue("@customer", order.t_customerProperty)
            insert_orderCommand.Parameters.AddWithValue("@staff", order.t_staffProperty)
            insert_orderCommand.Parameters.AddWithValue("@staffString", order.t_staffStringProperty)
            insert_orderCommand.Parameters.AddWithValue("@soldTo1", order.t_soldTo1Property)
            insert_orderCommand.Parameters.AddWithValue("@soldTo2", order.t_soldTo2Property)
            insert_orderCommand.Parameters.AddWithValue("@soldTo3", order.t_soldTo3Property)
            insert_orderCommand.Parameters.AddWithValue("@deliveredTo1", order.t_deliveredTo1Property)
            insert_orderCommand.Parameters.AddWithValue("@deliveredTo2", order.t_deliveredTo2Property)
            insert_orderCommand.Parameters.AddWithValue("@deliveredTo3", order.t_deliveredTo3Property)
            insert_orderCommand.Parameters.AddWithValue("@orderNotes", order.t_orderNotesProperty)
            insert_orderCommand.Parameters.AddWithValue("@gst", order.t_gstProperty)
            insert_orderCommand.Parameters.AddWithValue("@discount", order.t_discountProperty)
            insert_orderCommand.Parameters.AddWithValue("@orderTotal", order.t_orderTotalProperty)
            insert_orderCommand.Parameters.AddWithValue("@given", order.t_givenProperty)
            insert_orderCommand.Parameters.AddWithValue("@change", order.t_changeProperty)
            insert_orderCommand.Parameters.AddWithValue("@customerID", order.t_customerIDProperty)
            insert_orderCommand.Parameters.AddWithValue("@numberOfPeople", order.NumberOfPeopleProperty)
            insert_orderCommand.Parameters.AddWithValue("@driver", order.t_driverProperty)
            insert_orderCommand.Parameters.AddWithValue("@show", order.t_showProperty)

            ' Stays 0 unless the identity row is read, so callers can treat 0 as "order not
            ' created".
            Dim t_orderID As Integer = 0
            Dim theReader As SqlDataReader
            Try
                insert_orderCommand.Connection.Open()
                ' The DELETE and INSERT statements produce no result sets, so the reader's first
                ' result is the identity SELECT.
                theReader = insert_orderCommand.ExecuteReader
                While theReader.Read
                    ' SCOPE_IDENTITY() returns a decimal, and CInt turns it into the integer ID.
                    ' It only sees identities created in this batch's scope.
                    t_orderID = CInt(theReader("t_orderID"))
                End While
            Catch e As Exception
                errorDAO.insertError("A3 " & e.Message)
            Finally
                insert_orderCommand.Connection.Close()
            End Try

            Return t_orderID
        End Function

        ''' <summary>
        ''' Builds one parameterised batch: rows from orderItemsNew go into orderItemsTemp with the
        ''' P1 to P20 columns, and rows from orderItems go into orderItems with the seven base
        ''' columns. It returns the total rows inserted, for example 3 + 2 = 5.
        ''' </summary>
        Function createOrderItems(ByVal orderItems As List(Of orderItemsDTO), ByVal orderItemsNew As List(Of orderItemsDTO)) As Integer Implements orderDAO.createOrderItems
            Dim createOrderItemsCMD As New Data.SqlClient.SqlCommand
            Dim query, query2 As String
            query = ""
            query2 = ""
            For i As Integer = 0 To orderItemsNew.Count - 1
                ' Parameter names combine a list prefix, the item index and the column index. For
                ' example, the second new item's fifth value is @n1_4. The n and o prefixes keep
                ' the names of the two lists from clashing.
                Dim n As String = "@n" & i & "_"
                Dim item As orderItemsDTO = orderItemsNew(i)
                ' The order of the values must match the column list in the INSERT below, because
                ' the parameters are matched to columns by position.
                Dim values() As Object = {item.t_orderIDProperty, item.t_productIDProperty, item.t_dscaProperty, item.t_qanaProperty, item.t_amtaProperty, item.t_coprProperty, item.t_taxProperty, _
                                          item.P1_Property, item.P2_Property, item.P3_Property, item.P4_Property, item.P5_Property, item.P6_Property, item.P7_Property, item.P8_Property, item.P9_Property, item.P10_Property, _
                                          item.P11_Property, item.P12_Property, item.P13_Property, item.P14_Property, item.P15_Property, item.P16_Property, item.P17_Property, item.P18_Property, item.P19_Property, item.P20_Property}
                Dim names As New List(Of String)
                For j As Integer = 0 To values.Length - 1
                    names.Add(n & j)
                    ' Each new item adds 27 parameters and each old item adds 7. SQL Server
                    ' accepts at most 2100 parameters per command, so, for example, 78 new items
                    ' (2106 parameters) fail and are logged as A4.
                    createOrderItemsCMD.Parameters.AddWithValue(n & j, values(j))
                Next
                query = query & "insert into [orderItemsTemp] (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax,P1,P2,P3,P4,P5,P6,P7,P8,P9,P10,P11,P12,P13,P14,P15,P16,P17,P18,P19,P20) values (" & String.Join(",", names) & "); "
            Next

            For i As Integer = 0 To orderItems.Count - 1
                Dim o As String = "@o" & i & "_"
                Dim item As orderItemsDTO = orderItems(i)
                ' Only the first seven fields are sent for orderItems. The P columns are written
                ' to the temp table only.
                Dim values() As Object = {item.t_orderIDProperty, item.t_productIDProperty, item.t_dscaProperty, item.t_qanaProperty, item.t_amtaProperty, item.t_coprProperty, item.t_taxProperty}
                Dim names As New List(Of String)
                For j As Integer = 0 To values.Length - 1
                    names.Add(o & j)
                    createOrderItemsCMD.Parameters.AddWithValue(o & j, values(j))
                Next
                query2 = query2 & "insert into [orderItems] (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (" & String.Join(",", names) & "); "
            Next

            ' Both inserts run in one batch, and the extra semicolon between them is an empty
            ' statement.
            createOrderItemsCMD.CommandText = query & ";" & query2 & ""
            createOrderItemsCMD.Connection = DBConnection
            Dim inserted As Integer
            Try
                DBConnection.Open()
                ' Returns the sum of the row counts from every INSERT in the batch. An exception
                ' leaves inserted at its default of 0.
                inserted = createOrderItemsCMD.ExecuteNonQuery
            Catch e As SqlException
                errorDAO.insertError("A4 " & e.Message)
            Finally
                createOrderItemsCMD.Connection.Close()
            End Try

            Return inserted
        End Function

        ''' <summary>
        ''' Picks one of six fixed queries by the exact option text. All of them show only t_show =
        ''' 1 orders, newest first, with the total net of discount. Any other option leaves the
        ''' query empty, the command then fails, and an empty list is logged and returned.
        ''' </summary>
        Function searchOrder(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO) Implements orderDAO.searchOrder
            Dim query As String = ""
            If searchOption = "Order ID" Then
                ' LIKE turns the integer order ID into text, so "12" matches 12, 112 and 1203.
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile],isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where [t_orderID] like '%' + @searchQuery + '%' and t_show = 1 order by t_orderID desc"
            ElseIf searchOption = "Product Description" Then
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile],isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where t_show = 1 and t_orderID in (select t_orderID from orderItems where t_dsca like '%' + @searchQuery + '%') order by t_orderID desc"
            ElseIf searchOption = "Order Notes" Then
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile],isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where [t_orderNotes] like '%' + @searchQuery + '%' COLLATE SQL_Latin1_General_CP1_CI_AS and t_show = 1 order by t_orderID desc"
            ElseIf searchOption = "Company Name" Then
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile],isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where [t_customer] like '%' + @searchQuery + '%' and t_show = 1 order by t_orderID desc"
            ElseIf searchOption = "Show All" Then
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile], isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where t_show = 1 order by t_orderID desc"
            ElseIf searchOption = "Show All Today" Then
                ' Today is taken from the till's clock (Now), not the server's. The order date is
                ' compared field by field on year, month and day.
                query = "SELECT isnull(t_driver, 0) as t_driver, isnull(t_deliveredTo1, '') as t_deliveredTo1, isnull([t_orderNotes], '') as [t_orderNotes], isnull([fromMobile], '0') as [fromMobile], isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer],isnull([t_staffString], '') as [t_staffString],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] FROM [orders] where t_show = 1 and year(t_date) = " & Now.Year & " and month(t_date) = " & Now.Month & " and day(t_date) = " & Now.Day & " order by t_orderID desc"
            End If
            Dim select_orderCommand As New Data.SqlClient.SqlCommand(query, DBConnection)
            ' A null search term becomes "", so '%' + '' + '%' matches every row in the filtered
            ' queries.
            select_orderCommand.Parameters.AddWithValue("@searchQuery", If(searchQuery, ""))
            Dim theReader As SqlDataReader
            Dim theList As New List(Of orderDTO)
            Try
                select_orderCommand.Connection.Open()
                theReader = select_orderCommand.ExecuteReader
                While theReader.Read
                    Dim theData As New orderDTO
                    theData.t_orderIDProperty = CInt(theReader("t_orderID"))
                    ' The customer column shown in the list starts as the order notes, not
                    ' t_customer.
                    theData.t_customerProperty = CStr(theReader("t_orderNotes"))
                    ' For takeaway orders, the display name is the delivery line up to "- ". For
                    ' example, "Front - 123" becomes "Front ". A blank result falls back to the
                    ' notes.
                    If theData.t_customerProperty.Contains("TAKEAWAY: ") Then
                        If theReader("t_deliveredTo1").ToString.Contains("- ") Then
                            theData.t_customerProperty = theReader("t_deliveredTo1").ToString.Substring(0, theReader("t_deliveredTo1").ToString.IndexOf("- "))
                        Else
                            theData.t_customerProperty = CStr(theReader("t_deliveredTo1"))
                        End If
                        If theData.t_customerProperty.ToString.Trim = "" Then
                            theData.t_customerProperty = CStr(theReader("t_orderNotes"))
                        End If
                        ' t_driver is defaulted to 0 in SQL, so 0 means takeaway (T/A) and any
                        ' other value means delivery (DEL).
                        If theReader("t_driver") = 0 Then
                            theData.t_customerProperty = "T/A: " & theData.t_customerProperty
                        Else
                            theData.t_customerProperty = "DEL: " & theData.t_customerProperty
                        End If
                    End If
                    ' fromMobile defaults to 0. A value of 1 adds " (mobile)" after the staff
                    ' name.
                    If CInt(theReader("fromMobile")) = 1 Then
                        theData.t_staffStringProperty = CStr(theReader("t_staffString")) & " (mobile)"
                    Else
                        theData.t_staffStringProperty = CStr(theReader("t_staffString"))
                    End If

                    ' The amount is formatted as currency in the current culture, using the
                    ' discounted total from the query.
                    theData.OrderTotalStringProperty = String.Format("{0:C}", CDbl(theReader("t_orderTotal")))
                    ' Shows the long date, then the 12-hour time, for example "... at: 07:05 PM".
                    theData.DateStringProperty = FormatDateTime(CDate(theReader("t_date")), DateFormat.LongDate) & " at: " & CDate(theReader("t_date")).ToString("hh:mm tt")
                    theList.Add(theData)
                End While
            Catch ex As Exception
                errorDAO.insertError("A6 " & ex.Message)
            Finally
                select_orderCommand.Connection.Close()
            End Try
            Return theList
        End Function


        ''' <summary>
        ''' Lists orders with their balance. The remaining balance is the net total minus all
        ''' non-Account payments, so account charges still count as owing. For example, a total of
        ''' 50 with a discount of 5, a cash payment of 20 and an Account payment of 25 leaves 25.
        ''' </summary>
        Function searchUnpaidOrders(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO) Implements orderDAO.searchUnpaidOrders
            Dim query As String = ""
            If searchOption = "Order Notes" Then
                ' The orders table is joined to itself as C only to get each order's net total,
                ' because A.* holds the raw total.
                query = "Select A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining from (SELECT * FROM orders where t_show = 1 and t_orderNotes like '%' + @searchQuery + '%') A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID order by A.t_orderID desc"
            ElseIf searchOption = "Show All" Then
                ' Show All and Company Name return at most the 200 newest orders. The other
                ' options have no row limit.
                query = "Select top 200 A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID order by A.t_orderID desc"
            ElseIf searchOption = "Company Name" Then
                query = "Select top 200 A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and A.t_customer like '%' + @searchQuery + '%' order by A.t_orderID desc"
            Else
                ' Every other option, including "View All Orders", matches on order ID. An empty
                ' search term returns all shown orders.
                query = "Select A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining from (SELECT * FROM orders where t_show = 1 and t_orderID like '%' + @searchQuery + '%') A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID order by A.t_orderID desc"
            End If
            Dim select_orderCommand As New Data.SqlClient.SqlCommand(query, DBConnection)
            select_orderCommand.Parameters.AddWithValue("@searchQuery", If(searchQuery, ""))
            Dim theReader As SqlDataReader
            Dim theList As New List(Of orderDTO)
            Try
                select_orderCommand.Connection.Open()
                theReader = select_orderCommand.ExecuteReader
                While theReader.Read
                    Dim theData As New orderDTO
                    theData.t_orderIDProperty = CInt(theReader("t_orderID"))
                    ' The customer name goes into the staff-string field, and t_orderTotalProperty
                    ' below holds the remaining balance, not the order total.
                    theData.t_staffStringProperty = theReader("t_customer").ToString
                    theData.OrderTotalStringProperty = String.Format("{0:C}", CDbl(theReader("t_orderTotal")))
                    theData.t_givenStringProperty = String.Format("{0:C}", CDbl(theReader("remaining")))
                    theData.DateStringProperty = FormatDateTime(CDate(theReader("t_date")), DateFormat.LongDate)
                    theData.t_orderTotalProperty = CDbl(theReader("remaining"))
                    ' "View All Orders" keeps orders that are fully paid or overpaid. Every other
                    ' option keeps only orders whose remaining balance is above zero.
                    If searchOption = "View All Orders" Then
                        theList.Add(theData)
                    Else
                        If CDbl(theReader("remaining")) > 0 Then
                            theList.Add(theData)
                        End If
                    End If

                End While
            Catch ex As Exception
                ' A failure part-way through leaves the orders already added in the returned list.
                errorDAO.insertError("A7 " & ex.Message)
            Finally
                select_orderCommand.Connection.Close()
            End Try
            Return theList
        End Function
    End Class
End Namespace
