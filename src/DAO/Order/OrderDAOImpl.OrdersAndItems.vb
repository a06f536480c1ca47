' Reads orders and their line items from SQL Server into orderDTO and orderItemsDTO objects, and
' runs caller-supplied update SQL. Each method builds its SQL text, opens the shared DBConnection,
' maps reader columns onto DTO properties, and closes the connection in Finally. Exceptions that a
' method catches are logged through errorDAO with a short tag, so the caller gets an empty or
' partial list, a zero order ID or a zero row count instead of an exception. Order totals come
' back as total minus discount. The two item queries that join products replace a line's
' description with the product's invoice name and drop marker lines.
Imports JALRATIX.Common
Imports JALRATIX.DTO.Order
Imports JALRATIX.Utilities
Namespace DAO.Order
Partial Public Class orderDAOImpl
    Implements JALRATIX.DAO.Order.orderDAO

    ''' <summary>
    ''' Returns the visible orders of one customer, newest first, each with its outstanding balance.
    ''' When searchOption is anything other than "Show All", only orders having an item whose
    ''' description contains searchQuery are returned. A nonzero unpaidOnly keeps only orders that
    ''' still owe money.
    ''' </summary>
    Public Function searchCustomerOrders(ByVal searchQuery As String, ByVal searchOption As String, ByVal customerID As Integer, ByVal unpaidOnly As Integer) As List(Of orderDTO) Implements orderDAO.searchCustomerOrders

        Dim sql As String = ""
        If searchOption = "Show All" Then
            ' Remaining is (total minus discount) minus every payment except 'Account' ones. For
            ' example, a total of 50 with a discount of 5, a cash payment of 20 and an Account
            ' payment of 10 gives 45 - 20 = 25. Subquery C restricts the rows to the customer, and
            ' A restricts them to orders with t_show = 1.
            sql = "Select A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining " & _
                    "from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders where t_customerID = " & customerID & ") C " & _
                    "where A.t_orderID = C.t_orderID order by A.t_orderID desc"
        Else
            ' Same query as above, except C also requires at least one orderItems row whose t_dsca
            ' contains the search text. The text is bound as a parameter and concatenated into the
            ' LIKE pattern inside SQL.
            sql = "Select A.*, (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining " & _
                    "from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders where t_customerID = " & customerID & " and t_orderID in (SELECT [t_orderID] FROM [orderItems] where t_dsca like '%' + @searchQuery + '%')) C " & _
                    "where A.t_orderID = C.t_orderID order by A.t_orderID desc"
        End If


        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)
        ' Nothing is replaced by an empty string so the parameter always has a value. An empty
        ' query gives the pattern '%%', which matches any non-null description. The "Show All" SQL
        ' does not reference the parameter.
        command.Parameters.AddWithValue("@searchQuery", If(searchQuery, ""))

        Dim list As List(Of orderDTO) = New List(Of orderDTO)

        Try
            command.Connection.Open()
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            While reader.Read()
                Dim order As orderDTO = New orderDTO()
                ' The customer name and the formatted remaining balance are carried in the
                ' staff-string and given-string properties. OrderTotalStringProperty holds total
                ' minus discount, formatted as currency for the current culture.
                order.t_orderIDProperty = reader.Item("t_orderID")
                order.t_staffStringProperty = reader.Item("t_customer").ToString
                order.OrderTotalStringProperty = String.Format("{0:C}", CDbl(reader.Item("t_orderTotal")))
                order.t_givenStringProperty = String.Format("{0:C}", CDbl(reader.Item("remaining")))
                order.DateStringProperty = FormatDateTime(reader.Item("t_date"), DateFormat.LongDate)

                ' NOTE: 20 JAN 2015 ADDED TO LET SETTLEMENT KNOW IF ORDER IS PAID OR NOT.
                order.t_orderTotalProperty = reader.Item("remaining")

                ' With unpaidOnly = 0 every row is kept. Any other value keeps only rows with
                ' remaining > 0, so fully paid orders (0) and overpaid orders (negative) are both
                ' left out.
                If unpaidOnly = 0 Then
                    list.Add(order)
                Else
                    If reader.Item("remaining") > 0 Then
                        list.Add(order)
                    End If
                End If

            End While

        Catch ex As Exception
            ' On failure the rows read so far are still returned, because the list is built up
            ' incrementally.
            errorDAO.insertError("A8 " & ex.Message)
        Finally
            ' Finally runs even when Open failed. The methods here share the one connection, so
            ' calls on it must not overlap; opening an already open connection throws.
            command.Connection.Close()
        End Try

        Return list

    End Function


    ''' <summary>
    ''' Returns the five visible orders with the highest t_orderID, carrying the given, change and
    ''' net total amounts as currency strings.
    ''' </summary>
    Public Function getLatestOrders() As List(Of orderDTO) Implements orderDAO.getLatestOrders

        ' ISNULL on t_orderTotal-t_discount turns the whole difference into 0 when either column
        ' is null.
        Dim sql As String = "SELECT top 5 isnull([t_orderID], '0') as [t_orderID],isnull([t_given], '0') as [t_given],isnull([t_change], '0') as [t_change],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal],[t_date] " & _
                              "FROM [orders] where t_show = 1 order by t_orderID desc"

        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)

        Dim list As List(Of orderDTO) = New List(Of orderDTO)

        Try
            command.Connection.Open()
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            While reader.Read()
                Dim order As orderDTO = New orderDTO()
                order.t_orderIDProperty = reader.Item("t_orderID")
                order.t_givenStringProperty = String.Format("{0:C}", CDbl(reader.Item("t_given")))
                order.t_changeStringProperty = String.Format("{0:C}", CDbl(reader.Item("t_change")))
                order.OrderTotalStringProperty = String.Format("{0:C}", CDbl(reader.Item("t_orderTotal")))
                list.Add(order)
            End While

        Catch ex As Exception
            errorDAO.insertError("A9 " & ex.Message)
        Finally
            command.Connection.Close()
        End Try

        Return list

    End Function

    ''' <summary>
    ''' Runs the SQL text passed in, exactly as given, and returns the number of affected rows that
    ''' ExecuteNonQuery reports.
    ''' </summary>
    Public Function updateBulkStock(ByVal t_sql As String) As Integer Implements orderDAO.updateBulkStock
        Dim t_numberOfRowsUpdated As Integer
        Dim StgCommand As New SqlClient.SqlCommand()
        StgCommand.CommandText = t_sql
        StgCommand.Connection = DBConnection

        Try
            DBConnection.Open()
            ' Only SqlException is caught. In that case the count stays at the Integer default of
            ' 0. Other exceptions propagate after Finally closes the connection.
            t_numberOfRowsUpdated = StgCommand.ExecuteNonQuery()
        Catch e As SqlClient.SqlException
            errorDAO.insertError("A10 " & e.Message)
        Finally
            StgCommand.Connection.Close()
        End Try
        Return t_numberOfRowsUpdated
    End Function

    ''' <summary>
    ''' Loads a single order by ID, with nulls replaced by defaults, and rewrites takeaway notes for
    ''' display. A t_orderIDProperty of 0 tells the caller that no row was found or that the read
    ''' failed.
    ''' </summary>
    Public Function getOrders(ByVal orderID As Integer) As orderDTO Implements orderDAO.getOrders

        Dim sql As String = "SELECT top 1 isnull(t_driver, '0') as t_driver, isnull([t_customerID], '0') as [t_customerID],isnull([numberOfPeople], '0') as [numberOfPeople],isnull([t_soldTo1], '') as [t_soldTo1],isnull([t_change], '0') as [t_change], isnull([t_orderID], '0') as [t_orderID],isnull([t_customer], '') as [t_customer], isnull([t_discount], '0') as [t_discount],isnull(t_orderTotal-t_discount, '0') as [t_orderTotal]," & _
                              "isnull([t_staffString], '') as [t_staffString], isnull([t_given], '0') as [t_given],[t_date], " & _
                              "isnull([t_gst], '0') as [t_gst],isnull([t_orderNotes], '') as [t_orderNotes],isnull([t_deliveredTo1], '') as t_deliveredTo1,isnull([t_deliveredTo2], '') as t_deliveredTo2,isnull([t_deliveredTo3], '') as t_deliveredTo3 " & _
                              "FROM [orders] where t_orderID = " & orderID & " order by t_orderID desc"

        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)


        Dim order As orderDTO = New orderDTO()
        Dim reader As SqlClient.SqlDataReader


        Try
            command.Connection.Open()
            reader = command.ExecuteReader()
            ' Preset to 0 so that an ID matching no row leaves the returned DTO marked as not
            ' found.
            order.t_orderIDProperty = 0
            While reader.Read()
                order.t_orderIDProperty = reader.Item("t_orderID")
                order.t_customerProperty = reader.Item("t_customer")
                ' The customer ID is stored as a string, while the raw column is still used below
                ' for the numeric comparison.
                order.t_customerIDProperty = CStr(reader.Item("t_customerID"))
                order.t_discountProperty = reader.Item("t_discount")
                order.t_orderTotalProperty = reader.Item("t_orderTotal")
                order.t_staffStringProperty = reader.Item("t_staffString")
                order.t_givenProperty = reader.Item("t_given")
                order.t_dateProperty = reader.Item("t_date")
                order.t_gstProperty = reader.Item("t_gst")
                order.t_orderNotesProperty = reader.Item("t_orderNotes")
                order.t_changeProperty = reader.Item("t_change")
                order.t_deliveredTo1Property = reader.Item("t_deliveredTo1")
                order.t_deliveredTo2Property = reader.Item("t_deliveredTo2")
                order.t_deliveredTo3Property = reader.Item("t_deliveredTo3")
                order.t_soldTo1Property = reader.Item("t_soldTo1")
                order.NumberOfPeopleProperty = reader.Item("numberOfPeople")

                Dim t_name As String = ""
                ' Only customers whose ID is above 1001 get their name appended to the takeaway
                ' note. t_name starts with a space, so for example " Sam".
                If reader.Item("t_customerID") > 1001 Then
                    t_name = " " & reader.Item("t_customer")
                End If

                ' Any exception in this block, such as a short note or a null business name,
                ' leaves t_orderNotesProperty as read from the row. Such exceptions are not
                ' logged.
                Try
                    If Not order.t_orderNotesProperty.Trim() = "" Then
                        ' Applies to trimmed notes that contain "TAKEAWAY: " but are not exactly
                        ' "TAKEAWAY: 100". Contains is used rather than StartsWith, yet the number
                        ' is always taken from character 10, right after the 10-character prefix.
                        If Not order.t_orderNotesProperty.Trim() = "TAKEAWAY: 100" And order.t_orderNotesProperty.Trim().Contains("TAKEAWAY: ") Then
                            ' Takes two characters and converts them to Integer. "TAKEAWAY: 07"
                            ' gives 7 and is rebuilt as "TAKEAWAY: 07", or "TAKEAWAY: 07 Sam" for
                            ' customer 1500 named Sam. "TAKEAWAY: 12" becomes "TAKEAWAY: 012".
                            ' "TAKEAWAY: 5" is too short, so Substring throws and the note is kept
                            ' unchanged.
                            Dim t_tempTA As Integer = order.t_orderNotesProperty.Trim().Substring(10, 2)
                            order.t_orderNotesProperty = "TAKEAWAY: 0" & t_tempTA & t_name
                        ElseIf order.t_orderNotesProperty.Trim() = "TAKEAWAY: 100" Then
                            ' When the invoice business name contains this marker, a named
                            ' customer replaces the 100 entirely, giving "TAKEAWAY:  Sam" with two
                            ' spaces because t_name begins with one. Without a name the note stays
                            ' "TAKEAWAY: 100".
                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNENOR") Then
                                If Not t_name.ToUpper().Trim() = "" Then
                                    order.t_orderNotesProperty = "TAKEAWAY: " & t_name
                                Else
                                    order.t_orderNotesProperty = "TAKEAWAY: 100"
                                End If
                            Else
                                ' Every other business keeps the 100 and appends the name, for
                                ' example "TAKEAWAY: 100 Sam".
                                order.t_orderNotesProperty = "TAKEAWAY: 100" & t_name
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try

                ' Read outside the inner Try, so the driver is set even when the note rewrite
                ' failed.
                order.t_driverProperty = reader.Item("t_driver")

            End While

        Catch ex As Exception
            errorDAO.insertError("A11 " & ex.Message)
            ' The ID is reset so a partly filled DTO is still reported as not found.
            order.t_orderIDProperty = 0
        Finally
            command.Connection.Close()
        End Try

        Return order

    End Function

    ''' <summary>
    ''' Returns the lines of one order whose ID is greater than startingID, in ID order. A
    ''' startingID of 0 returns every line with a positive ID, and a higher value returns only lines
    ''' added after that one.
    ''' </summary>
    Public Function getOrderItems(ByVal orderID As Integer, ByVal startingID As Integer) As List(Of orderItemsDTO) Implements orderDAO.getOrderItems

        ' The inner join with products that have t_show = 1 drops lines whose product is hidden or
        ' missing. Printer flags come from the product and default to 0. A null line tax defaults
        ' to 10.
        Dim sql As String = "Select A.t_product_invoice, A.t_sentToPrinter_a, A.t_sentToPrinter_b, A.t_sentToPrinter_c, A.t_sentToPrinter_d, A.t_sentToPrinter_e, A.t_sentToPrinter, A.t_sentToPrinterBar, A.t_sentToPrinterPizza, B.* from (SELECT isNull(t_sentToPrinter_e,0) as t_sentToPrinter_e, isNull(t_sentToPrinter_d,0) as t_sentToPrinter_d, isNull(t_sentToPrinter_c,0) as t_sentToPrinter_c, isNull(t_sentToPrinter_b,0) as t_sentToPrinter_b, isNull(t_sentToPrinter_a,0) as t_sentToPrinter_a, t_productID, isNull(t_sentToPrinter,0) as t_sentToPrinter, isNull(t_sentToPrinterBar,0) as t_sentToPrinterBar, isNull(t_sentToPrinterPizza,0) as t_sentToPrinterPizza, isnull(t_product_invoice, '') as t_product_invoice FROM [dbo].[products] where t_show = 1) A, (SELECT [ID],isnull([t_tax], '10') as [t_tax],isnull([t_orderID], '0') as [t_orderID],isnull([t_productID], '0') as [t_productID],isnull([t_dsca], '') as [t_dsca],isnull([t_qana], '0') as [t_qana],isnull([t_amta], '0') as [t_amta],isnull([t_copr], '0') as [t_copr] FROM [orderItems] where t_orderID = " & orderID & " and ID > " & startingID & ") B where A.t_productID = B.t_productID order by B.ID asc"

        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)

        Dim list As List(Of orderItemsDTO) = New List(Of orderItemsDTO)

        Try
            command.Connection.Open()
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            While reader.Read()
                Dim orderItems As orderItemsDTO = New orderItemsDTO()
                orderItems.t_amtaProperty = reader.Item("t_amta")
                orderItems.t_coprProperty = reader.Item("t_copr")
                ' A non-empty product invoice name replaces the line's own description.
                If reader.Item("t_product_invoice") <> "" Then
                    orderItems.t_dscaProperty = reader.Item("t_product_invoice")
                Else
                    orderItems.t_dscaProperty = reader.Item("t_dsca")
                End If

                orderItems.t_orderIDProperty = reader.Item("t_orderID")
                orderItems.t_productIDProperty = reader.Item("t_productID")
                orderItems.t_qanaProperty = reader.Item("t_qana")
                orderItems.t_taxProperty = reader.Item("t_tax")
                orderItems.t_sendToPrinterProperty = reader.Item("t_sentToPrinter")
                orderItems.T_sentToPrinterBarProperty = reader.Item("t_sentToPrinterBar")
                orderItems.T_sentToPrinterPizzaProperty = reader.Item("t_sentToPrinterPizza")
                orderItems.t_printerAProperty = reader.Item("t_sentToPrinter_a")
                orderItems.t_printerBProperty = reader.Item("t_sentToPrinter_b")
                orderItems.t_printerCProperty = reader.Item("t_sentToPrinter_c")
                orderItems.t_printerDProperty = reader.Item("t_sentToPrinter_d")
                orderItems.t_printerEProperty = reader.Item("t_sentToPrinter_e")

                ' Six marker descriptions are left out of the list. The test runs after the
                ' invoice-name substitution, so a line with a marker t_dsca is kept if its product
                ' has an invoice name, and any line whose product invoice name equals a marker is
                ' dropped.
                If Not orderItems.t_dscaProperty = "All together" And Not orderItems.t_dscaProperty = "= = = = = = =" And Not orderItems.t_dscaProperty = "@@@@@@@" And Not orderItems.t_dscaProperty = "= = = = Automatic = = = =" And Not orderItems.t_dscaProperty = "HOLD" And Not orderItems.t_dscaProperty = "Halal meal only" Then
                    list.Add(orderItems)
                End If

            End While

        Catch ex As Exception
            errorDAO.insertError("A12 " & ex.Message)
        Finally
            command.Connection.Close()
        End Try

        Return list

    End Function
    ''' <summary>
    ''' Returns the non-zero-quantity lines of several orders in a single query, with the same
    ''' invoice-name substitution and marker filtering as getOrderItems. Only the main, bar and
    ''' pizza printer flags are mapped.
    ''' </summary>
    Public Function getMultiOrderItems(ByVal listOfInvoices As List(Of Integer)) As List(Of orderItemsDTO) Implements orderDAO.getMultiOrderItems

        Dim t_invoices As String = "( "

        ' Builds an OR chain; for orders 3 and 8 it is "( t_orderID = 3 or t_orderID = 8 )". With
        ' an empty list the condition is "(  )", the query cannot run, and the Catch leaves the
        ' list empty.
        For i As Integer = 0 To listOfInvoices.Count - 1
            If i = 0 Then
                t_invoices &= "t_orderID = " + listOfInvoices.Item(i).ToString() + ""
            Else
                t_invoices &= " or t_orderID = " + listOfInvoices.Item(i).ToString() + ""
            End If
        Next

        ' The parentheses are needed because AND binds tighter than OR. Without them, "t_qana <> 0
        ' and t_orderID = 3 or t_orderID = 8" would let zero-quantity lines of order 8 through.
        t_invoices &= " )"


        Dim sql As String = "Select A.t_product_invoice, A.t_sentToPrinter, A.t_sentToPrinterBar, A.t_sentToPrinterPizza, B.* from (SELECT t_productID, isNull(t_sentToPrinter,0) as t_sentToPrinter, isNull(t_sentToPrinterBar,0) as t_sentToPrinterBar, isNull(t_sentToPrinterPizza,0) as t_sentToPrinterPizza, isnull(t_product_invoice, '') as t_product_invoice FROM [dbo].[products] where t_show = 1) A, (SELECT [ID],isnull([t_tax], '10') as [t_tax],isnull([t_orderID], '0') as [t_orderID],isnull([t_productID], '0') as [t_productID],isnull([t_dsca], '') as [t_dsca],isnull([t_qana], '0') as [t_qana],isnull([t_amta], '0') as [t_amta],isnull([t_copr], '0') as [t_copr] FROM [orderItems] where t_qana <> 0 and " & t_invoices & ") B where A.t_productID = B.t_productID order by B.ID asc"

        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)

        Dim list As List(Of orderItemsDTO) = New List(Of orderItemsDTO)

        Try
            command.Connection.Open()
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            While reader.Read()
                Dim orderItems As orderItemsDTO = New orderItemsDTO()
                orderItems.t_amtaProperty = reader.Item("t_amta")
                orderItems.t_coprProperty = reader.Item("t_copr")
                If reader.Item("t_product_invoice") <> "" Then
                    orderItems.t_dscaProperty = reader.Item("t_product_invoice")
                Else
                    orderItems.t_dscaProperty = reader.Item("t_dsca")
                End If

                orderItems.t_orderIDProperty = reader.Item("t_orderID")
                orderItems.t_productIDProperty = reader.Item("t_productID")
                orderItems.t_qanaProperty = reader.Item("t_qana")
                orderItems.t_taxProperty = reader.Item("t_tax")
                orderItems.t_sendToPrinterProperty = reader.Item("t_sentToPrinter")
                orderItems.T_sentToPrinterBarProperty = reader.Item("t_sentToPrinterBar")
                orderItems.T_sentToPrinterPizzaProperty = reader.Item("t_sentToPrinterPizza")

                If Not orderItems.t_dscaProperty = "All together" And Not orderItems.t_dscaProperty = "= = = = = = =" And Not orderItems.t_dscaProperty = "@@@@@@@" And Not orderItems.t_dscaProperty = "= = = = Automatic = = = =" And Not orderItems.t_dscaProperty = "HOLD" And Not orderItems.t_dscaProperty = "Halal meal only" Then
                    list.Add(orderItems)
                End If

            End While

        Catch ex As Exception
            errorDAO.insertError("A14 " & ex.Message)
        Finally
            command.Connection.Close()
        End Try

        Return list

    End Function
    ''' <summary>
    ''' Reads lines of one order from orderItemsTemp with ID above startingID, including the P1 to
    ''' P20 columns. There is no product join, so descriptions are not replaced, no lines are
    ''' filtered out, and the order of the rows is not fixed by the query.
    ''' </summary>
    Public Function getOrderItemsToPrint(ByVal orderID As Integer, ByVal startingID As Integer) As List(Of orderItemsDTO)

        Dim sql As String = "SELECT [ID],isnull([t_tax], '10') as [t_tax],isnull([t_orderID], '0') as [t_orderID],isnull([t_productID], '0') as [t_productID],isnull([t_dsca], '') as [t_dsca],isnull([t_qana], '0') as [t_qana],isnull([t_amta], '0') as [t_amta],isnull([t_copr], '0') as [t_copr], " & _
                          "isnull([P1], '0') as [P1],isnull([P2], '0') as [P2],isnull([P3], '0') as [P3],isnull([P4], '0') as [P4],isnull([P5], '0') as [P5],isnull([P6], '0') as [P6],isnull([P7], '0') as [P7],isnull([P8], '0') as [P8],isnull([P9], '0') as [P9],isnull([P10], '0') as [P10],isnull([P11], '0') as [P11],isnull([P12], '0') as [P12],isnull([P13], '0') as [P13],isnull([P14], '0') as [P14],isnull([P15], '0') as [P15],isnull([P16], '0') as [P16],isnull([P17], '0') as [P17],isnull([P18], '0') as [P18],isnull([P19], '0') as [P19],isnull([P20], '0') as [P20] " & _
                          "FROM [orderItemsTemp] where t_orderID = " & orderID & " and ID > " & startingID & ""

        Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, DBConnection)

        Dim list As List(Of orderItemsDTO) = New List(Of orderItemsDTO)

        Try
            command.Connection.Open()
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            While reader.Read()
                Dim orderItems As orderItemsDTO = New orderItemsDTO()
                orderItems.t_amtaProperty = reader.Item("t_amta")
                orderItems.t_coprProperty = reader.Item("t_copr")
                orderItems.t_dscaProperty = reader.Item("t_dsca")
                orderItems.t_orderIDProperty = reader.Item("t_orderID")
                orderItems.t_productIDProperty = reader.Item("t_productID")
                orderItems.t_qanaProperty = reader.Item("t_qana")
                orderItems.t_taxProperty = reader.Item("t_tax")
                orderItems.P1_Property = reader.Item("P1")
                orderItems.P2_Property = reader.Item("P2")
                orderItems.P3_Property = reader.Item("P3")
                orderItems.P4_Property = reader.Item("P4")
                orderItems.P5_Property = reader.Item("P5")
                orderItems.P6_Property = reader.Item("P6")
                orderItems.P7_Property = reader.Item("P7")
                orderItems.P8_Property = reader.Item("P8")
                orderItems.P9_Property = reader.Item("P9")
                orderItems.P10_Property = reader.Item("P10")
                orderItems.P11_Property = reader.Item("P11")
                orderItems.P12_Property = reader.Item("P12")
                orderItems.P13_Property = reader.Item("P13")
                orderItems.P14_Property = reader.Item("P14")
                orderItems.P15_Property = reader.Item("P15")
                orderItems.P16_Property = reader.Item("P16")
                orderItems.P17_Property = reader.Item("P17")
                orderItems.P18_Property = reader.Item("P18")
                orderItems.P19_Property = reader.Item("P19")
                orderItems.P20_Property = reader.Item("P20")

                ' Without the products join these flags and the category are set to 0 explicitly,
                ' so every returned line carries zero printer routing.
                orderItems.t_sendToPrinterProperty = 0
                orderItems.T_sentToPrinterBarProperty = 0
                orderItems.T_sentToPrinterPizzaProperty = 0
                orderItems.t_printerAProperty = 0
                orderItems.t_printerBProperty = 0
                orderItems.t_printerCProperty = 0
                orderItems.t_printerDProperty = 0
                orderItems.t_printerEProperty = 0
                orderItems.t_itemCategoryProperty = 0

                list.Add(orderItems)

            End While

        Catch ex As Exception
            errorDAO.insertError("A12 " & ex.Message)
        Finally
            command.Connection.Close()
        End Try

        Return list

    End Function

End Class
End Namespace
