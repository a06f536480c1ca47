' Data-access methods for partial payments, bill-print logging, deletion logging, discount notes,
' open-table and open-takeaway counts, and takeaway number allocation, all run against the shared
' DBConnection. Every method builds one SqlCommand, opens the shared connection, runs it and
' closes it in Finally, so a call never leaves the connection open for the next one. When
' something fails, the exception message goes to errorDAO.insertError with a code prefix, and the
' method returns its default (0, an empty string or an empty list). Many queries share one test
' for an open order: t_orderTotal minus t_discount, minus the sum of non-'Account' payments, is
' more than 0.5.
Imports System.Data.SqlClient
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.simplyTouchForTakeaway


Namespace DAO.Order

    Partial Public Class orderDAOImpl
        Implements orderDAO

        ''' <summary>
        ''' Joins one INSERT per DTO into a single batch and sends it in one round trip. Each row
        ''' gets the current staff ID from frmMain and the server's own timestamp. ExecuteNonQuery
        ''' returns the rows affected across the batch, so three DTOs normally give 3.
        ''' </summary>
        Public Function addPartialPay(theIDs As List(Of partialPayDTO)) As Integer Implements orderDAO.addPartialPay
            Dim insertStatement As String = ""
            ' Each statement ends in "; " so the next one appends cleanly. t_show is always
            ' written as 1 here.
            For index As Integer = 0 To theIDs.Count - 1
                insertStatement = insertStatement & "insert into partialPay (t_paidBy, t_orderItemID, t_staffID, t_date, t_show) values (" &
                                    theIDs(index).t_paidByProperty & ", " & theIDs(index).t_IDProperty & ", " & frmMain.theStaffID & ", {fn now()}, 1); "
            Next
            Dim replaceCommand As New SqlCommand
            replaceCommand.CommandText = insertStatement
            replaceCommand.Connection = DBConnection

            ' Stays 0 if the batch throws a SqlException. Other exception types are not caught and
            ' reach the caller after Finally has closed the connection.
            Dim row As Integer
            Try
                DBConnection.Open()
                row = replaceCommand.ExecuteNonQuery()
            Catch sqlEX As SqlException
                errorDAO.insertError("A68 " & sqlEX.Message)
            Finally
                replaceCommand.Connection.Close()
            End Try

            Return row
        End Function

        ''' <summary>
        ''' Returns how many partialPay rows reference this order item, so callers can treat any
        ''' value above 0 as "already recorded". Returns 0 when there are none or the query fails.
        ''' </summary>
        Public Function isPartialPayIDExist(theID As Integer) As Integer Implements orderDAO.isPartialPayIDExist
            Dim selectStatement As String = "Select count(*) as totalCount from partialPay where t_orderItemID = " & theID
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim theCount As Integer
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                ' COUNT(*) always yields exactly one row, so the loop runs once.
                While customerResult.Read()
                    theCount = customerResult("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("A69 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return theCount
        End Function

        ''' <summary>
        ''' Writes a bill-print timestamp for a table name. Later checks compare against it:
        ''' getOpenTableCount joins on it, returnJalmedorUnpaidTables reads it, and deletePrintLogs
        ''' clears it.
        ''' </summary>
        Public Function addToPrintLog(tableName As String) As Integer Implements orderDAO.addToPrintLog
            Dim strUpdate As New SqlCommand()
            strUpdate.CommandText = " insert into billPrintLog (tableName, datePrinted) values (@tableName, {fn now()})"
            ' A Nothing table name is stored as an empty string, not as a database NULL.
            strUpdate.Parameters.AddWithValue("@tableName", If(tableName, String.Empty))

            strUpdate.Connection = DBConnection

            Dim row As Integer
            Try
                DBConnection.Open()
                row = strUpdate.ExecuteNonQuery()
            Catch sqlEX As SqlException

                errorDAO.insertError("A65 " & sqlEX.Message)

            Finally
                strUpdate.Connection.Close()

            End Try
            Return row
        End Function

        ''' <summary>
        ''' Assigns a customer to an existing order. Returns 1 when the order exists, and 0 when it
        ''' is absent or the update raises a SqlException.
        ''' </summary>
        Public Function updateOrderIDforCustomer(orderID As Integer, customerID As Integer) As Integer Implements orderDAO.updateOrderIDforCustomer
            Dim strUpdate As New SqlCommand()
            strUpdate.CommandText = "update orders set t_customerID = " & customerID & " where t_orderID = " & orderID

            strUpdate.Connection = DBConnection

            Dim row As Integer
            Try
                DBConnection.Open()
                row = strUpdate.ExecuteNonQuery()
            Catch sqlEX As SqlException

                errorDAO.insertError("A66 " & sqlEX.Message)

            Finally
                strUpdate.Connection.Close()

            End Try
            Return row
        End Function

        ''' <summary>
        ''' Records who deleted an order and why. The staff ID and name come from frmMain at call
        ''' time, and the timestamp comes from the database server.
        ''' </summary>
        Public Function recordDeleteLog(orderID As Integer, theReason As String) As Integer Implements orderDAO.recordDeleteLog
            Dim strUpdate As New SqlCommand()

            ' The staff name and the reason are passed as parameters, and a Nothing value is
            ' stored as an empty string.
            strUpdate.CommandText = "insert into deletedOrders (orderID, t_staff, t_staffName, t_date, t_notes) values (" &
                                        orderID & ", " & frmMain.theStaffID & ", @staffName, {fn now()}, @notes)"
            strUpdate.Parameters.AddWithValue("@staffName", If(frmMain.theStaffName, String.Empty))
            strUpdate.Parameters.AddWithValue("@notes", If(theReason, String.Empty))

            strUpdate.Connection = DBConnection

            Dim row As Integer
            Try
                DBConnection.Open()
                row = strUpdate.ExecuteNonQuery()
            Catch sqlEX As SqlException

                errorDAO.insertError("A67 " & sqlEX.Message)

            Finally
                strUpdate.Connection.Close()

            End Try
            Return row
        End Function

        ''' <summary>
        ''' Reads t_paidBy for an order item, with NULL mapped to 0. If several partialPay rows
        ''' match, the loop keeps the last one read. If none match, the method returns 0.
        ''' </summary>
        Public Function getPartialPaymentType(theID As Integer) As Integer Implements orderDAO.getPartialPaymentType
            Dim selectStatement As String = "Select isnull(t_paidBy, 0) as t_paidBy from partialPay where t_orderItemID = " & theID
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim theCount As Integer
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                While customerResult.Read()
                    theCount = customerResult("t_paidBy")
                End While
            Catch ex As Exception
                errorDAO.insertError("A68 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return theCount
        End Function

        ''' <summary>
        ''' Counts visible orders whose notes contain "TAKEAWAY:" and that are still open.
        ''' </summary>
        Public Function getOpenTakeawayCount() As Integer Implements orderDAO.getOpenTakeawayCount
            ' Example of the open test: total 20 with discount 2 and 17.60 paid in non-Account
            ' methods leaves 0.40, so the order is not counted; with 17.00 paid it leaves 1.00, so
            ' it is counted. Payments with method 'Account' never reduce the remaining balance.
            Dim selectStatement As String = "Select count(*) as totalCount from orders " &
                                            "where CAST(t_orderNotes as varchar(250)) like '%TAKEAWAY:%' " &
                                            "and t_orderID in (Select A.t_orderID from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5) "
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim theCount As Integer
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                While customerResult.Read()
                    theCount = customerResult("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("A70 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return theCount
        End Function

        ''' <summary>
        ''' Counts open dine-in tables. Orders are grouped by their full notes text, which acts as
        ''' the table name, and each group is represented by its lowest open order ID.
        ''' </summary>
        Public Function getOpenTableCount() As Integer Implements orderDAO.getOpenTableCount
            ' XX limits the groups to visible orders whose notes contain "TABLE:". B keeps each
            ' table name's billPrintLog row with the highest ID. B is left-joined, so a table
            ' counts whether or not a later print exists.
            Dim selectStatement As String = "Select count(*) as totalCount from (Select XX.t_date, DATEDIFF(minute, XX.t_date ,{fn NOW()}) as timeDifference, YY.tableName " &
            "from(select t_date, t_orderID from orders where CAST(t_orderNotes as varchar(250)) like '%TABLE:%' and t_show = 1) XX," &
            "((Select CAST(A.t_orderNotes as varchar(250)) as tableName, min(A.t_orderID) as t_orderID from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID " &
            "and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 " &
            "Group By CAST(A.t_orderNotes as varchar(250)))) YY where XX.t_orderID = YY.t_orderID) A " &
            "left join (SELECT DISTINCT ID, datePrinted, tableName as isPrinted FROM billPrintLog t1 WHERE ID IN (SELECT TOP 1 ID FROM billPrintLog t2 WHERE t2.tableName = t1.tableName ORDER BY ID DESC)) B " &
            "on A.tableName COLLATE DATABASE_DEFAULT = B.isPrinted COLLATE DATABASE_DEFAULT and CAST(A.t_date AS datetime) < CAST(B.datePrinted AS datetime)"

            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim theCount As Integer
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                While customerResult.Read()
                    theCount = customerResult("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("A71 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return theCount
        End Function

        ''' <summary>
        ''' Returns the tap name from the newest tapDetails row (highest ID) for the table number,
        ''' or an empty string if there is none.
        ''' </summary>
        Public Function getTapNameByTable(tableNumber As Integer) As String Implements orderDAO.getTapNameByTable
            Dim selectStatement As String = "select top 1 tapName from tapDetails where tableNumber = " & tableNumber & " order by ID desc"
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)
            Dim tapName As String = String.Empty
            Dim customerResult As SqlDataReader

            Try
                selectCmd.Connection.Open()
                customerResult = selectCmd.ExecuteReader()

                While customerResult.Read()
                    tapName = customerResult("tapName")
                End While
            Catch ex As Exception
                errorDAO.insertError("A72 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return tapName
        End Function

        ''' <summary>
        ''' Returns the lowest open, visible order ID whose notes exactly equal tableName. Returns 0
        ''' when no order matches.
        ''' </summary>
        Public Function getFirstOrderID(tableName As String) As Integer Implements orderDAO.getFirstOrderID
            ' TOP 1 with ascending order means the reader loop assigns at most once.
            Dim selectStatement As String = "Select top 1 A.t_orderID from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = @tableName) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 order by A.t_orderID asc"
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)
            selectCmd.Parameters.AddWithValue("@tableName", If(tableName, String.Empty))

            Dim theCount As Integer
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                While customerResult.Read()
                    theCount = customerResult("t_orderID")
                End While
            Catch ex As Exception
                errorDAO.insertError("A73 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return theCount
        End Function

        ''' <summary>
        ''' Writes the same discount note to every open, visible order that shares the given order's
        ''' notes text, that is, the whole table or takeaway group.
        ''' </summary>
        Public Function addOrderDiscountNote(t_orderID As Integer, orderNote As String) As Integer Implements orderDAO.addOrderDiscountNote
            Dim strUpdate As New SqlCommand()
            Dim strSQL As String = String.Empty

            ' Single quotes are doubled so the note stays inside the SQL literal, for example
            ' "Staff's" becomes 'Staff''s'. CR-LF pairs are removed, so the note is stored on one
            ' line.
            strSQL = "Update orders set t_discount_note = '" & orderNote.Replace("'", "''").Replace(vbCrLf, "") & "' where t_orderID in ("
            ' The inner subquery finds the notes of the given order. The update then reaches every
            ' sibling order with identical notes, including orders other than the given one.
            strSQL = strSQL & " Select A.t_orderID from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = (Select CAST(t_orderNotes as varchar(250)) from orders where t_orderID = '" & t_orderID & "')) A, "
            strSQL = strSQL & " (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C "
            strSQL = strSQL & " where A.t_orderID = C.t_orderID and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5)"

            strUpdate.CommandText = strSQL
            strUpdate.Connection = DBConnection

            Dim row As Integer
            Try
                DBConnection.Open()
                row = strUpdate.ExecuteNonQuery()
            Catch sqlEX As SqlException
                errorDAO.insertError("A74 " & sqlEX.Message)
            Finally
                strUpdate.Connection.Close()
            End Try
            Return row
        End Function

        ''' <summary>
        ''' Clears bill-print logs, either for the table of a given order or for a named table.
        ''' </summary>
        Public Function deletePrintLogs(tableName As String, orderID As Integer) As Integer Implements orderDAO.deletePrintLogs
            Dim strUpdate As New SqlCommand()
            ' With a positive orderID, the order's t_orderNotes is used as the LIKE pattern.
            ' Otherwise tableName must match exactly, and Nothing becomes an empty string.
            If (orderID > 0) Then
                strUpdate.CommandText = "Delete from billPrintLog where tableName like (Select t_orderNotes from orders where t_orderID = " & orderID & ")"
            Else
                strUpdate.CommandText = "Delete from billPrintLog where tableName = @tableName"
                strUpdate.Parameters.AddWithValue("@tableName", If(tableName, String.Empty))
            End If

            strUpdate.Connection = DBConnection

            Dim row As Integer
            Try
                DBConnection.Open()
                row = strUpdate.ExecuteNonQuery()
            Catch sqlEX As SqlException

                errorDAO.insertError("A75 " & sqlEX.Message)

            Finally
                strUpdate.Connection.Close()

            End Try
            Return row
        End Function

        ''' <summary>
        ''' Returns the part of an order's discount note after the first ":: " separator, or an
        ''' empty string if the order has no note.
        ''' </summary>
        Public Function returnDiscountNote(invoice As Integer) As String Implements orderDAO.returnDiscountNote
            Dim selectStatement As String = "Select isnull(t_discount_note, '') as t_discount_note from [orders] where t_orderID = " & invoice
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim theDiscountNote As String = String.Empty
            Try
                selectCmd.Connection.Open()
                Dim customerResult As SqlDataReader = selectCmd.ExecuteReader()
                While customerResult.Read()
                    theDiscountNote = customerResult("t_discount_note")
                End While
            Catch ex As Exception
                errorDAO.insertError("A76 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            ' Any exception from trimming is swallowed, and the unmodified note is returned.
            Try
                If (theDiscountNote.Trim <> "") Then
                    ' Example: "10% :: Loyalty" gives "Loyalty". With no ":: ", IndexOf is -1, so
                    ' the first two characters are dropped: "abcdef" gives "cdef". A one-character
                    ' note makes Substring throw, and the catch returns it unchanged.
                    theDiscountNote = theDiscountNote.Substring((theDiscountNote.ToString.IndexOf(":: ")) + 3, theDiscountNote.Length - (theDiscountNote.ToString.IndexOf(":: ") + 3))
                End If

            Catch ex As Exception

            End Try

            Return theDiscountNote
        End Function

        ''' <summary>
        ''' Lists table names from billPrintLog that were printed today and more than 60 seconds
        ''' ago. A table printed several times today appears once per log row.
        ''' </summary>
        Public Function returnJalmedorUnpaidTables() As List(Of String) Implements orderDAO.returnJalmedorUnpaidTables
            ' "Today" is built from the client's clock, while the 60-second gap uses the server's
            ' now(), so the two clocks must agree for the filter to behave.
            Dim selectStatement As String = "Select tableName from billPrintLog where year(datePrinted) = " & Year(Now()) & " and month(datePrinted) = " & Month(Now()) & " and day(datePrinted) = " & Now.Day & " and DATEDIFF(ss, datePrinted, {fn now()}) > 60"

            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim tables As New List(Of String)
            Dim bPrintLogResult As SqlDataReader
            Try
                selectCmd.Connection.Open()
                bPrintLogResult = selectCmd.ExecuteReader()
                While bPrintLogResult.Read()
                    tables.Add(bPrintLogResult("tableName"))
                End While
            Catch ex As Exception
                errorDAO.insertError("A77 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try
            Return tables
        End Function

        ''' <summary>
        ''' Returns remaining and total amounts for the open orders of one table or takeaway name.
        ''' Orders with 0.5 or less remaining are filtered out before grouping.
        ''' </summary>
        Public Function getRestaurantTotalOrderAnyDay(tableName As String, tableOrTakeaway As Integer) As List(Of paymentRestaurantDTO) Implements orderDAO.getRestaurantTotalOrderAnyDay
            Dim selectStatement As String = ""
            ' Mode 0 groups by order ID and gives one DTO per open order. Any other value groups
            ' by tableName, which yields at most one DTO because the rows are already filtered to
            ' that single name.
            If (tableOrTakeaway = 0) Then
                selectStatement = "Select X.t_orderID, sum(X.remaining) as totalRemaining, sum(orderTotal) as totalOrder from (Select A.t_orderID, CAST(A.t_orderNotes as varchar(250)) as tableName, C.t_orderTotal as orderTotal, " &
                                                    "(C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining " &
                                                    "from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = @tableName) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID) X " &
                                                    "where X.remaining > 0.5 group by X.t_orderID"
            Else
                selectStatement = "Select X.tableName, sum(X.remaining) as totalRemaining, sum(orderTotal) as totalOrder from (Select A.t_orderID, CAST(A.t_orderNotes as varchar(250)) as tableName, C.t_orderTotal as orderTotal, " &
                                                    "(C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining " &
                                                    "from (SELECT * FROM orders where t_show = 1 and CAST(t_orderNotes as varchar(250)) = @tableName) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID) X " &
                                                    "where X.remaining > 0.5 group by X.tableName"
            End If

            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)
            selectCmd.Parameters.AddWithValue("@tableName", If(tableName, String.Empty))

            Dim paymentResult As SqlDataReader
            Dim allPayments As New List(Of paymentRestaurantDTO)
            Dim RestaurantPayment As paymentRestaurantDTO
            Try
                selectCmd.Connection.Open()
                paymentResult = selectCmd.ExecuteReader()
                While paymentResult.Read()
                    RestaurantPayment = New paymentRestaurantDTO()
                    ' Only the grouping column for the chosen mode is read, so the other property
                    ' of the DTO is left at its default.
                    If (tableOrTakeaway = 0) Then
                        RestaurantPayment.OrderIDProperty = CInt(paymentResult("t_orderID"))
                    Else
                        RestaurantPayment.TableNameProperty = paymentResult("tableName")
                    End If

                    RestaurantPayment.OrderRemainingProperty = paymentResult("totalRemaining")
                    RestaurantPayment.orderTotalProperty = paymentResult("totalOrder")
                    allPayments.Add(RestaurantPayment)
                End While
            Catch ex As Exception
                errorDAO.insertError("A78 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return allPayments
        End Function

        ''' <summary>
        ''' Builds a user message listing the order IDs on open tables, in ascending order. It is
        ''' empty when nothing is open.
        ''' </summary>
        Public Function getOpenTableCountString() As String Implements orderDAO.getOpenTableCountString
            ' Orders are matched back through t_date rather than ID, so any order sharing a date
            ' value with a listed table's first order is also included.
            Dim selectStatement As String = "select t_orderID from orders where t_date in (Select t_date from (Select XX.t_date, DATEDIFF(minute, XX.t_date ,{fn NOW()}) as timeDifference, YY.tableName " &
            "from(select t_date, t_orderID from orders where CAST(t_orderNotes as varchar(250)) like '%TABLE:%' and t_show = 1) XX," &
            "((Select CAST(A.t_orderNotes as varchar(250)) as tableName, min(A.t_orderID) as t_orderID from (SELECT * FROM orders where t_show = 1) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID " &
            "and (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 " &
            "Group By CAST(A.t_orderNotes as varchar(250)))) YY where XX.t_orderID = YY.t_orderID) A " &
            "left join (SELECT DISTINCT ID, datePrinted, tableName as isPrinted FROM billPrintLog t1 WHERE ID IN (SELECT TOP 1 ID FROM billPrintLog t2 WHERE t2.tableName = t1.tableName ORDER BY ID DESC)) B " &
            "on A.tableName COLLATE DATABASE_DEFAULT = B.isPrinted COLLATE DATABASE_DEFAULT and CAST(A.t_date AS datetime) < CAST(B.datePrinted AS datetime)) " &
            "order by t_orderID ASC"

            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim aResult As SqlDataReader

            Dim theString As String = String.Empty
            Dim count As Integer = 0
            Try
                selectCmd.Connection.Open()
                aResult = selectCmd.ExecuteReader()

                ' The first ID starts the message and later IDs are appended after ", ". For
                ' example, 12 and 15 produce "Delete or Pay the following order(s): 12, 15".
                While aResult.Read()
                    If (count = 0) Then
                        theString = "Delete or Pay the following order(s): " & aResult("t_orderID")
                    Else
                        theString = theString + (", " & aResult("t_orderID"))
                    End If

                    count = count + 1
                End While
            Catch ex As Exception
                errorDAO.insertError("A79 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try
            Return theString

        End Function
        ''' <summary>
        ''' Picks a free takeaway number after theLastID, wrapping to the lowest free one. If no
        ''' number is free, it shows an error dialog and returns -1.
        ''' </summary>
        Public Function getNextAvailableTakeawayID(theLastID As Integer) As Integer Implements orderDAO.getNextAvailableTakeawayID
            Dim selectStatement As String = ""
            ' Loads every visible open order with its notes text, sorted by that text. Only
            ' takeaway entries are kept in the loop below.
            selectStatement = "Select t_orderID, CAST(t_orderNotes as varchar(250)) as tableName from orders A where t_show = 1 and ((t_orderTotal-t_discount) - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5 order by tableName ASC"
            Dim selectCmd As New SqlCommand(selectStatement, DBConnection)

            Dim aResult As SqlDataReader
            Dim listOfNames As New List(Of String)
            Dim nextID As New List(Of String)

            Dim orderID As Integer
            Try
                selectCmd.Connection.Open()
                aResult = selectCmd.ExecuteReader()

                While aResult.Read()
                    ' The match requires a space after the colon, unlike the "TAKEAWAY:" pattern
                    ' used in getOpenTakeawayCount.
                    If (aResult("tableName").ToString.Contains("TAKEAWAY: ")) Then
                        listOfNames.Add(aResult("tableName"))
                    End If

                End While

                ' The upper bound of the candidate range is 100, or 94 when the business name
                ' contains the listed text.
                Dim startNumber As Integer = 100
                If (JALRATIX.Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CYRAVIO")) Then
                    startNumber = 94
                End If

                ' Every number from 51 to startNumber inclusive whose "TAKEAWAY: n" label is not
                ' held by an open order goes into nextID, in ascending order.
                For index = 51 To startNumber
                    Dim isFound As Integer = 0
                    For looper = 0 To listOfNames.Count - 1
                        If listOfNames.Item(looper) = "TAKEAWAY: " & index Then
                            isFound = -1
                            Exit For
                        End If

                    Next
                    If (isFound = 0) Then
                        nextID.Add(index)
                    End If

                Next

                ' When every candidate is in use, the error dialog is shown modally, and -1 both
                ' marks the failure and skips the selection step.
                If (nextID.Count = 0) Then
                    frmError.lblError.Text = "We cannot allocate a Takeaway ID. Please ensure that (at least) Takeaway ID 100 is paid!" & vbCrLf & "(Click Pay Order, select ID 100, pay then restart ELRODEX POS)."
                    frmError.ShowDialog()
                    orderID = -1
                End If

                ' nextID holds strings, which are compared to theLastID numerically. Example: with
                ' 51, 52 and 54 open and theLastID 52, the free list starts with 53, so 53 is
                ' returned.
                If (orderID <> -1) Then
                    For index = 0 To nextID.Count - 1
                        If (nextID.Item(index) > theLastID) Then
                            orderID = nextID.Item(index)
                            Exit For
                        End If
                    Next

                    ' When no free number is above theLastID, orderID is still 0 and wraps to the
                    ' smallest free number. For example, with free numbers 53 and 55–100 and
                    ' theLastID 100, the method returns 53.
                    If (orderID = 0) Then
                        orderID = nextID.Item(0)
                    End If
                End If

            Catch ex As Exception
                errorDAO.insertError("A80 " & ex.Message)
            Finally
                selectCmd.Connection.Close()
            End Try

            Return orderID

        End Function

    End Class

End Namespace
