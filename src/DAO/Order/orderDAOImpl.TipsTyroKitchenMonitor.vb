Imports System.Data.SqlClient
Imports JALRATIX.Common
Imports JALRATIX.DTO.Order

Namespace DAO.Order
    Partial Public Class orderDAOImpl

        ''' <summary>
        ''' Attaches the shared connection, runs the statement and closes the connection in Finally,
        ''' whether or not the statement failed. Any exception is logged with errCode in front of
        ''' the message and is not rethrown, so the caller gets 0 rows rather than an error. For
        ''' example, errCode "A90" with the message "Timeout" is logged as "A90 Timeout". Every
        ''' caller in this file ignores the returned count.
        ''' </summary>
        Private Function runOrderNonQuery(ByVal cmd As SqlCommand, ByVal errCode As String) As Integer
            Dim rows As Integer = 0
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return rows
        End Function

        ''' <summary>
        ''' Reads only the first column of the first row. It returns 0 when there is no row, when
        ''' the value is DBNull or when the query throws (the error is logged with errCode). Callers
        ''' therefore cannot tell an empty result from a failed query. The counts in isOrderActive
        ''' and getNumberOfPeople also come through here as Double.
        ''' </summary>
        Private Function readOrderDouble(ByVal cmd As SqlCommand, ByVal errCode As String) As Double
            Dim result As Double = 0
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() AndAlso Not IsDBNull(r(0)) Then result = CDbl(r(0))
            Catch ex As Exception
                errorDAO.insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Matches on the year, month and day parts rather than a date range, so the time of day in
        ''' t_date never matters. It needs the six parameters that addTodayOrYesterday adds, and it
        ''' refers to alias A, so every query that uses it must alias orders as A.
        ''' </summary>
        Private Const todayOrYesterday As String = "((year(A.t_date) = @y0 and month(A.t_date) = @m0 and day(A.t_date) = @d0) or (year(A.t_date) = @y1 and month(A.t_date) = @m1 and day(A.t_date) = @d1))"

        Private Sub addTodayOrYesterday(ByVal cmd As SqlCommand)
            For n As Integer = 0 To 1
                Dim theDay As Date = Now.AddDays(-n)
                cmd.Parameters.AddWithValue("@y" & n, theDay.Year)
                cmd.Parameters.AddWithValue("@m" & n, theDay.Month)
                cmd.Parameters.AddWithValue("@d" & n, theDay.Day)
            Next
        End Sub

        Sub addTips(ByVal orderID As Integer, ByVal tipAmount As Double)
            Dim cmd As New SqlCommand("insert into tips (t_orderID, t_tip, t_cash_drawer) values (@orderID, @tip, @drawer)")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            cmd.Parameters.AddWithValue("@tip", tipAmount)
            ' The drawer is stored as an empty string when the options object or its cash drawer
            ' value is Nothing, so the insert never sends a null there.
            cmd.Parameters.AddWithValue("@drawer", If(Constants.optionsDTO Is Nothing, "", If(Constants.optionsDTO.T_cashDrawerProperty, "")))
            ' Each call inserts a new row, so several tips on one order are kept separately and
            ' added up by getTips.
            runOrderNonQuery(cmd, "A90")
        End Sub

        Function getTips(ByVal orderID As Integer) As Double
            ' isnull around the sum turns "no tip rows" into 0. For example, tips of 2 and 3.5
            ' give 5.5.
            Dim cmd As New SqlCommand("select isnull(sum(t_tip), 0) as theTips from tips where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            Return readOrderDouble(cmd, "A91")
        End Function

        Function getDiscount(ByVal orderID As Integer) As Double
            ' A missing order gives no row, and readOrderDouble turns that into 0, the same as an
            ' order with no discount.
            Dim cmd As New SqlCommand("select isnull(t_discount, 0) as t_discount from orders where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            Return readOrderDouble(cmd, "A92")
        End Function

        Sub addDiscountToOrder(ByVal orderID As Integer, ByVal discount As Double)
            ' Adds to the stored discount instead of replacing it. A null discount plus 5 gives 5,
            ' and a later call with 2.5 gives 7.5. A negative amount lowers it.
            Dim cmd As New SqlCommand("update orders set t_discount = isnull(t_discount, 0) + @discount where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@discount", discount)
            cmd.Parameters.AddWithValue("@orderID", orderID)
            runOrderNonQuery(cmd, "A93")
        End Sub

        Sub addDiscountNotesToOrder(ByVal orderID As Integer, ByVal note As String)
            ' Replaces any earlier note rather than appending to it, and Nothing is stored as an
            ' empty string.
            Dim cmd As New SqlCommand("update orders set t_discount_note = @note where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@note", If(note, ""))
            cmd.Parameters.AddWithValue("@orderID", orderID)
            runOrderNonQuery(cmd, "A94")
        End Sub

        ''' <summary>
        ''' The table's open orders of today and yesterday (client clock), one row per order.
        ''' </summary>
        Function getRestaurantTotalOrder(ByVal tableName As String, ByVal tableOrTakeaway As Integer) As List(Of paymentRestaurantDTO)
            ' When tableOrTakeaway is 0 there is one row per order. Any other value groups by the
            ' note, and because the query matches a single note, that gives at most one row.
            Dim groupBy As String = If(tableOrTakeaway = 0, "X.t_orderID", "X.tableName")
            ' Remaining is the total less discount less every payment not made to 'Account'. Only
            ' orders with more than 0.5 remaining are kept, so a total of 30 with 29.60 paid (0.40
            ' left) is left out. tableName is compared with the whole note as given, with no
            ' prefix added. The cast compares notes on their first 250 characters only.
            Dim sql As String = "Select " & groupBy & ", sum(X.remaining) as totalRemaining, sum(X.orderTotal) as totalOrder from (Select A.t_orderID, CAST(A.t_orderNotes as varchar(250)) as tableName, (A.t_orderTotal - isnull(A.t_discount, 0)) as orderTotal, " &
                "((A.t_orderTotal - isnull(A.t_discount, 0)) - (Select isnull(sum(t_paid), 0) from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as remaining " &
                "from orders A where A.t_show = 1 and CAST(A.t_orderNotes as varchar(250)) = @tableName and " & todayOrYesterday & ") X where X.remaining > 0.5 group by " & groupBy & " order by " & groupBy
            Dim cmd As New SqlCommand(sql, DBConnection)
            cmd.Parameters.AddWithValue("@tableName", If(tableName, ""))
            addTodayOrYesterday(cmd)
            Dim theList As New List(Of paymentRestaurantDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim p As New paymentRestaurantDTO
                    ' Only the column that was grouped on is read, so the other identifying
                    ' property keeps its default.
                    If tableOrTakeaway = 0 Then
                        p.OrderIDProperty = CInt(r("t_orderID"))
                    Else
                        p.TableNameProperty = r("tableName")
                    End If
                    p.OrderRemainingProperty = r("totalRemaining")
                    p.orderTotalProperty = r("totalOrder")
                    theList.Add(p)
                End While
            Catch ex As Exception
                errorDAO.insertError("A95 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Items of the table's open orders of today and yesterday; P1 carries the item ID.
        ''' </summary>
        Function getOrderItemsByTable(ByVal tableName As String) As List(Of orderItemsDTO)
            ' A missing tax rate is read as 10, and the same value feeds the tax-inclusive price
            ' below. The outstanding test here is more than 0.06, so an order with 0.40 still
            ' owing lists its items.
            Dim sql As String = "Select C.ID, C.t_orderID, C.t_productID, isnull(C.t_dsca, '') as t_dsca, isnull(C.t_qana, 0) as t_qana, isnull(C.t_amta, 0) as t_amta, isnull(C.t_copr, 0) as t_copr, isnull(C.t_tax, 10) as t_tax from orderItems C, orders A " &
                "where C.t_orderID = A.t_orderID and A.t_show = 1 and CAST(A.t_orderNotes as varchar(250)) = @tableName and " & todayOrYesterday & " " &
                "and ((A.t_orderTotal - isnull(A.t_discount, 0)) - (Select isnull(sum(t_paid), 0) from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.06 order by C.ID"
            Dim cmd As New SqlCommand(sql, DBConnection)
            ' The "TABLE: " prefix is added here, so the caller passes only the table name. For
            ' example, "5" matches the note "TABLE: 5".
            cmd.Parameters.AddWithValue("@tableName", "TABLE: " & If(tableName, ""))
            addTodayOrYesterday(cmd)
            Dim theList As New List(Of orderItemsDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim i As New orderItemsDTO
                    i.P1_Property = CInt(r("ID"))
                    i.t_orderIDProperty = CInt(r("t_orderID"))
                    i.t_productIDProperty = CInt(r("t_productID"))
                    i.t_dscaProperty = r("t_dsca")
                    i.t_qanaProperty = CDbl(r("t_qana"))
                    i.t_amtaProperty = CDbl(r("t_amta"))
                    i.t_coprProperty = CDbl(r("t_copr"))
                    i.t_taxProperty = r("t_tax")
                    ' The price including tax is worked out on the client. An amount of 20 at 10
                    ' percent gives 20 + 2 = 22.
                    i.t_amtaIncGst_Property = i.t_amtaProperty + (i.t_amtaProperty * CDbl(r("t_tax")) / 100)
                    theList.Add(i)
                End While
            Catch ex As Exception
                errorDAO.insertError("A96 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Food (isFood 1) or beverage (0, items sent to the bar printer) total including tax, of
        ''' the listed orders (sinceFirst 0) or of every order after the first listed ID (1).
        ''' </summary>
        Function getOrderTotalSummary(ByVal orderIDs As List(Of Integer), ByVal isFood As Integer, ByVal sinceFirst As Integer) As Double
            ' The numbered placeholders @p0, @p1 and so on keep every ID as a parameter.
            Dim cmd As New SqlCommand()
            Dim where As String
            ' With sinceFirst 1, only orderIDs(0) is used, and an empty list throws before the
            ' query runs.
            If sinceFirst = 1 Then
                where = "I.t_orderID > @p0"
                cmd.Parameters.AddWithValue("@p0", orderIDs(0))
            Else
                Dim names As New List(Of String)
                ' With any other sinceFirst, an empty list produces "in ()". That query fails, the
                ' error is logged as A97 and the method returns 0.
                For n As Integer = 0 To orderIDs.Count - 1
                    names.Add("@p" & n)
                    cmd.Parameters.AddWithValue("@p" & n, orderIDs(n))
                Next
                where = "I.t_orderID in (" & String.Join(", ", names) & ")"
            End If
            ' An item of 10 with no tax rate counts as 11. With isFood 1, items whose bar flag is
            ' null or anything but 1 are summed. With any other value, only items whose bar flag
            ' is exactly 1 are summed.
            cmd.CommandText = "select isnull(sum(I.t_amta + (I.t_amta * isnull(I.t_tax, 10) / 100)), 0) as theTotal from orderItems I, products P, orders O where I.t_productID = P.t_productID and I.t_orderID = O.t_orderID and O.t_show = 1 and " & where &
                If(isFood = 1, " and isnull(P.t_sentToPrinterBar, 0) <> 1", " and isnull(P.t_sentToPrinterBar, 0) = 1")
            Return readOrderDouble(cmd, "A97")
        End Function

        ''' <summary>
        ''' Covers of every shown order after the till's first order ID.
        ''' </summary>
        Function getNumberOfPeople(ByVal orderID As Integer) As String
            ' Counts the covers of every shown order with a higher ID than the one given. A failed
            ' query comes back as the text "0".
            Dim cmd As New SqlCommand("select isnull(sum(numberOfPeople), 0) as theCovers from orders where t_show = 1 and t_orderID > @orderID")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            Return CInt(readOrderDouble(cmd, "A98")).ToString
        End Function

        Sub updateOrderChange(ByVal orderID As Integer, ByVal given As Double, ByVal change As Double)
            ' Overwrites the stored given and change amounts rather than adding to them.
            Dim cmd As New SqlCommand("update orders set t_given = @given, t_change = @change where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@given", given)
            cmd.Parameters.AddWithValue("@change", change)
            cmd.Parameters.AddWithValue("@orderID", orderID)
            runOrderNonQuery(cmd, "A99")
        End Sub

        Sub insertTyroTransaction(ByVal tyro As tyroDTO)
            ' {fn now()} is evaluated on the database server, so t_date here follows the server
            ' clock, while the today and yesterday filters use the client clock. Every text field
            ' that is Nothing is stored as an empty string.
            Dim cmd As New SqlCommand("insert into tyroTransactions (t_amount, t_status, t_result, t_auth_code, t_trans_ref, t_card_type, t_gen_trans_id, t_date) values (@amount, @status, @result, @auth, @ref, @card, @id, {fn now()})")
            cmd.Parameters.AddWithValue("@amount", tyro.t_amountProperty)
            cmd.Parameters.AddWithValue("@status", If(tyro.t_statusProperty, ""))
            cmd.Parameters.AddWithValue("@result", If(tyro.t_resultProperty, ""))
            cmd.Parameters.AddWithValue("@auth", If(tyro.t_auth_codeProperty, ""))
            cmd.Parameters.AddWithValue("@ref", If(tyro.t_trans_refProperty, ""))
            cmd.Parameters.AddWithValue("@card", If(tyro.t_card_typeProperty, ""))
            cmd.Parameters.AddWithValue("@id", If(tyro.t_gen_trans_idProperty, ""))
            runOrderNonQuery(cmd, "A100")
        End Sub

        ''' <summary>
        ''' One line for kitchen screen t_monitor (0 to 7), with the order's table and staff.
        ''' </summary>
        Sub addToKitchenMonitor(ByVal orderID As Integer, ByVal monitor As Integer, ByVal item As String, ByVal qty As Double)
            ' The insert takes its values from a select on orders. If the order ID does not exist,
            ' no line is written and no error is raised. Table and staff are copied at the moment
            ' of the call, so a later table move does not change lines already on the screen.
            Dim cmd As New SqlCommand("insert into kitchenMonitor (t_orderID, t_monitor, t_item, t_qty, tableName, staffName, t_date) select @orderID, @monitor, @item, @qty, isnull(CAST(t_orderNotes as varchar(250)), ''), isnull(t_staffString, ''), {fn now()} from orders where t_orderID = @orderID")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            cmd.Parameters.AddWithValue("@monitor", monitor)
            cmd.Parameters.AddWithValue("@item", If(item, ""))
            cmd.Parameters.AddWithValue("@qty", qty)
            runOrderNonQuery(cmd, "A101")
        End Sub

        ''' <summary>
        ''' Reopens a paid invoice: its payments go, so it is open again for the amount due.
        ''' </summary>
        Sub reOpenInvoice(ByVal invoice As String)
            ' Every payment for the order is deleted, including 'Account' ones, and then the order
            ' is shown again.
            Dim cmd As New SqlCommand("delete from payments where t_orderID = @orderID; update orders set t_show = 1 where t_orderID = @orderID")
            ' Val reads leading digits only, so "12abc" gives 12 and text that does not start with
            ' a number gives 0.
            cmd.Parameters.AddWithValue("@orderID", CInt(Val(invoice)))
            runOrderNonQuery(cmd, "A102")
        End Sub

        ''' <summary>
        ''' 1 when the order is shown and still has more than 0.5 to pay, otherwise 0.
        ''' </summary>
        Function isOrderActive(ByVal orderID As Integer) As Integer
            ' The count is 0 or 1 because the filter is on a single order ID. For example, a total
            ' of 50 with 49.40 paid leaves 0.60, so the order counts as active. A failed query
            ' also reads as 0, which means inactive.
            Dim cmd As New SqlCommand("select count(*) from orders A where A.t_orderID = @orderID and A.t_show = 1 and ((A.t_orderTotal - isnull(A.t_discount, 0)) - (Select isnull(sum(t_paid), 0) from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) > 0.5")
            cmd.Parameters.AddWithValue("@orderID", CInt(orderID))
            Return If(readOrderDouble(cmd, "A103") > 0, 1, 0)
        End Function

        ''' <summary>
        ''' Eight flags (kitchen, bar, pizza, printers A to E): 1 when an item of the order goes there.
        ''' </summary>
        Function listOfPrintersAffected(ByVal orderID As Integer) As List(Of Integer)
            ' Each column takes the highest flag across the order's items. An aggregate with no
            ' group by always returns one row. For an order with no items that row is all nulls,
            ' so the list gets eight zeros. If the query throws, the list stays empty.
            Dim cmd As New SqlCommand("select max(isnull(P.t_sentToPrinter, 0)), max(isnull(P.t_sentToPrinterBar, 0)), max(isnull(P.t_sentToPrinterPizza, 0)), max(isnull(P.t_sentToPrinter_a, 0)), max(isnull(P.t_sentToPrinter_b, 0)), max(isnull(P.t_sentToPrinter_c, 0)), max(isnull(P.t_sentToPrinter_d, 0)), max(isnull(P.t_sentToPrinter_e, 0)) from orderItems I, products P where I.t_productID = P.t_productID and I.t_orderID = @orderID", DBConnection)
            cmd.Parameters.AddWithValue("@orderID", CInt(orderID))
            Dim theList As New List(Of Integer)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' Items are added in column order, so index 0 is the kitchen flag and index 7 is
                ' printer E.
                If r.Read() Then
                    For i As Integer = 0 To 7
                        theList.Add(If(IsDBNull(r(i)), 0, CInt(r(i))))
                    Next
                End If
            Catch ex As Exception
                errorDAO.insertError("A104 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Moves an order to another table (merge).
        ''' </summary>
        Sub updateTableNumber(ByVal orderID As Integer, ByVal tableNumber As Integer)
            Dim cmd As New SqlCommand("update orders set t_orderNotes = @tableName where t_orderID = @orderID")
            ' Replaces the whole note with "TABLE: " followed by the text frmMain.getTableName
            ' returns. That is the form getOrderItemsByTable matches against.
            cmd.Parameters.AddWithValue("@tableName", "TABLE: " & frmMain.getTableName(tableNumber))
            cmd.Parameters.AddWithValue("@orderID", CInt(orderID))
            runOrderNonQuery(cmd, "A105")
        End Sub

    End Class
End Namespace
