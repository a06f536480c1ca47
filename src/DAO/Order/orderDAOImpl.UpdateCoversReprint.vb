' Runs single-statement SQL against the orders, payments, order item, product, reprint and tap
' tables to adjust order totals, find the newest item row of an order, get printer routing for
' newly added items, read and change a table's covers, log and list reprints, store tap details
' and count payments. Each method opens the shared DBConnection, runs its command, and closes the
' connection in Finally, so these calls must run one after another on that connection. Caught
' errors are logged through errorDAO.insertError with a short code prefix, and the method then
' returns its starting value. An ID taken from updateOrderGetLastItemID before new items are added
' fits the startingID filter of getOrderItems_partTwo, so only later rows are read.
' addRePrintTable returns the header ID that addRePrintInvoices stores and getReprintByID reads
' back.
Imports System.Data.SqlClient
Imports JALRATIX.Common.Constants
Imports JALRATIX.DAO.simplyTouchForTakeaway
Namespace DAO.Order
Partial Public Class orderDAOImpl
    Implements orderDAO
    ''' <summary>
    ''' Adds the given amounts to the stored totals instead of replacing them, so a t_gst of 5 with
    ''' gst 1.5 becomes 6.5, and negative arguments subtract. Returns the number of rows updated,
    ''' which is 0 when no order has that ID.
    ''' </summary>
    Function updateOrder(ByVal orderID As Integer, ByVal gst As Double, ByVal discount As Double, ByVal orderTotal As Double, ByVal given As Double) As Integer
        Dim sqlCmd As New SqlCommand()
        sqlCmd.CommandText = "update [orders] set [t_gst] = t_gst + " & gst & ", [t_discount] = t_discount + " & discount & ", [t_orderTotal] = t_orderTotal + " & orderTotal & ", [t_given] = t_given + " & given & " where t_orderID = " & orderID & ""
        sqlCmd.Connection = DBConnection
        Try
            DBConnection.Open()
            ' Returning inside Try still runs Finally, so the connection is closed after the row
            ' count has been taken.
            Return sqlCmd.ExecuteNonQuery()
        Catch sqlEx As SqlException
            errorDAO.insertError("A54 " & sqlEx.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Sorting by ID descending with top 1 gives the highest orderItemsTemp ID for the order, so
    ''' the loop runs at most once. The result stays 0 when the order has no temp items.
    ''' </summary>
    Function updateOrderGetLastItemID(ByVal orderID As Integer) As Integer
        Dim sqlQuery As String
        sqlQuery = "Select top 1 ID from orderItemsTemp where t_orderID = " & orderID & " order by ID desc"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim reader As SqlDataReader
        Dim itemID As Integer = 0
        Try
            sqlCmd.Connection.Open()
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                itemID = reader("ID")
            End While
        Catch ex As Exception
            errorDAO.insertError("A55 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return itemID
    End Function

    ''' <summary>
    ''' Adds paid to t_paid on every payments row of the order. With two rows holding 10 and 20 and
    ''' paid 5, they become 15 and 25 and the result is 2.
    ''' </summary>
    Function updateOrderPayment(ByVal orderID As Integer, ByVal paid As Double) As Integer
        Dim sqlCmd As New SqlCommand()
        sqlCmd.CommandText = "update [payments] set [t_paid] = t_paid + " & paid & " where t_orderID = " & orderID & ""
        sqlCmd.Connection = DBConnection
        Try
            DBConnection.Open()
            Return sqlCmd.ExecuteNonQuery()
        Catch sqlEx As SqlException
            errorDAO.insertError("A56 " & sqlEx.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as updateOrderGetLastItemID, but against orderItems instead of orderItemsTemp,
    ''' and errors are logged under A57.
    ''' </summary>
    Function updateOrderGetLastItemID_2(ByVal orderID As Integer) As Integer
        Dim sqlQuery As String
        sqlQuery = "Select top 1 ID from orderItems where t_orderID = " & orderID & " order by ID desc"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim reader As SqlDataReader
        Dim itemID As Integer = 0
        Try
            sqlCmd.Connection.Open()
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                itemID = reader("ID")
            End While
        Catch ex As Exception
            errorDAO.insertError("A57 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return itemID
    End Function


    ''' <summary>
    ''' Returns one DTO per distinct visible product (t_show = 1) found among the order's
    ''' orderItemsTemp rows with ID above startingID, not one per item row, so three rows of one
    ''' product give a single entry. Null category and printer flags are read as 0 through isNull.
    ''' </summary>
    Function getOrderItems_partTwo(ByVal orderID As Integer, ByVal startingID As Integer) As List(Of DTO.Order.orderItemsDTO) Implements orderDAO.getOrderItems_partTwo
        Dim sqlQuery As String = "SELECT t_category, t_productID, isNull(t_itemCategory,0) as t_itemCategory, isNull(t_sentToPrinter,0) as t_sentToPrinter, isNull(t_sentToPrinterBar,0) as t_sentToPrinterBar, isNull(t_sentToPrinterPizza,0) as t_sentToPrinterPizza , isNull(t_sentToPrinter_a,0) as t_sentToPrinter_a, isNull(t_sentToPrinter_b,0) as t_sentToPrinter_b, isNull(t_sentToPrinter_c,0) as t_sentToPrinter_c, isNull(t_sentToPrinter_d,0) as t_sentToPrinter_d, isNull(t_sentToPrinter_e,0) as t_sentToPrinter_e FROM [dbo].[products] where t_show = 1 and t_productID in (select distinct t_productID from [orderItemsTemp] where t_orderID = " & orderID & " and ID > " & startingID & ")"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim itemDTOList As New List(Of DTO.Order.orderItemsDTO)
        Dim itemDTO As DTO.Order.orderItemsDTO
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                itemDTO = New DTO.Order.orderItemsDTO
                itemDTO.t_productIDProperty = reader("t_productID")
                ' The product category text is kept in t_amtaIncGst_Property, and the
                ' business-specific check below compares it against category names.
                itemDTO.t_amtaIncGst_Property = reader("t_category")
                itemDTO.t_itemCategoryProperty = reader("t_itemCategory")
                itemDTO.t_sendToPrinterProperty = reader("t_sentToPrinter")
                itemDTO.T_sentToPrinterBarProperty = reader("t_sentToPrinterBar")
                itemDTO.T_sentToPrinterPizzaProperty = reader("t_sentToPrinterPizza")
                itemDTO.t_printerAProperty = reader("t_sentToPrinter_a")
                itemDTO.t_printerBProperty = reader("t_sentToPrinter_b")
                itemDTO.t_printerCProperty = reader("t_sentToPrinter_c")
                itemDTO.t_printerDProperty = reader("t_sentToPrinter_d")
                itemDTO.t_printerEProperty = reader("t_sentToPrinter_e")
                itemDTOList.Add(itemDTO)
            End While
        Catch ex As Exception
            errorDAO.insertError("A58 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        ' Any exception in this block is ignored, for example ToUpper on a Nothing business name,
        ' and the list is returned as it was read.
        Try
            ' Runs only for one business, matched case-insensitively, and only when
            ' checkOrderTableOrTA gives 1 or 2. A result of 0 leaves every flag as read.
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("THE HOLD") Then
                If checkOrderTableOrTA(orderID) = 0 Then
                Else
                    For i As Integer = 0 To itemDTOList.Count - 1 Step 1
                        ' Products in any of these ten food categories keep their bar printer
                        ' flag. Every other category has it cleared, so those items are not routed
                        ' to the bar printer.
                        If itemDTOList(i).t_amtaIncGst_Property = "01- Lunch" Or itemDTOList(i).t_amtaIncGst_Property = "Burgers" Or itemDTOList(i).t_amtaIncGst_Property = "Burgers $10 Flags" Or itemDTOList(i).t_amtaIncGst_Property = "Burgers Vegan" Or itemDTOList(i).t_amtaIncGst_Property = "Condiments" Or itemDTOList(i).t_amtaIncGst_Property = "Dessert" Or itemDTOList(i).t_amtaIncGst_Property = "Food" Or itemDTOList(i).t_amtaIncGst_Property = "Mains" Or itemDTOList(i).t_amtaIncGst_Property = "Sides" Or itemDTOList(i).t_amtaIncGst_Property = "Sides Vegan" Then
                        Else
                            itemDTOList(i).T_sentToPrinterBarProperty = 0
                        End If
                    Next
                End If
            End If
        Catch ex As Exception

        End Try
        Return itemDTOList
    End Function

    ''' <summary>
    ''' Classifies an order by its notes text. A note containing "TABLE:" gives 1 only when the
    ''' whole note is exactly 10 characters ("TABLE: 123" gives 1, "TABLE: 12" gives 0). A note
    ''' containing "TAKEAWAY:" without "TABLE:" gives 2. A missing row, any other note or an error
    ''' gives 0.
    ''' </summary>
    Public Function checkOrderTableOrTA(ByVal orderID As Integer) As Integer
        Dim sqlQuery As String = "SELECT t_orderNotes FROM orders where t_orderID = " & orderID
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim onlyIfPaidValue As Integer = 0
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()

            While reader.Read()

                ' "TABLE:" is checked first, so a note holding both markers never gives 2.
                If reader("t_orderNotes").ToString().Contains("TABLE:") Then
                    If reader("t_orderNotes").ToString().Length = 10 Then
                        onlyIfPaidValue = 1
                    Else
                        onlyIfPaidValue = 0
                    End If
                ElseIf reader("t_orderNotes").ToString().Contains("TAKEAWAY:") Then
                    onlyIfPaidValue = 2
                End If

            End While
        Catch ex As Exception
            errorDAO.insertError("A58 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return onlyIfPaidValue
    End Function

    ''' <summary>
    ''' Picks today's visible order whose notes exactly equal tableName and whose amount still owed,
    ''' total minus discount minus non-Account payments, is above 0.5. The lowest order ID wins. A
    ''' total of 50 with discount 5 and 44.6 paid leaves 0.4 and is skipped, while 44 paid leaves 1
    ''' and qualifies.
    ''' </summary>
    Function getCoversByTable(ByVal tableName As String) As Integer
        Dim sqlQuery As String = "Select top 1 A.numberOfPeople from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = @tableName" & " and year(t_date) = " & Now.Year & " and month(t_date) = " & Now.Month & " and day(t_date) = " & Now.Day & ") A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 order by A.t_orderID asc"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        ' A Nothing table name is sent as an empty string.
        sqlCmd.Parameters.AddWithValue("@tableName", If(tableName, ""))
        Dim returnNumberOfPeople As Integer = 0
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                ' A null numberOfPeople cannot convert to Integer, so the exception handler
                ' returns 0.
                returnNumberOfPeople = reader("numberOfPeople")
            End While
        Catch ex As Exception
            returnNumberOfPeople = 0
            errorDAO.insertError("A59 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return returnNumberOfPeople
    End Function
    ''' <summary>
    ''' Returns the number of rows changed. When no unpaid order matches today, the subquery yields
    ''' NULL, no row matches, and the result is 0.
    ''' </summary>
    Function updateCoversByTable(ByVal tableName As String, ByVal newCovers As Integer) As Integer
        Dim sqlCmd As New SqlCommand()
        ' This chooses the order the same way as getCoversByTable, including the filter for today,
        ' so the order updated is the one whose covers getCoversByTable returns.
        sqlCmd.CommandText = "update orders set numberOfPeople = " & newCovers & " where t_orderID = (Select top 1 A.t_orderID from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = @tableName and year(t_date) = @year and month(t_date) = @month and day(t_date) = @day) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 order by A.t_orderID asc)"
        sqlCmd.Parameters.AddWithValue("@tableName", If(tableName, ""))
        ' The date parts here are parameters, while getCoversByTable puts them into its query
        ' text. Both come from the client's current date.
        sqlCmd.Parameters.AddWithValue("@year", Now.Year)
        sqlCmd.Parameters.AddWithValue("@month", Now.Month)
        sqlCmd.Parameters.AddWithValue("@day", Now.Day)
        sqlCmd.Connection = DBConnection
        Try
            DBConnection.Open()
            Return sqlCmd.ExecuteNonQuery()
        Catch sqlEx As SqlException
            errorDAO.insertError("A60 " & sqlEx.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Inserts a reprint header with the staff ID and name from frmMain, the table name and the
    ''' server's current time. It returns the new identity read from scope_identity in the same
    ''' batch, or 0 on failure. Single quotes in the text values are doubled so they stay inside the
    ''' SQL literals.
    ''' </summary>
    Function addRePrintTable(ByVal tableName As String, ByVal theCount As Integer) As Integer
        Dim sqlQuery As String = "insert into reprintTable (t_staff, t_staffName, t_table, t_count, t_date) values (" & frmMain.theStaffID & ", '" & frmMain.theStaffName.Replace("'", "''") & "','" & tableName.Replace("'", "''") & "'," & theCount & ", {fn now()}); select scope_identity() as ID;"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim returnID As Integer = 0
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                returnID = reader("ID")
            End While
        Catch ex As Exception
            errorDAO.insertError("A61 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return returnID
    End Function

    ''' <summary>
    ''' Builds one batch with one insert per invoice and runs it in a single call. The result is the
    ''' total of rows inserted, so three invoices give 3. Repeated invoice numbers are inserted
    ''' again.
    ''' </summary>
    Function addRePrintInvoices(ByVal tableID As Integer, ByVal allInvoices As List(Of Integer)) As Integer
        Dim StrQry As String = ""
        For i As Integer = 0 To allInvoices.Count - 1 Step 1
            StrQry = StrQry & " insert into reprintInvoices (tableID, t_invoice) values (" & tableID & ", " & allInvoices(i) & ");"
        Next
        ' An empty list returns 0 without opening the connection.
        If StrQry = "" Then Return 0
        Dim sqlCmd As New SqlCommand
        sqlCmd.CommandText = StrQry
        sqlCmd.Connection = DBConnection
        Try
            DBConnection.Open()
            Return sqlCmd.ExecuteNonQuery()
        Catch sqlEx As SqlException
            errorDAO.insertError("A62 " & sqlEx.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns at most 2000 reprint headers, newest first.
    ''' </summary>
    Function searchReprint() As List(Of DTO.Order.rePrintDTO)
        Dim sqlQuery As String = String.Empty
        If invoiceDTO.t_businessNameProperty.ToUpper().Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper().Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper().Contains("NEPTUNE ") Then
            ' For the three business names, shift managers and users with the Staff,
            ' StaffWithAllowRights or NoSale role see only today's reprints. Other users and all
            ' other businesses see the full history.
            If isShiftManager = 1 Or isAdmin = Common.Enums.User.Staff Or isAdmin = Common.Enums.User.StaffWithAllowRights Or isAdmin = Common.Enums.User.NoSale Then
                sqlQuery = "Select top 2000 ID, t_staffName, t_table, t_count, t_date from reprintTable where year(t_date) = " & Now.Year & " and month(t_date) = " & Now.Month & " and day(t_date) = " & Now.Day & " order by ID desc"

            Else
                sqlQuery = "Select top 2000 ID, t_staffName, t_table, t_count, t_date from reprintTable order by ID desc"
            End If
        Else
            sqlQuery = "Select top 2000 ID, t_staffName, t_table, t_count, t_date from reprintTable order by ID desc"
        End If

        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim prdDTOList As New List(Of DTO.Order.rePrintDTO)
        Dim taxDTO As DTO.Order.rePrintDTO
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                taxDTO = New DTO.Order.rePrintDTO
                taxDTO.IDProperty = reader("ID")
                taxDTO.t_countProperty = reader("t_count")
                ' The long date format drops the time of day, so reprints from one day show the
                ' same date text.
                taxDTO.t_dateProperty = FormatDateTime(reader("t_date"), DateFormat.LongDate)
                taxDTO.t_staffProperty = reader("t_staffName")
                taxDTO.t_tableProperty = reader("t_table")
                prdDTOList.Add(taxDTO)
            End While
        Catch ex As Exception
            errorDAO.insertError("A63 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return prdDTOList
    End Function

    ''' <summary>
    ''' Distinct removes repeated invoice numbers that addRePrintInvoices stored under the header.
    ''' An unknown ID gives an empty list.
    ''' </summary>
    Function getReprintByID(ByVal ID As Integer) As List(Of Integer)
        Dim sqlQuery As String = "select distinct t_invoice from reprintInvoices where tableID = " & ID & ""
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim allInvoices As New List(Of Integer)
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                allInvoices.Add(reader("t_invoice"))
            End While
        Catch ex As Exception
            errorDAO.insertError("A64 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return allInvoices
    End Function


    ''' <summary>
    ''' Has no declared return type, so it returns the affected row count as Object. Tap name and
    ''' number go in as parameters, with Nothing sent as an empty string.
    ''' </summary>
    Function addTapDetails(ByVal tableNumber As Integer, ByVal tapName As String, ByVal tapNumber As String)

        Dim sqlCmd As New SqlCommand()
        sqlCmd.CommandText = " insert into tapDetails (tableNumber, tapName, tapNumber, t_date) values (" & tableNumber & ", @tapName, @tapNumber, {fn now()})"
        sqlCmd.Parameters.AddWithValue("@tapName", If(tapName, ""))
        sqlCmd.Parameters.AddWithValue("@tapNumber", If(tapNumber, ""))
        sqlCmd.Connection = DBConnection
        Try
            DBConnection.Open()
            Return sqlCmd.ExecuteNonQuery()
        Catch sqlEx As SqlException
            errorDAO.insertError("A65 " & sqlEx.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest tap row for the table dated today or yesterday by client date. With
    ''' nameOrNumber 1 the result is the name alone. Any other value gives name and number joined by
    ''' a space, so "Card" and "1234" give "Card 1234". The result is empty when no row matches.
    ''' </summary>
    Function getTapDetails(ByVal tableNumber As Integer, ByVal nameOrNumber As Integer) As String
        Dim sqlQuery As String = "Select top 1 tapName, tapNumber from tapDetails where tableNumber = " & tableNumber & " and ((year(t_date) = " & Now.Year & " and month(t_date) = " & Now.Month & " and day(t_date) = " & Now.Day & ") or (year(t_date) = " & Now.AddDays(-1).Year & " and month(t_date) = " & Now.AddDays(-1).Month & " and day(t_date) = " & Now.AddDays(-1).Day & "))  order by ID desc"
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim returnName As String = ""
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                If nameOrNumber = 1 Then
                    returnName = reader("tapName")
                Else
                    returnName = reader("tapName") & " " & reader("tapNumber")
                End If
            End While
        Catch ex As Exception
            ' Assigning 0 to the String makes the error result "0", which differs from the empty
            ' string returned when there is no row.
            returnName = 0
            errorDAO.insertError("A66 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return returnName
    End Function

    ''' <summary>
    ''' Counts payment rows other than Account for the order, not amounts. Any such row, even one
    ''' with zero paid, makes the result above 0.
    ''' </summary>
    Function isTakeawayPaid(ByVal orderID As Integer) As Integer
        Dim sqlQuery As String = "Select count(*) as totalCount from payments where t_paymentMethod <> 'Account' and t_orderID = " & orderID & ""
        Dim sqlCmd As New SqlCommand(sqlQuery, DBConnection)
        Dim paymentCount As Integer = 0
        Try
            sqlCmd.Connection.Open()
            Dim reader As SqlDataReader
            reader = sqlCmd.ExecuteReader()
            While reader.Read()
                paymentCount = reader("totalCount")
            End While
        Catch ex As Exception
            paymentCount = 0
            errorDAO.insertError("A67 " & ex.Message)
        Finally
            sqlCmd.Connection.Close()
        End Try
        Return paymentCount
    End Function
End Class
End Namespace
