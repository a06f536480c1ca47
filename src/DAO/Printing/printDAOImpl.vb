' Builds the row lists behind the printed reports: the session till balance and its itemised form,
' stock lists, sales by product, staff, category, driver, hour, customer, tips and vouchers,
' payment types, discounts, deletions, a single day's takings, wages, loyalty, and till totals.
' Each report method composes a SQL Server query and fills one DTO per row, usually copying the
' business header from the shared invoiceDTO onto every row. Many reports then make a second pass
' that stamps a grand total on every row, and add one placeholder row when nothing matched. Report
' queries read on DBConnection while helper queries run on DBConnection1, so a helper can query
' while a report's reader is still open.
Imports System.Data.SqlClient
Imports JALRATIX.Common.Constants
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Payment
Imports System.Text.RegularExpressions

Namespace DAO.Printing
''' <summary>
''' Holds no report state between calls apart from its two connection objects and errorDAO. Each
''' method opens a connection, reads, and closes it in Finally, so two calls must not hold the same
''' connection field open at once: SqlConnection.Open throws when the connection is already open.
''' </summary>
Public Class printDAOImpl
    Implements printDAO
    ''' <summary>
    ''' Connection for the main report queries. A report keeps its reader open on this connection
    ''' until Finally closes it, so nothing else may open this field while a report is still
    ''' reading.
    ''' </summary>
    Dim DBConnection As New SqlConnection(dbConnectionString)
    ''' <summary>
    ''' Second connection, used by the helper queries for the online-order totals, covers count and
    ''' on-account balance. Report loops call those helpers while DBConnection still has an open
    ''' reader, and a SqlConnection without MARS serves only one open reader at a time, so the
    ''' helpers need a connection of their own.
    ''' </summary>
    Dim DBConnection1 As New SqlConnection(dbConnectionString)
    ''' <summary>
    ''' Receives every caught exception through insertError, prefixed by a short code such as B2 or
    ''' B24, so a logged message can be traced back to the method that raised it.
    ''' </summary>
    Public errorDAO As New simplyTouchDAOImpl
    ''' <summary>
    ''' Builds the till balance for the current session: expected takings per cash drawer and
    ''' payment method for payments with ID above paymentID, plus tips, online cash and loyalty
    ''' rows, and a grand total stamped on every row. lastID, fromID and startingDate are only
    ''' echoed into the header text. OtherTill = 0 limits rows to payments with a blank drawer or
    ''' this till's configured drawer. Any other value reports every drawer.
    ''' </summary>
    Public Function printTillReport(ByVal lastID As Integer, ByVal startingDate As String, ByVal fromID As Integer, ByVal paymentID As Integer, ByVal OtherTill As Integer) As List(Of printTillBalanceDTO) Implements printDAO.printTillReport
        Dim sql As String = String.Empty
        ' Both queries skip Account payments and orders whose t_show is not 1. Both also union in
        ' one Tips row per tips drawer for orders that have a qualifying payment, and report a
        ' null tips drawer as unknown. Results are sorted by drawer, then by method.
        If OtherTill = 0 Then
            sql = "Select sum(t_paid) as totalPaid, t_paymentMethod, cashDrawer From [payments]" & _
            " Where (cashDrawer = '' or cashDrawer = @cashDrawer) and ID > '" + paymentID.ToString() + "' and t_paymentMethod <> 'Account' and" & _
            " t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1) Group by cashDrawer, t_paymentMethod" & _
            " union " & _
            "select sum(t_tip) as totalPaid, 'Tips' as t_paymentMethod, isnull(t_cash_drawer, 'unknown') as cashDrawer from tips" & _
            " where (t_cash_drawer = '' or t_cash_drawer = @cashDrawer) and t_orderID in (select t_orderID from payments where ID > '" + paymentID.ToString() + "' and t_paymentMethod <> 'Account' and t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1)) group by t_cash_drawer" & _
            " Order by cashDrawer ASC, t_paymentMethod ASC"
        Else
            ' All-drawer variant: the same payments and tips union without any drawer condition,
            ' so every till's takings for the session come back, grouped per drawer.
            sql = "Select sum(t_paid) as totalPaid, t_paymentMethod, cashDrawer From [payments]" & _
            " Where ID > '" + paymentID.ToString() + "' and t_paymentMethod <> 'Account' and" & _
            " t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1) Group by cashDrawer, t_paymentMethod" & _
            " union " & _
            "select sum(t_tip) as totalPaid, 'Tips' as t_paymentMethod, isnull(t_cash_drawer, 'unknown') as cashDrawer from tips" & _
            " where t_orderID in (select t_orderID from payments where ID > '" + paymentID.ToString() + "' and t_paymentMethod <> 'Account' and t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1)) group by t_cash_drawer" & _
            " Order by cashDrawer ASC, t_paymentMethod ASC"
        End If

        ' The command takes one named parameter, and only the single-drawer query text refers to
        ' it.
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        ' If substitutes an empty string when the drawer setting is Nothing, so the parameter
        ' always carries a value when the command runs.
        DBCommand.Parameters.AddWithValue("@cashDrawer", If(optionsDTO.T_cashDrawerProperty, ""))
        Dim DBReader As SqlDataReader
        Dim aDTO As printTillBalanceDTO
        Dim talkbackList As New List(Of printTillBalanceDTO)
        ' Loyalty rows are held back while reading so they can be appended after the online-orders
        ' row. Every other row goes straight into talkbackList in query order.
        Dim loyaltyList As New List(Of printTillBalanceDTO)
        Try
            ' Open sits inside Try, so a connection failure is handled by the same catch as a
            ' query failure, and the Finally still calls Close.
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                aDTO = New printTillBalanceDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                ' Header text only: the session's order range as fromID to lastID. For example,
                ' 120 and 185 give the text 120 to 185.
                aDTO.TransactionsProperty = fromID & " to " & lastID
                aDTO.SessionOpenedProperty = startingDate
                ' Voucher payments get a fixed printed label. The comparison upper-cases the
                ' stored method first, so voucher and VOUCHER both match.
                If DBReader("t_paymentMethod").ToString().ToUpper() = "VOUCHER" Then
                    aDTO.PaymentTypeProperty = "VOUCHERS REDEEMED"
                Else
                    ' Every other method keeps its stored spelling. Tip rows arrive from the union
                    ' already labelled Tips.
                    aDTO.PaymentTypeProperty = DBReader("t_paymentMethod")
                End If

                ' totalPaid is stored as current-culture currency text; for example, 150.5 becomes
                ' $150.50 under an en-US culture. The totals loop below reads it back with CDbl,
                ' so this text must stay in a form CDbl can parse in the same culture.
                aDTO.ExpectedProperty = String.Format("{0:C}", CDbl(DBReader("totalPaid")))
                ' The drawer text carries a star prefix, which the online-orders row added later
                ' does not get.
                aDTO.CashDrawerProperty = "*** " & DBReader("cashDrawer")
                ' The relabel lets the totals loop recognise tips by this exact label and leave
                ' them out of the grand total.
                If UCase(aDTO.PaymentTypeProperty) = "TIPS" Then
                    aDTO.PaymentTypeProperty = "Tips (included)"
                End If
                ' The test uses the raw stored method, not the relabelled text, so loyalty is
                ' detected in any letter case.
                If DBReader("t_paymentMethod").ToString().ToUpper() = "LOYALTY" Then
                    loyaltyList.Add(aDTO)
                Else
                    talkbackList.Add(aDTO)
                End If

            End While
            'NEXT STEP => CHECK FOR EATSAPP ORDERS CASH
            If talkbackList.Count > 0 Then
                ' A fresh instance brings its own DBConnection1. The two online-order queries
                ' therefore run on a connection separate from this instance's DBConnection, which
                ' still holds the open reader.
                Dim printDAO As New printDAOImpl
                ' The first call returns cash-paid online orders since the payment at paymentID,
                ' and the next call returns all online orders over the same period. Both methods
                ' swallow errors and return 0.
                Dim onlineOrdersTotal As Double = printDAO.getEatsApp(paymentID)
                Dim onlineOrdersTotal_AllEats As Double = printDAO.getEatsAppAllSales(paymentID)
                ' The online row is added only when the session already produced rows and either
                ' online total is positive. Its Expected is the cash part, while its label carries
                ' the all-orders total. For example, 40 in cash out of 120 in total gives a label
                ' ending (All $120.00) and Expected $40.00, and the 40 joins the grand total.
                If (onlineOrdersTotal > 0 Or onlineOrdersTotal_AllEats > 0) Then
                    'need to add an order for eatsapp!
                    aDTO = New printTillBalanceDTO
                    aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                    aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                    aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                    aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                    aDTO.TransactionsProperty = fromID & " to " & lastID
                    aDTO.SessionOpenedProperty = startingDate
                    aDTO.PaymentTypeProperty = "EatsApp Cash (All " + String.Format("{0:C}", CDbl(onlineOrdersTotal_AllEats)) + ")"
                    aDTO.ExpectedProperty = String.Format("{0:C}", CDbl(onlineOrdersTotal))
                    ' Left blank, unlike the starred drawer text on query rows.
                    aDTO.CashDrawerProperty = ""
                    talkbackList.Add(aDTO)
                End If
            End If
            ' Each drawer's loyalty row is copied, in cashDrawer order. The loyalty rows are
            ' added after the online-orders row and are included in the total.
            For i As Integer = 0 To loyaltyList.Count - 1
                Dim aaDTO As New printTillBalanceDTO
                aaDTO.t_abnProperty = loyaltyList(i).t_abnProperty
                aaDTO.t_addressProperty = loyaltyList(i).t_addressProperty
                aaDTO.t_businessNameProperty = loyaltyList(i).t_businessNameProperty
                aaDTO.t_phoneProperty = loyaltyList(i).t_phoneProperty
                aaDTO.TransactionsProperty = loyaltyList(i).TransactionsProperty
                aaDTO.SessionOpenedProperty = loyaltyList(i).SessionOpenedProperty
                ' The label is fixed in upper case here, whatever case the stored method used.
                aaDTO.PaymentTypeProperty = "LOYALTY"
                aaDTO.ExpectedProperty = loyaltyList(i).ExpectedProperty
                aaDTO.CashDrawerProperty = loyaltyList(i).CashDrawerProperty
                talkbackList.Add(aaDTO)
            Next
            ' The grand total covers every row except the relabelled tips and any row labelled
            ' exactly Voucher. For example, Cash $100.00, Card $50.00, Tips (included) $10.00 and
            ' LOYALTY $5.00 give $155.00.
            Dim total_Expected As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                If talkbackList(i).PaymentTypeProperty <> "Tips (included)" And talkbackList(i).PaymentTypeProperty <> "Voucher" Then
                    ' CDbl parses the currency text written above, so writing and reading happen
                    ' under the same current culture.
                    total_Expected += CDbl(talkbackList(i).ExpectedProperty)
                End If
            Next
            ' The same total text goes onto every row, so any row can supply the figure.
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_totalProperty = String.Format("{0:C}", CDbl(total_Expected))
            Next

            ' With no session rows, one placeholder keeps the list non-empty. It carries the
            ' header and a message but no Expected or total. The online step above runs only when
            ' rows already existed, so an empty session never shows online takings.
            If talkbackList.Count = 0 Then
                Dim bDTO As New printTillBalanceDTO
                bDTO.t_abnProperty = invoiceDTO.t_abnProperty
                bDTO.t_addressProperty = invoiceDTO.t_addressProperty
                bDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                bDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                bDTO.TransactionsProperty = fromID & " to " & lastID
                bDTO.SessionOpenedProperty = startingDate
                bDTO.PaymentTypeProperty = "No transactions within selection!"
                talkbackList.Add(bDTO)
            End If
        Catch ex As Exception
            ' Only a collation-conflict message produces a dialog; any other failure is just
            ' logged. In both cases the method returns whatever rows were built before the
            ' exception.
            If ex.Message.Contains("Cannot resolve the collation conflict between") Then
                frmError.lblError.Text = "An error has occurred while getting your report." & vbNewLine & "Please contact ELRODEX POS!"
                frmError.ShowDialog()
            End If
            ' Logged as B2 whether or not the dialog was shown.
            errorDAO.insertError("B2 " & ex.Message)
        Finally
            ' Runs whether or not the query failed, so the next report can open DBConnection
            ' again.
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    'get total of eatsapp cash
    Public Function getEatsApp(startinID As Integer) As Double Implements printDAO.getEatsApp
        ' Stays 0 when the query fails or returns no row.
        Dim total As Double
        ' Sums online orders paid in cash whose localDate is at or after the t_datePaid of payment
        ' startinID, compared to the minute by DateDiff. If no payment has that ID, the subquery
        ' yields NULL, no order qualifies, and isnull returns 0. For example, a payment at
        ' 10:15:40 still counts an order stamped 10:15:10, because no minute boundary lies between
        ' them.
        Dim sql As String = "select isnull(SUM(t_total), 0) as orderToal from [onlineOrders] " & _
            "WHERE DateDiff(mi, (select t_datePaid from payments where ID = " + startinID.ToString() + "), localDate) >= 0 and t_paid = 'Cash'"
        ' Runs on DBConnection1, and printTillReport reaches it through a separate instance while
        ' its own reader is open.
        Dim DBCommand As New SqlCommand(sql, DBConnection1)
        Dim DBReader As SqlDataReader
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            ' The aggregate always returns exactly one row, so the loop reads a single value.
            While (DBReader.Read())
                total = DBReader("orderToal")
            End While
        Catch ex As Exception

        Finally
            DBCommand.Connection.Close()
        End Try
        Return total
    End Function

    'get total of all eatsapp sales
    Public Function getEatsAppAllSales(startinID As Integer) As Double Implements printDAO.getEatsAppAllSales
        Dim total As Double
        ' Same time window as getEatsApp but without the cash condition, so it totals online
        ' orders of every payment type since that payment.
        Dim sql As String = "select isnull(SUM(t_total), 0) as orderToal from [onlineOrders]" & _
            " WHERE DateDiff(mi, (select t_datePaid from payments where ID = " + startinID.ToString() + "), localDate) >= 0"
        ' Errors are swallowed here as well, so a failed query reads as 0. The till report then
        ' adds its online row only if the cash figure is positive.
        Dim DBCommand As New SqlCommand(sql, DBConnection1)
        Dim DBReader As SqlDataReader
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While (DBReader.Read())
                total = DBReader("orderToal")
            End While
        Catch ex As Exception

        Finally
            DBCommand.Connection.Close()
        End Try
        Return total
    End Function

    ''' <summary>
    ''' Itemised form of the till report. For each order paid in the session, it emits a header row
    ''' with the order ID, discount, payer name, method and amount paid, then one line per order
    ''' item. Included payments have ID above paymentID, sit on this till's drawer or a blank
    ''' drawer, are not Loyalty or Account, and have a positive paidBy.
    ''' </summary>
    Public Function printTillReportAdvanced(ByVal lastID As Integer, ByVal startingDate As String, ByVal fromID As Integer, ByVal paymentID As Integer) As List(Of printTillBalanceDTO) Implements printDAO.printTillReportAdvanced
        Dim sql As String = ""
        sql = sql & " Select A.*, B.* from"
        ' Derived table A holds every item of a visible order, with its quantity, line amount and
        ' tax percent.
        sql = sql & " (Select t_orderID, t_dsca, t_qana, t_amta, t_tax from orderItems where t_orderID in (select t_orderID from orders where t_show = 1)) A,"
        ' Derived table B groups payments per order, payer, drawer, method and voucher, left-joins
        ' the order's summed discount, and inner-joins the payer's staff name, so a payer ID with
        ' no staff row drops that payment. The outer condition pairs each item with each payment
        ' group of the same order.
        sql = sql & " (Select A.t_discount, A.t_orderID, B.t_name, A.totalPaid, A.t_paymentMethod, A.cashDrawer, A.t_voucherID from (Select X.*, Y.t_discount as t_discount from (Select paidBy, t_orderID, sum(t_paid) as totalPaid, t_paymentMethod, cashDrawer, isnull(t_voucherID, 0) as t_voucherID from [payments] where (cashDrawer = '' or cashDrawer = @cashDrawer) and t_paymentMethod <> 'Loyalty' and ID > " + paymentID.ToString() + " and paidBy > 0 and t_paymentMethod <> 'Account' and t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1) group by t_orderID, paidBy, cashDrawer, t_paymentMethod, t_voucherID) X left join (select t_orderID, sum(t_discount) as t_discount from orders group by t_orderID) Y on X.t_orderID = Y.t_orderID) A, (select t_staffID, t_name from staff) B where A.paidBy = B.t_staffID) B"
        sql = sql & " where A.t_orderID = B.t_orderID"
        ' Ordering by drawer, then by order ID, keeps an order's rows together within a drawer,
        ' and the header detection below depends on that.
        sql = sql & " order by B.cashDrawer asc, B.t_orderID ASC"

        Dim DBCommand As New SqlCommand(sql, DBConnection)
        ' If substitutes an empty string when the drawer setting is Nothing, so the parameter
        ' always has a value.
        DBCommand.Parameters.AddWithValue("@cashDrawer", If(optionsDTO.T_cashDrawerProperty, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printTillBalanceDTO)
        ' Holds the order ID of the most recent header row and is consulted when the label of the
        ' next header is chosen.
        Dim counterToBreak As Integer = 0
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            ' Holds the order ID of the previous row, and a change triggers a new header. Starting
            ' at 0 means the first row always starts a header unless an order has ID 0.
            Dim currentID As Integer = 0
            Dim currentDesc As String = String.Empty
            While DBReader.Read
                ' Cleans the item description: apostrophes are doubled, line breaks removed, and
                ' the text trimmed and cut to 30 characters. Then every character other than a
                ' letter, digit, underscore, backslash or hyphen becomes a space, and one pass
                ' turns double spaces into single ones. For example, Kid's Meal becomes Kid''s
                ' Meal, then Kid  s Meal, then Kid s Meal.
                currentDesc = DBReader("t_dsca").ToString().Replace("'", "''").Replace(vbNewLine, "").Trim()
                If currentDesc.Trim() <> "" Then
                    If currentDesc.Length > 30 Then currentDesc = currentDesc.Substring(0, 30)
                End If
                currentDesc = currentDesc.Replace(vbNewLine, "").Trim()
                currentDesc = Regex.Replace(currentDesc, "[^\w\\-]", " ")
                currentDesc = currentDesc.Replace("  ", " ")
                ' A new order ID produces a header row followed by this row's item line, while
                ' later rows with the same ID add only item lines. The header takes the payer,
                ' method, total paid and drawer from the first row of the order.
                If currentID <> DBReader("t_orderID") Then
                    Dim selDTO As New printTillBalanceDTO
                    selDTO.t_abnProperty = invoiceDTO.t_abnProperty
                    selDTO.t_addressProperty = invoiceDTO.t_addressProperty
                    selDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                    selDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                    selDTO.TransactionsProperty = fromID & " to " & lastID
                    selDTO.SessionOpenedProperty = startingDate
                    ' With a positive discount, the label shows the discount after the order ID,
                    ' for example 1042 (Disc: $5.00): followed by the payer and method, unless the
                    ' order ID equals counterToBreak.
                    If DBReader("t_discount") > 0 Then
                        If DBReader("t_orderID") = counterToBreak Then
                            selDTO.PaymentTypeProperty = DBReader("t_orderID") & ": " & DBReader("t_name") & " (" & DBReader("t_paymentMethod") & ")"
                        Else
                            selDTO.PaymentTypeProperty = DBReader("t_orderID") & " (Disc: " & String.Format("{0:C}", CDbl(DBReader("t_discount"))) & "): " & DBReader("t_name") & " (" & DBReader("t_paymentMethod") & ")"
                        End If
                    Else
                        ' Without a discount, a voucher payment appends its voucher ID inside the
                        ' brackets after the method, while other methods show just the method.
                        If DBReader("t_paymentMethod") = "Voucher" Then
                            selDTO.PaymentTypeProperty = DBReader("t_orderID") & ": " & DBReader("t_name") & " (" & DBReader("t_paymentMethod") & " - " & DBReader("t_voucherID") & ")"
                        Else
                            selDTO.PaymentTypeProperty = DBReader("t_orderID") & ": " & DBReader("t_name") & " (" & DBReader("t_paymentMethod") & ")"
                        End If
                    End If
                    ' Expected is the summed payment of this payment group, written as currency
                    ' text. Item lines leave Expected blank, so the total below counts header rows
                    ' only.
                    selDTO.ExpectedProperty = String.Format("{0:C}", CDbl(DBReader("totalPaid")))
                    selDTO.CashDrawerProperty = DBReader("cashDrawer")
                    If UCase(selDTO.PaymentTypeProperty) = "TIPS" Then
                        selDTO.PaymentTypeProperty = "Tips (included)"
                    End If
                    talkbackList.Add(selDTO)

                    ' Recorded once the header is added, before the first item line of the order.
                    counterToBreak = DBReader("t_orderID")
                    Dim itemDTO As New printTillBalanceDTO
                    itemDTO.t_abnProperty = invoiceDTO.t_abnProperty
                    itemDTO.t_addressProperty = invoiceDTO.t_addressProperty
                    itemDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                    itemDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                    itemDTO.TransactionsProperty = fromID & " to " & lastID
                    itemDTO.SessionOpenedProperty = startingDate
                    ' The item price includes tax: t_amta plus t_tax percent of it. For example,
                    ' t_amta 10 and t_tax 10 give $11.00. Quantity is printed in front but not
                    ' multiplied into the price.
                    itemDTO.PaymentTypeProperty = DBReader("t_qana") & " * " & currentDesc & ": " & String.Format("{0:C}", (DBReader("t_amta") + ((DBReader("t_tax") * DBReader("t_amta")) / 100)))
                    itemDTO.ExpectedProperty = ""
                    itemDTO.CashDrawerProperty = DBReader("cashDrawer")
                    talkbackList.Add(itemDTO)
                Else
                    ' Produces the same item line as the header branch, for the second and later
                    ' rows of an order.
                    Dim itemDTO As New printTillBalanceDTO
                    itemDTO.t_abnProperty = invoiceDTO.t_abnProperty
                    itemDTO.t_addressProperty = invoiceDTO.t_addressProperty
                    itemDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                    itemDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                    itemDTO.TransactionsProperty = fromID & " to " & lastID
                    itemDTO.SessionOpenedProperty = startingDate
                    itemDTO.PaymentTypeProperty = DBReader("t_qana") & " * " & currentDesc & ": " & String.Format("{0:C}", (DBReader("t_amta") + ((DBReader("t_tax") * DBReader("t_amta")) / 100)))
                    itemDTO.ExpectedProperty = ""
                    itemDTO.CashDrawerProperty = DBReader("cashDrawer")
                    talkbackList.Add(itemDTO)
                End If
                ' Set after both branches, so the next row is compared against this row's order.
                currentID = DBReader("t_orderID")
            End While

            ' The grand total sums header rows only: item lines with an empty Expected are
            ' skipped, as are tips. For example, headers of $22.00 and $13.50 give $35.50 on every
            ' row.
            Dim total_Expected As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                If talkbackList(i).PaymentTypeProperty <> "Tips (included)" Then
                    If talkbackList(i).ExpectedProperty <> "" Then
                        total_Expected = total_Expected + CDbl(talkbackList(i).ExpectedProperty)
                    End If
                End If
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                ' The same total text goes on headers and item lines alike.
                talkbackList(i).t_totalProperty = String.Format("{0:C}", CDbl(total_Expected))
            Next
            ' The placeholder is added only when the query returned no rows at all.
            If talkbackList.Count = 0 Then
                Dim bDTO As New printTillBalanceDTO
                bDTO.t_abnProperty = invoiceDTO.t_abnProperty
                bDTO.t_addressProperty = invoiceDTO.t_addressProperty
                bDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                bDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                bDTO.TransactionsProperty = fromID & " to " & lastID
                bDTO.SessionOpenedProperty = startingDate
                bDTO.PaymentTypeProperty = "No transactions within selection!"
                talkbackList.Add(bDTO)
            End If
        Catch ex As Exception
            ' Any failure in this report shows the regional-settings message, whatever its real
            ' cause, and is logged as B4.
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B4 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print stock order suggestion report
    Public Function printStockReport(ByVal fromDate As String, ByVal toDate As String, ByVal showAll As Integer, ByVal showIgnored As Integer) As List(Of printStockReportDTO) Implements printDAO.printStockReport
        ' Builds the stock suggestion: for each visible product, the units sold in each of the
        ' three one-month windows before fromDate, a three-month monthly average, and the current
        ' stock with its notify level, sorted by average with the highest first. The columns jan,
        ' feb and mar hold the oldest to newest window, whichever calendar months those are.
        Dim sql As String = ""
        ' t_average divides the three-month total by 3; for example, 90 units gives 30 per month,
        ' and a product with no sales gets 0. The description joins the product and both extra
        ' lines with dashes, using empty text for nulls.
        sql = sql & "Select (A.t_dsca + ' - ' + A.t_line1 + ' - ' + A.t_line2) as t_dsca, A.t_barcode, ISNULL((select case ISNULL(F.totalSold,0) when 0 then 0 else (F.totalSold/3) end), 0) as t_average, A.*, E.t_stock, E.t_notify, E.t_ignoreStock, isnull(B.totalSold, '0') as jan, isnull(C.totalSold, '0') as feb, isnull(D.totalSold, '0') as mar from"
        sql = sql & " (Select t_productID, isnull(t_product, '') as t_dsca, isnull(t_line1, '') as t_line1, isnull(t_line2, '') as t_line2, isnull(t_barcode, '') as t_barcode from products where t_show = 1) A"
        'jan
        sql = sql & " left join"
        ' Window B runs from three months to two months before @fromDate. BETWEEN is inclusive at
        ' both ends, so an order exactly on a boundary moment is counted in both adjacent windows.
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -3, @fromDate) and DATEADD(m, -2, @fromDate)) group by t_productID) B"
        sql = sql & " on A.t_productID = B.t_productID"
        '---------------FEB
        sql = sql & " left join"
        ' Window C runs from two months to one month before @fromDate.
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -2, @fromDate) and DATEADD(m, -1, @fromDate)) group by t_productID) C"
        sql = sql & " on A.t_productID = C.t_productID"
        '---------------MAR
        sql = sql & " left join"
        ' Window D runs from one month before @fromDate up to @fromDate itself.
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -1, @fromDate) and DATEADD(m, -0, @fromDate)) group by t_productID) D"
        sql = sql & " on A.t_productID = D.t_productID"
        sql = sql & " left join"
        ' Window F covers the whole three months and feeds t_average.
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -3, @fromDate) and DATEADD(m, -0, @fromDate)) group by t_productID) F"
        sql = sql & " on A.t_productID = F.t_productID"
        sql = sql & " left join"
        ' Stock fields come from a second read of products with nulls replaced by 0, so a product
        ' with no notify level has a notify level of 0.
        sql = sql & " (Select t_productID, isnull(t_stock, 0) as t_stock, isnull(t_notify, 0) as t_notify, isnull(t_ignoreStock, 0) as t_ignoreStock from products) E"
        sql = sql & " on A.t_productID = E.t_productID"
        sql = sql & " left join"
        sql = sql & " (Select distinct t_productID from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromTime and @toTime)) G"
        sql = sql & " on A.t_productID = G.t_productID"
        sql = sql & " order by t_average desc"

        Dim DBCommand As New SqlCommand(sql, DBConnection)
        ' The date is passed as text and converted by SQL Server, so fromDate must be in a format
        ' the server's date settings can read.
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        ' The time-range text adds a time of day to each date, so @toTime covers the whole last
        ' day up to 11:59:59 PM.
        DBCommand.Parameters.AddWithValue("@fromTime", fromDate & " 0:0:1 AM")
        DBCommand.Parameters.AddWithValue("@toTime", toDate & " 11:59:59 PM")
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printStockReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read()
                ' A product is shown when it is not ignored and either showAll is non-zero or its
                ' stock is at or below its notify level. For example, with notify 5, stock 4 shows
                ' and stock 6 does not. showIgnored = 1 shows every product regardless of these
                ' tests.
                Dim canShow As Integer = 0
                If DBReader("t_ignoreStock") = 0 Then
                    If showAll = 0 Then
                        If DBReader("t_stock") <= DBReader("t_notify") Then
                            canShow = 1
                        End If
                    Else
                        canShow = 1
                    End If
                End If
                'ENDIF CANSHOW
                If canShow = 1 Or showIgnored = 1 Then
                    ' Header fields and the creator's name are repeated on every row.
                    Dim dto As New printStockReportDTO
                    dto.t_abnProperty = invoiceDTO.t_abnProperty
                    dto.t_addressProperty = invoiceDTO.t_addressProperty
                    dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                    dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                    dto.CreatedByProperty = frmMain.theStaffName
                    dto.t_productProperty = DBReader("t_dsca")
                    ' The barcode is appended in brackets only when the product has one.
                    If DBReader("t_barcode") <> "" Then
                        dto.t_productProperty += " (" & DBReader("t_barcode") & ")"
                    End If
                    dto.JanProperty = DBReader("jan")
                    dto.FebProperty = DBReader("feb")
                    dto.MarProperty = DBReader("mar")
                    dto.AverageProperty = DBReader("t_average")
                    ' The stock text gives the stock, then the notify level in brackets, for
                    ' example 4 (5).
                    dto.t_stockProperty = DBReader("t_stock") & " (" & DBReader("t_notify") & ")"
                    talkbackList.Add(dto)
                End If
            End While
            ' When no product passes the filter, one message row is returned with zero sales and
            ' an empty stock text.
            If talkbackList.Count = 0 Then
                Dim dto As New printStockReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_stockProperty = "0(0)"
                dto.JanProperty = 0
                dto.FebProperty = 0
                dto.MarProperty = 0
                dto.AverageProperty = 0
                dto.t_stockProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            ' Any failure is reported as a date/time regional-settings problem and logged as B5.
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B5 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try

        Return talkbackList
    End Function
    '@function to return a stock list
    Public Function printStockAllReport(ByVal fromDate As String, ByVal toDate As String, ByVal showAll As Integer) As List(Of printStockAllReportDTO) Implements printDAO.printStockAllReport
        Dim sql As String = ""
        ' Full stock list: every visible product with its barcode, category, supplier, two price
        ' columns, the same three monthly sales columns and average as printStockReport, and its
        ' stock with notify level. Unlike printStockReport, no row is filtered out by stock level
        ' or ignore flag.
        sql = sql & "Select A.t_IncTax_c, A.t_IncTax_s, A.t_category, A.t_barcode, A.t_supplier, (A.t_dsca) as t_dsca,ISNULL((select case ISNULL(F.totalSold,0) when 0 then 0 else (F.totalSold/3) end), 0) as t_average, A.*, E.t_stock, E.t_notify, E.t_ignoreStock, isnull(B.totalSold, '0') as jan, isnull(C.totalSold, '0') as feb, isnull(D.totalSold, '0') as mar from"
        ' Text columns default to empty strings when null, so the barcode, category and supplier
        ' fields never receive a NULL.
        sql = sql & " (Select isnull(t_IncTax_c, '') as t_IncTax_c, isnull(t_IncTax_s, '') as t_IncTax_s, isnull(t_barcode, '') as t_barcode, isnull(t_category, '') as t_category, isnull(t_supplier, '') as t_supplier, t_productID, isnull(t_product, '') as t_dsca, isnull(t_line1, '') as t_line1, isnull(t_line2, '') as t_line2 from products where t_show = 1) A"
        'jan
        sql = sql & " left join"
        ' The sales windows repeat printStockReport's: three one-month slices before @fromDate and
        ' one three-month span for the average.
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -3, @fromDate) and DATEADD(m, -2, @fromDate)) group by t_productID) B"
        sql = sql & " on A.t_productID = B.t_productID"
        '---------------FEB
        sql = sql & " left join"
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -2, @fromDate) and DATEADD(m, -1, @fromDate)) group by t_productID) C"
        sql = sql & " on A.t_productID = C.t_productID"
        '---------------MAR
        sql = sql & " left join"
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -1, @fromDate) and DATEADD(m, -0, @fromDate)) group by t_productID) D"
        sql = sql & " on A.t_productID = D.t_productID"
        sql = sql & " left join"
        sql = sql & " (Select t_productID, SUM(t_qana) as totalSold from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between DATEADD(m, -3, @fromDate) and DATEADD(m, -0, @fromDate)) group by t_productID) F"
        sql = sql & " on A.t_productID = F.t_productID"
        sql = sql & " left join"
        sql = sql & " (Select t_productID, isnull(t_stock, 0) as t_stock, isnull(t_notify, 0) as t_notify, isnull(t_ignoreStock, 0) as t_ignoreStock from products) E"
        sql = sql & " on A.t_productID = E.t_productID"
        sql = sql & " left join"
        sql = sql & " (Select distinct t_productID from orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromTime and @toTime)) G"
        ' Sorting by category ascending brings products of one category together.
        sql = sql & " on A.t_productID = G.t_productID order by A.t_category asc"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@fromTime", fromDate & " 0:0:1 AM")
        DBCommand.Parameters.AddWithValue("@toTime", toDate & " 11:59:59 PM")
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printStockAllReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read()
                Dim canShow As Integer = 0
                Dim dto As New printStockAllReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = DBReader("t_dsca")
                dto.t_barcodeProperty = DBReader("t_barcode")
                dto.t_categoryProperty = DBReader("t_category")
                dto.t_supplierProperty = DBReader("t_supplier")
                ' t_IncTax_s fills the price column and t_IncTax_c the cost column, each converted
                ' with CDbl and written as currency text.
                dto.t_priceProperty = String.Format("{0:C}", CDbl(DBReader("t_IncTax_s")))
                dto.t_costProperty = String.Format("{0:C}", CDbl(DBReader("t_IncTax_c")))
                dto.JanProperty = DBReader("jan")
                dto.FebProperty = DBReader("feb")
                dto.MarProperty = DBReader("mar")
                dto.AverageProperty = DBReader("t_average")
                ' The stock text gives the stock, then the notify level in brackets, as in
                ' printStockReport.
                dto.t_stockProperty = DBReader("t_stock") & " (" & DBReader("t_notify") & ")"
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printStockAllReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_stockProperty = "0(0)"
                dto.JanProperty = 0
                dto.FebProperty = 0
                dto.MarProperty = 0
                dto.AverageProperty = 0
                dto.t_stockProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            ' Logged under its own code, B5xx, to tell it apart from printStockReport.
            errorDAO.insertError("B5xx " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print sales report.
    Public Function printSalesReport(ByVal fromDate As String, ByVal toDate As String, ByVal t_option As Integer) As List(Of printSalesReportDTO) Implements printDAO.printSalesReport
        ' t_option 0 lists every visible product with its sales in the date range, and t_option 1
        ' lists sales per staff string. Any other value leaves the SQL text empty, so
        ' ExecuteReader fails into the catch.
        Dim sql As String = ""
        If t_option = 0 Then
            ' Products come first and sales are left-joined, so products with no sales in the
            ' range still appear, carrying isnull defaults.
            sql = sql & " Select isnull(X.t_IncTax_s, '0') as t_IncTax_s, X.t_product, X.t_category, isnull(Y.totalQty, '') as totalQty, isnull(Y.totalValue, '') as totalValue, isnull(Y.totalProfit, '') as totalProfit, isnull(Y.[t_product], '') as t_product, isnull(Y.totalGST, '') as totalGST from"
            sql = sql & " (Select t_productID, t_product, t_IncTax_s, t_category from products where t_show = 1) X left join("
            ' Per-product aggregates: value adds the tax percent to each line, profit is t_amta
            ' less quantity times t_copr, and GST sums only taxed lines, because NULLIF turns a 0%
            ' rate into NULL, which SUM skips. For example, t_amta 20, t_tax 10, t_qana 2 and
            ' t_copr 6 give a value of 22, GST of 2 and a profit of 8.
            sql = sql & " Select C.t_product, C.t_line1,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate) Group by t_productID) B, (SELECT [t_productID],[t_product], t_line1 FROM [products]) C where  B.t_productID = C.t_productID"
            ' Sorted by quantity sold, highest first.
            sql = sql & " ) Y on X.t_productID = Y.t_productID ORDER by Y.totalQty DESC"

            'overwrites the sql for jalmedor specifically
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("JALMEDOR") Then
                ' For one specific business name, the query is replaced. It also groups by item
                ' description, so a product sold under different descriptions gives separate rows,
                ' ordered by category, product ID and description.
                sql = " Select X.t_productID, isnull(X.t_IncTax_s, '0') as t_IncTax_s, X.t_product, Y.t_dsca, X.t_category, isnull(Y.totalQty, '') as totalQty, isnull(Y.totalValue, '') as totalValue, isnull(Y.totalProfit, '') as totalProfit, isnull(Y.[t_product], '') as t_product, isnull(Y.totalGST, '') as totalGST from"
                sql = sql & " (Select t_productID, t_product, t_IncTax_s, t_category from products where t_show = 1) X left join("
                sql = sql & " Select C.t_product, C.t_line1,B.* from (Select t_productID, t_dsca, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate) Group by t_productID, t_dsca) B, (SELECT [t_productID],[t_product], t_line1 FROM [products]) C where  B.t_productID = C.t_productID"
                sql = sql & " ) Y on X.t_productID = Y.t_productID ORDER by t_category ASC, X.t_productID ASC, Y.t_dsca ASC"
            End If
        ElseIf t_option = 1 Then
            ' Per-staff variant: item totals are first summed per order, then joined to visible
            ' orders in the range and summed again per staff string.
            sql = "Select B.t_staffString, Sum(A.totalQty) as totalQty, Sum(A.totalValue) as totalValue, Sum(A.totalProfit) as totalProfit, Sum(A.totalGST) as totalGST From (Select t_orderID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST from orderItems group by t_orderID) A, (Select t_orderID, t_staffString from orders where t_show = 1 and t_date between @fromDate and @toDate) B where A.t_orderID = B.t_orderID Group by B.t_staffString"
        End If
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)

        ' getTotalDiscount runs before the report connection opens. Its result is copied onto
        ' every row and decides whether a bulk-discount row is added.
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                ' Starts as the overall discount; for t_option 0, it is replaced below by the
                ' product's own discount.
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                Try
                    ' The header's ABN field carries the report period instead, and the address
                    ' and phone are left blank.
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try
                dto.t_addressProperty = ""
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = ""
                ' Covers are recounted on DBConnection1 for every row. This works because this
                ' report's reader stays open on DBConnection, not on DBConnection1.
                dto.CreatedByProperty = frmMain.theStaffName & " (Covers: " & getNumberOfPeopleBetweenID(fromDate, toDate) & ")"
                If t_option = 0 Then
                    ' For the business-name special case, the item description is preferred when
                    ' present, with the product name as fallback.
                    If invoiceDTO.t_businessNameProperty.ToUpper().Contains("JALMEDOR") Then
                        If Not (IsDBNull(DBReader("t_dsca"))) Then
                            dto.t_productProperty = DBReader("t_dsca")
                        Else
                            dto.t_productProperty = DBReader("t_product")
                        End If
                    Else
                        dto.t_productProperty = DBReader("t_product")
                    End If

                Else
                    dto.t_productProperty = DBReader("t_staffString")
                End If
                ' These four fields take the converted numbers directly, while the other sales
                ' reports in this file store currency text.
                dto.t_gstProperty = CDbl(DBReader("totalGST"))
                dto.t_quantityProperty = CDbl(DBReader("totalQty"))
                dto.t_profitProperty = CDbl(DBReader("totalProfit"))
                dto.t_valueProperty = CDbl(DBReader("totalValue"))
                ' Staff rows keep N/A, and product rows overwrite it below with their category.
                dto.t_categoryProperty = "N/A"
                If t_option = 0 Then
                    dto.t_categoryProperty = DBReader("t_category")
                    Try
                        ' Per-unit averages: for example, a value of 22 over a quantity of 2 gives
                        ' $11.00. If anything throws while dividing or formatting, both fields
                        ' read error.
                        dto.t_avgSaleProperty = String.Format("{0:C}", CDbl(DBReader("totalValue")) / CDbl(DBReader("totalQty")))
                        dto.t_avgProfitProperty = String.Format("{0:C}", CDbl(DBReader("totalProfit")) / CDbl(DBReader("totalQty")))
                    Catch ex As Exception
                        dto.t_avgSaleProperty = "error"
                        dto.t_avgProfitProperty = "error"
                    End Try
                    Try
                        Dim actualDiscout As Double = 0
                        ' The product discount is the list value less what was actually taken, and
                        ' never negative. For example, t_IncTax_s 5 and quantity 4 give a list
                        ' value of 20, so a value of 18 shows $2.00 and a value of 21 shows $0.00.
                        If DBReader("totalValue") < CDbl(DBReader("t_IncTax_s") * DBReader("totalQty")) Then
                            actualDiscout = CDbl(CDbl(DBReader("t_IncTax_s") * DBReader("totalQty")) - DBReader("totalValue"))
                        Else
                            actualDiscout = 0
                        End If
                        dto.t_discountProperty = String.Format("{0:C}", CDbl(actualDiscout))
                    Catch ex As Exception
                        dto.t_discountProperty = "error"
                    End Try
                End If
                talkbackList.Add(dto)
            End While
            ' A bulk-discount row is added whenever the overall discount is non-zero. It is added
            ' before the totals loop, so its value, GST and profit are counted in the totals and
            ' the percentage shares.
            If allDiscounts <> 0 Then
                Dim aDTO As New printSalesReportDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                aDTO.CreatedByProperty = frmMain.theStaffName
                aDTO.t_productProperty = "*** BULK DISCOUNT ***"
                aDTO.t_categoryProperty = "N/A"
                aDTO.t_discountProperty = 0
                ' GST is the tax share of an amount that includes 10% tax. For example, an
                ' allDiscounts of 11 gives 11 - 11/1.1 = $1.00.
                aDTO.t_gstProperty = String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts / 1.1)))
                aDTO.t_quantityProperty = 0
                ' Profit is the remainder after that GST, so 11 gives 10. Formatting to currency
                ' and parsing back rounds it to the currency's decimal places.
                aDTO.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts - (allDiscounts / 1.1)))))
                aDTO.t_valueProperty = String.Format("{0:C}", CDbl(allDiscounts))
                talkbackList.Add(aDTO)
            End If

            ' Grand totals run over the product or staff rows plus any bulk row, with text fields
            ' parsed back through CDbl.
            Dim totalGST As Double = 0
            Dim total_Quantity As Double = 0
            Dim total_Profit As Double = 0
            Dim total_Value As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                totalGST = totalGST + CDbl(talkbackList(i).t_gstProperty)
                total_Quantity = total_Quantity + CDbl(talkbackList(i).t_quantityProperty)
                total_Profit = total_Profit + talkbackList(i).t_profitProperty
                total_Value = total_Value + CDbl(talkbackList(i).t_valueProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_gst_totalProperty = String.Format("{0:C}", CDbl(totalGST))
                talkbackList(i).t_quantity_totalProperty = CDbl(total_Quantity)
                talkbackList(i).t_profit_totalProperty = String.Format("{0:C}", CDbl(total_Profit))
                talkbackList(i).t_value_totalProperty = String.Format("{0:C}", CDbl(total_Value))
                'now calculate percentage
                If t_option = 0 Then
                    ' Gives each product row's share of the totals; for example, a value of 22 out
                    ' of a total of 220 prints as 10.0%. Only t_option 0 rows get shares.
                    talkbackList(i).t_perSaleProperty = String.Format("{0:0.0%}", CDbl(talkbackList(i).t_valueProperty) / total_Value)
                    talkbackList(i).t_perProfitProperty = String.Format("{0:0.0%}", CDbl(talkbackList(i).t_profitProperty) / total_Profit)
                End If
            Next
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_gstProperty = "0"
                dto.t_productProperty = ""
                dto.t_profitProperty = 0
                dto.t_quantityProperty = "0"
                dto.t_valueProperty = "0"
                talkbackList.Add(dto)
            End If

        Catch ex As Exception
            ' Any failure is shown as a date/time regional-settings message and logged as B6.
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B6 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print sales report by category
    Public Function printSalesReportByCategory(ByVal fromDate As String, ByVal toDate As String, ByVal t_option As Integer, ByVal t_cat As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByCategory
        ' Sales per product for one category t_cat, or for all products when t_cat is ALL in any
        ' letter case. Only products that sold in the range appear, because items are inner-joined
        ' to products. t_option 1 gives per-staff totals instead.
        Dim sql As String = ""
        If t_option = 0 Then
            If UCase(t_cat) = "ALL" Then
                ' Items of visible orders in the range are summed per product with the same value,
                ' profit and GST formulas as printSalesReport, then joined to product names.
                sql = "Select C.t_product, C.t_line1,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From (Select t_productID, t_qana, t_amta, t_tax, t_copr From (Select t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr from orderItems) ZZ,(SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate) YY where ZZ.t_orderID = YY.t_orderID) XXX Group by t_productID) B, (SELECT [t_productID],[t_product], t_line1 FROM [products]) C where  B.t_productID = C.t_productID"
            Else
                ' The category filter sits on the products side of the inner join, so products of
                ' other categories drop out.
                sql = "Select C.t_product, C.t_line1,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From (Select t_productID, t_qana, t_amta, t_tax, t_copr From (Select t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr from orderItems) ZZ,(SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate) YY where ZZ.t_orderID = YY.t_orderID) XXX Group by t_productID) B, (SELECT [t_productID],[t_product], t_line1 FROM [products] where t_category = @t_cat) C where  B.t_productID = C.t_productID"
            End If

        ElseIf t_option = 1 Then
            sql = "Select B.t_staffString, Sum(A.totalQty) as totalQty, Sum(A.totalValue) as totalValue, Sum(A.totalProfit) as totalProfit, Sum(A.totalGST) as totalGST From (Select t_orderID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST from orderItems group by t_orderID) A, (Select t_orderID, t_staffString from orders where t_show = 1 and t_date between @fromDate and @toDate) B where A.t_orderID = B.t_orderID Group by B.t_staffString"
        End If
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        ' @t_cat is always added, but only the single-category query text refers to it.
        DBCommand.Parameters.AddWithValue("@t_cat", If(t_cat, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            ' CommandTimeout is in seconds, so 999999 is about 11.6 days. Setting it after Open
            ' still takes effect because the value is used when the command executes.
            DBCommand.CommandTimeout = 999999
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                Try
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try
                dto.t_addressProperty = ""
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = ""
                dto.CreatedByProperty = frmMain.theStaffName & " (Covers: " & getNumberOfPeopleBetweenID(fromDate, toDate) & ")"
                If t_option = 0 Then
                    ' The product name gets its apostrophes doubled and, when present, its first
                    ' extra line in brackets; for example, Latte with line1 Large gives Latte
                    ' (Large).
                    If DBReader("t_line1").ToString() <> "" Then
                        dto.t_productProperty = (DBReader("t_product").ToString().Replace("'", "''")) + " (" & DBReader("t_line1") & ")"
                    Else
                        dto.t_productProperty = DBReader("t_product").ToString().Replace("'", "''")
                    End If
                Else
                    dto.t_productProperty = DBReader("t_staffString")
                End If
                dto.t_gstProperty = String.Format("{0:C}", CDbl(DBReader("totalGST")))
                dto.t_quantityProperty = CDbl(DBReader("totalQty"))
                ' Formatting to currency and parsing back rounds profit to the currency's decimal
                ' places before it is summed.
                dto.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(DBReader("totalProfit"))))
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("totalValue")))
                talkbackList.Add(dto)
            End While
            ' The same bulk-discount row as in printSalesReport, but without a category, added
            ' before the totals so it counts in them.
            If allDiscounts <> 0 Then
                Dim aDTO As New printSalesReportDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                aDTO.CreatedByProperty = frmMain.theStaffName
                aDTO.t_productProperty = "*** BULK DISCOUNT ***"
                aDTO.t_discountProperty = 0
                aDTO.t_gstProperty = String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts / 1.1)))
                aDTO.t_quantityProperty = 0
                aDTO.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts - (allDiscounts / 1.1)))))
                aDTO.t_valueProperty = String.Format("{0:C}", CDbl(allDiscounts))
                talkbackList.Add(aDTO)
            End If

            Dim totalGST As Double = 0
            Dim total_Quantity As Double = 0
            Dim total_Profit As Double = 0
            Dim total_Value As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                ' Totals parse the currency text written above back through CDbl.
                totalGST = totalGST + CDbl(talkbackList(i).t_gstProperty)
                total_Quantity = total_Quantity + CDbl(talkbackList(i).t_quantityProperty)
                total_Profit = total_Profit + talkbackList(i).t_profitProperty
                total_Value = total_Value + CDbl(talkbackList(i).t_valueProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_gst_totalProperty = String.Format("{0:C}", CDbl(totalGST))
                talkbackList(i).t_quantity_totalProperty = CDbl(total_Quantity)
                talkbackList(i).t_profit_totalProperty = String.Format("{0:C}", CDbl(total_Profit))
                talkbackList(i).t_value_totalProperty = String.Format("{0:C}", CDbl(total_Value))
            Next
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_gstProperty = ""
                dto.t_productProperty = ""
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B7 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print payment type report
#Region "print payment type report"

    Public Function printPaymentTypeReport(ByVal fromDate As String, ByVal toDate As String) As List(Of printPaymentTypeReportDTO) Implements printDAO.printPaymentTypeReport
        ' Sums payments per method for payments dated in the range whose order is visible and also
        ' dated in the range, skipping Account. It then adds one on-account row for the unpaid
        ' remainder and stamps a grand total on every row.
        Dim sql As String = "select A.t_paymentMethod, isnull(sum(A.t_paid),0) as totalPaid  from"
        sql = sql & " (Select t_orderID, t_paid, t_paymentMethod from payments where t_paymentMethod <> 'Account' and t_datePaid between @fromDate and @toDate) A,"
        sql = sql & " (SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate) B"
        sql = sql & " where A.t_orderID = B.t_orderID"
        sql = sql & " group by A.t_paymentMethod"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printPaymentTypeReportDTO)
        Dim vDAO As New orderDAOImpl
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            'for each payment saved...
            While DBReader.Read()
                Dim aDTO As New printPaymentTypeReportDTO
                Try
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try

                aDTO.t_addressProperty = ""
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = ""
                ' Covers are counted per row on DBConnection1 while this reader stays open on
                ' DBConnection.
                aDTO.CreatedByProperty = frmMain.theStaffName & " (Covers: " & getNumberOfPeopleBetweenID(fromDate, toDate) & ")"
                aDTO.t_productProperty = DBReader("t_paymentMethod")
                aDTO.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("totalPaid")))
                talkbackList.Add(aDTO)
            End While
            Dim totalValue As Double = 0
            'include account
            totalValue = 0
            ' Gets the remaining balance of orders in the range after non-Account payments. The
            ' row is added for any non-zero result, including a negative one when payments exceed
            ' the discounted order totals.
            totalValue = returnAllNonAccount(fromDate, toDate)
            If totalValue <> 0 Then
                Dim aDTO As New printPaymentTypeReportDTO
                Try
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try

                aDTO.t_addressProperty = ""
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = ""
                aDTO.CreatedByProperty = frmMain.theStaffName
                aDTO.t_productProperty = "*** ON ACCOUNT ***"
                aDTO.t_valueProperty = String.Format("{0:C}", CDbl(totalValue))
                talkbackList.Add(aDTO)
            End If

            ' The grand total includes the on-account row; for example, Cash $300.00, Card $200.00
            ' and on-account $50.00 give $550.00.
            totalValue = 0
            For i As Integer = 0 To talkbackList.Count - 1
                totalValue += CDbl(talkbackList(i).t_valueProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_value_totalProperty = String.Format("{0:C}", CDbl(totalValue))
            Next
            'if no data
            If talkbackList.Count = 0 Then
                ' The placeholder appears only when there are neither method rows nor an
                ' on-account balance.
                Dim aDTO As New printPaymentTypeReportDTO
                Try
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    aDTO.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try
                aDTO.t_addressProperty = ""
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = ""
                aDTO.CreatedByProperty = frmMain.theStaffName
                aDTO.t_productProperty = "No data within selection, try a different time frame?"
                aDTO.t_productProperty = ""
                aDTO.t_valueProperty = ""
                talkbackList.Add(aDTO)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            ' Logged as B8 after the dialog closes.
            errorDAO.insertError("B8 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

#End Region

    '@function to return number of people
    Public Function getNumberOfPeopleBetweenID(ByVal fromDate As String, ByVal toDate As String) As Integer Implements printDAO.getNumberOfPeopleBetweenID
        ' Sums numberOfPeople over visible orders in the range, and isnull returns 0 when no order
        ' matches.
        Dim theString As String = "SELECT isnull(sum([numberOfPeople]), '0') as numberOfPeople " & _
            " FROM [dbo].[orders] where t_show = 1 and t_date between @fromDate and @toDate"
        ' Runs on DBConnection1 because report loops call it while DBConnection holds their open
        ' reader. Because it opens DBConnection1, its caller must not already have DBConnection1
        ' open.
        Dim DBCommand As New SqlCommand(theString, DBConnection1)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim retVal As Integer = 0
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read()
                retVal = DBReader("numberOfPeople")
            End While
        Catch ex As Exception
            ' A failure shows its own dialog, logs B9 and returns 0. Since each report row calls
            ' this, a persistent failure shows the dialog once per row and prints Covers: 0.
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B9 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return retVal
    End Function

    '@fucntion to return all non account payments
#Region "return all non account payments"
    Public Function returnAllNonAccount(ByVal fromDate As String, ByVal toDate As String) As Double Implements printDAO.returnAllNonAccount
        ' For each visible order in the range, computes the order total less discount less the sum
        ' of its non-Account payments, and the loop adds up these remainders. For example, a total
        ' of 50, a discount of 5 and 30 paid in cash leave 15, while a fully paid order leaves 0.
        Dim theString As String = "Select (C.t_orderTotal - (Select isnull(sum(t_paid), 0) as totalPaid from payments where t_paymentMethod <> 'Account' and t_orderID = A.t_orderID)) as totalRemaining"
        ' Derived table C supplies the discounted total for each order of A by order ID.
        theString += " from (SELECT * FROM orders where t_show = 1 and t_date between @fromDate and @toDate) A, (Select t_orderID, (t_orderTotal-t_discount) as t_orderTotal from orders) C where A.t_orderID = C.t_orderID"
        ' Runs on DBConnection1 so printPaymentTypeReport can call it while its own reader is
        ' still open on DBConnection.
        Dim DBCommand As New SqlCommand(theString, DBConnection1)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim total As Double = 0
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read()
                ' Each row adds one order's remainder, so an empty range returns 0.
                total += DBReader("totalRemaining")
            End While
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B10 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return total
    End Function
#End Region

    '@function to print sales report by cat with OBT'S input param
    Public Function printSalesReportByCategory(ByVal fromDate As String, ByVal toDate As String, ByVal isOldBar As Integer) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByCategory
        ' isOldBar = 1 limits orders to those with a payment through one fixed drawer name, and
        ' any other value reports all orders.
        Dim strExtra As String = String.Empty
        If isOldBar = 1 Then strExtra = " and t_orderID in (SELECT t_orderID FROM payments where cashDrawer = 'OBT-POS-4')"
        ' Per-product sums, using the same formulas as printSalesReport, are left-joined to
        ' products for their category and then summed again per category. Products with no
        ' category, or no product row, report as Unknown.
        Dim sql As String = "select isnull(X.t_category,'Unknown') as t_category, sum(totalQty) as totalQty, sum(totalValue) as totalValue, sum(totalProfit) as totalProfit, sum(totalGST) as totalGST from (Select C.t_category,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From (Select t_productID, t_qana, t_amta, t_tax, t_copr From (Select t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr from orderItems) ZZ,(SELECT t_orderID FROM orders where t_show = 1 and t_date between @fromDate and @toDate " & strExtra & ") YY where ZZ.t_orderID = YY.t_orderID) XXX Group by t_productID) B left join (SELECT [t_productID],[t_category] FROM [products]) C ON B.t_productID = C.t_productID) X group by t_category"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        ' The discount lookup receives the same isOldBar flag as the query filter.
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, isOldBar)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                Try
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                Catch ex As Exception
                    dto.t_abnProperty = "Report for Period: " & fromDate & " to " & toDate
                End Try

                ' Unlike the product report, this keeps the business address and phone on each
                ' row.
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                ' Category names get their apostrophes doubled and line breaks turned into commas.
                dto.t_productProperty = DBReader("t_category").ToString().Replace("'", "''").Replace(vbNewLine, ",")
                dto.t_gstProperty = String.Format("{0:C}", CDbl(DBReader("totalGST")))
                dto.t_quantityProperty = CDbl(DBReader("totalQty"))
                ' Formatting to currency and parsing back rounds profit before it is summed.
                dto.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(DBReader("totalProfit"))))
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("totalValue")))
                talkbackList.Add(dto)
            End While
            If allDiscounts <> 0 Then
                Dim aDTO As New printSalesReportDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                aDTO.CreatedByProperty = frmMain.theStaffName
                aDTO.t_productProperty = "*** BULK DISCOUNT ***"
                aDTO.t_discountProperty = 0
                aDTO.t_gstProperty = String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts / 1.1)))
                aDTO.t_quantityProperty = 0
                aDTO.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(allDiscounts - (allDiscounts - (allDiscounts / 1.1)))))
                aDTO.t_valueProperty = String.Format("{0:C}", CDbl(allDiscounts))
                talkbackList.Add(aDTO)
            End If

            Dim totalGST As Double = 0
            Dim total_Quantity As Double = 0
            Dim total_Profit As Double = 0
            Dim total_Value As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                totalGST = totalGST + CDbl(talkbackList(i).t_gstProperty)
                total_Quantity = total_Quantity + CDbl(talkbackList(i).t_quantityProperty)
                total_Profit = total_Profit + talkbackList(i).t_profitProperty
                total_Value = total_Value + CDbl(talkbackList(i).t_valueProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_gst_totalProperty = String.Format("{0:C}", CDbl(totalGST))
                talkbackList(i).t_quantity_totalProperty = CDbl(total_Quantity)
                talkbackList(i).t_profit_totalProperty = String.Format("{0:C}", CDbl(total_Profit))
                talkbackList(i).t_value_totalProperty = String.Format("{0:C}", CDbl(total_Value))
            Next
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_gstProperty = ""
                dto.t_productProperty = ""
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            ' Any failure is shown as a date/time regional-settings message and logged as B11.
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B11 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print sales report by driver
    Public Function printSalesReportByDriver(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByDriver
        ' Lists each visible order in the range with its discounted total and driver name. An
        ' order whose driver has no staff row shows -- unknown --.
        Dim sql As String = "Select t_orderID, t_date, (t_orderTotal-t_discount) as t_orderTotal, isnull((select t_name from staff where t_staffID = O.t_driver), '-- unknown --') as staffName from orders O where t_show = 1 and t_date between @fromDate and @toDate"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                ' Fields are reused: product holds the order ID, profit the discounted total
                ' rounded through currency text, quantity the order date, and value the driver
                ' name.
                dto.t_productProperty = DBReader("t_orderID")
                dto.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(DBReader("t_orderTotal"))))
                ' The date is printed as day, abbreviated month and year, in the dd MMM, yyyy
                ' pattern.
                dto.t_quantityProperty = Format(DBReader("t_date"), "dd MMM, yyyy")
                dto.t_valueProperty = DBReader("staffName")
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B12 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print sales report by hour
    Public Function printSalesReportByHour(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByHour
        'corrected 23/05/2014
        Dim sql As String = "select datepart(hh,t_date) as theHour, sum((t_orderTotal-t_discount)) as totalSales" & _
            " from orders where t_date between @fromDate and @toDate and t_show = 1" & _
            " group by datepart(hh,t_date) order by datepart(hh,t_date) asc"
        ' The query groups discounted totals of visible orders by the hour of t_date, earliest
        ' first. Hours with no orders produce no row.
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                Try
                    ' The period is reformatted when both dates parse with CDate; otherwise the
                    ' raw strings are shown.
                    dto.CreatedByProperty = "Report period: " & Format(CDate(fromDate), "dd MMM, yyyy") & " to " & Format(CDate(toDate), "dd MMM, yyyy")
                Catch ex As Exception
                    dto.CreatedByProperty = "Report period: " & fromDate & " to " & toDate
                End Try
                ' Hours 0 to 12 print with AM, and 13 to 23 print as the hour minus 12 with PM;
                ' for example, 12 prints 12 AM, 13 prints 1 PM and 0 prints 0 AM.
                If DBReader("theHour") < 13 Then
                    dto.t_productProperty = DBReader("theHour") & " AM"
                Else
                    dto.t_productProperty = (DBReader("theHour") - 12) & " PM"
                End If
                ' Only the hour label and the sales value are filled on each row, and no grand
                ' total is computed.
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("totalSales")))
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B13 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print sales report for owner 1
    Public Function printSalesReportForOwner_1(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportForOwner_1
        ' Lists item lines sold below the product's current price. For orders in the range, it
        ' compares what each line took with quantity times t_IncTax_s and keeps the lines that
        ' fall short by more than one cent.
        Dim sql As String = ""
        ' SoldFor is t_amta plus t_amta divided by t_tax, or t_amta alone when t_tax is 0; for
        ' example, t_amta 10 and t_tax 10 give 11. SellingPrice is quantity times t_IncTax_s.
        sql = sql & ControlChars.NewLine & "Select W.t_staff, W.t_staffString, X.t_orderID, X.t_dsca, (X.t_amta + (Select Case when X.t_tax=0 then 0 Else (X.t_amta/X.t_tax) End)) as SoldFor, (X.t_qana * t_IncTax_s) as SellingPrice"
        sql = sql & ControlChars.NewLine & "From"
        ' The order filter here has only the date range, with no t_show condition.
        sql = sql & ControlChars.NewLine & "(Select t_orderID, t_staff, t_staffString from orders where t_date between @fromDate and @toDate) W"
        sql = sql & ControlChars.NewLine & "left join"
        ' The items and products are both left-joined, so an order without items still yields a
        ' row, with NULL item columns.
        sql = sql & ControlChars.NewLine & "(SELECT t_orderID, [t_productID],t_dsca, [t_qana],[t_amta],t_tax FROM [orderItems]) X"
        sql = sql & ControlChars.NewLine & "on W.t_orderID = X.t_orderID"
        sql = sql & ControlChars.NewLine & "left join"
        sql = sql & ControlChars.NewLine & "(Select t_productID, t_IncTax_s from products) Y"
        sql = sql & ControlChars.NewLine & "on X.t_productID = Y.t_productID"

        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                ' Fields are reused: product holds the staff value, profit total the staff string,
                ' quantity total the order ID, and value total the description, with quotes
                ' doubled and line breaks turned into commas.
                dto.t_productProperty = DBReader("t_staff")
                dto.t_profit_totalProperty = DBReader("t_staffString")
                dto.t_quantity_totalProperty = DBReader("t_orderID")
                dto.t_value_totalProperty = DBReader("t_dsca").ToString().Replace("'", "''").Replace(vbNewLine, ",")
                dto.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(DBReader("SoldFor"))))
                dto.t_quantityProperty = String.Format("{0:C}", CDbl(DBReader("SellingPrice")))
                ' The value column is the shortfall; for example, a SellingPrice of 12 and a
                ' SoldFor of 11 give $1.00.
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("SellingPrice")) - CDbl(DBReader("SoldFor")))
                ' Rows short by one cent or less are dropped, so the example above is kept because
                ' 11 is below 11.99.
                If CDbl(DBReader("SoldFor")) < CDbl(DBReader("SellingPrice")) - 0.01 Then
                    talkbackList.Add(dto)
                End If
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B14 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function
    '@function to print sales report for owner 2
    Public Function printSalesReportForOwner_2(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportForOwner_2
        ' Returns every order in the range, whatever its t_show, with its staff, discount and
        ' undiscounted total.
        Dim sql As String = "Select t_orderID, t_staff, t_staffString, t_discount, (t_orderTotal) as OriginalTotal from orders where t_date between @fromDate and @toDate"

        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                ' Fields are reused: product holds the order ID, profit total the staff value,
                ' quantity total the staff string, profit the discount, and quantity the original
                ' total as currency text.
                dto.t_productProperty = DBReader("t_orderID")
                dto.t_profit_totalProperty = DBReader("t_staff")
                dto.t_quantity_totalProperty = DBReader("t_staffString")
                dto.t_profitProperty = CDbl(String.Format("{0:C}", CDbl(DBReader("t_discount"))))
                dto.t_quantityProperty = String.Format("{0:C}", CDbl(DBReader("OriginalTotal")))
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B15 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print discount noted
#Region "print discount noted"
    Public Function printDiscountNotes(ByVal fromDate As String, ByVal toDate As String) As List(Of printStaffDiscountDTO) Implements printDAO.printDiscountNotes
        ' Selects visible orders in the range with a positive discount, with their staff string
        ' and discount note, which is empty when missing.
        Dim sql = "Select t_orderID, t_staffString, isnull(t_discount_note, '') as t_discount_note, t_discount from orders where t_date between @fromDate and @toDate and t_discount > 0 and t_show = 1"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printStaffDiscountDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read
                Dim dDTO As New printStaffDiscountDTO
                dDTO.CreatedByProperty = frmMain.theStaffName
                dDTO.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dDTO.t_abnProperty = invoiceDTO.t_abnProperty
                dDTO.t_addressProperty = invoiceDTO.t_addressProperty
                dDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dDTO.t_nameProperty = DBReader("t_staffString")
                ' Replaces the overall discount set earlier with this order's own discount.
                dDTO.t_discountProperty = String.Format("{0:C}", CDbl(DBReader("t_discount")))
                dDTO.t_invProperty = DBReader("t_orderID")
                dDTO.t_noteProperty = DBReader("t_discount_note")
                talkbackList.Add(dDTO)
            End While
            ' Totals the listed discounts; for example, $5.00 and $2.50 give $7.50 on every row.
            Dim total_Discount As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                total_Discount += CDbl(talkbackList(i).t_discountProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                talkbackList(i).t_discount_totalProperty = String.Format("{0:C}", CDbl(total_Discount))
            Next
            ' The placeholder sets the total fields to empty text.
            If talkbackList.Count = 0 Then
                Dim dDTO As New printStaffDiscountDTO
                dDTO.CreatedByProperty = frmMain.theStaffName
                dDTO.t_discountProperty = String.Format("{0:C}", CDbl(allDiscounts))
                dDTO.t_abnProperty = invoiceDTO.t_abnProperty
                dDTO.t_addressProperty = invoiceDTO.t_addressProperty
                dDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dDTO.t_nameProperty = "No data within timeframe!"
                dDTO.t_discountProperty = ""
                dDTO.t_invProperty = ""
                dDTO.t_noteProperty = ""
                dDTO.t_discount_totalProperty = ""
                talkbackList.Add(dDTO)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B16 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function
#End Region

    '@function to print customer sales report
    Public Function printCustomerSalesReport(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerSalesReportDTO) Implements printDAO.printCustomerSalesReport
        ' Customers with at least one visible order in the range, with their summed discounted
        ' spend. The inner join leaves out customers who have no such order.
        Dim sql As String = "Select A.*, B.* from (SELECT t_customerID, [t_name],[t_surname],[t_phone],[t_mobile],[t_email] FROM [customers]) A, (select t_customerID, sum(t_orderTotal-t_discount) as total from [orders] where t_show = 1 and t_date between @fromDate and @toDate group by t_customerID) B where A.t_customerID = B.t_customerID"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printCustomerSalesReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            ' No placeholder row is added here, so an empty range returns an empty list.
            While DBReader.Read
                Dim cDTO As New printCustomerSalesReportDTO
                cDTO.Name = DBReader("t_name")
                cDTO.Surname = DBReader("t_surname")
                cDTO.Phone = DBReader("t_phone")
                cDTO.Mobile = DBReader("t_mobile")
                cDTO.Email = DBReader("t_email")
                ' Only the total is formatted as currency; the contact fields are copied as read.
                cDTO.Total = String.Format("{0:C}", CDbl(DBReader("total")))
                talkbackList.Add(cDTO)
            End While
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B17 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    'print voucher by sales report
    Public Function printSalesReportGiftVoucher(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportGiftVoucher
        ' Voucher payments dated in the range, joined to the name of the staff member on the
        ' voucher record. Payments whose voucher ID has no giftVouchers row are dropped by the
        ' join.
        Dim sql As String = "Select X.*, Y.staffName FROM (Select t_orderID, t_paid, t_voucherID from payments where t_paymentMethod = 'Voucher' and t_datePaid between @fromDate and @toDate) X,(select t_voucherID, (Select t_name from staff where t_staffID = V.t_staffID) as staffName from giftVouchers V) Y where X.t_voucherID = Y.t_voucherID"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        'print all discounts regardless
        Dim allDiscounts As Double = vDAO.getTotalDiscount(fromDate, toDate, 0)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                ' Fields are reused: product holds the voucher ID, profit total the order ID,
                ' value total the amount paid, and quantity total the staff name. No business
                ' header is set on these rows.
                dto.t_productProperty = DBReader("t_voucherID")
                dto.t_profit_totalProperty = DBReader("t_orderID")
                dto.t_value_totalProperty = DBReader("t_paid")
                dto.t_quantity_totalProperty = DBReader("staffName")
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profit_totalProperty = ""
                dto.t_value_totalProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B18 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print a list of customer sales
#Region "print a list of customer sales"

    Public Function printSalesReportByCustomer(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByCustomer
        ' Like printCustomerSalesReport, but only for customers with ID above 1001, with the
        ' company appended in brackets when present.
        Dim sql As String = "Select A.*, B.* from (SELECT isnull(t_company, '') as t_company, t_customerID, [t_name],[t_surname],[t_phone],[t_mobile],[t_email] FROM [customers] where t_customerID > 1001) A, (select t_customerID, sum(t_orderTotal-t_discount) as total from [orders] where t_show = 1 and t_date between @fromDate and @toDate group by t_customerID) B where A.t_customerID = B.t_customerID"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            ' isEmpty turns to 1 on the first row and decides whether the placeholder is added.
            Dim isEmpty As Integer = 0
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = ""
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                If DBReader("t_company") <> "" Then
                    dto.t_productProperty = DBReader("t_name") & " " & DBReader("t_surname") & " (" & DBReader("t_company") & ")"
                Else
                    dto.t_productProperty = DBReader("t_name") & " " & DBReader("t_surname")
                End If
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("total")))
                talkbackList.Add(dto)
                isEmpty = 1
            End While
            If isEmpty = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B19 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function
#End Region

    '@function to print sales report by tips
    Public Function printSalesReportByTips(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printSalesReportByTips
        ' Lists each tip on a visible order in the range, looking up the order's date for the
        ' label.
        Dim sql As String = "select (select t_date from orders where t_orderID = O.t_orderID) as t_orderDate, t_orderID, t_tip from tips O where t_orderID in (select t_orderID from orders where t_show = 1 and t_date between @fromDate and @toDate)"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            Dim isEmpty As Integer = 0
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_discountProperty = ""
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                ' The label is the order date followed by the order ID in brackets.
                dto.t_productProperty = DBReader("t_orderDate") & " (" & DBReader("t_orderID") & ")"
                dto.t_valueProperty = String.Format("{0:C}", CDbl(DBReader("t_tip")))
                talkbackList.Add(dto)
                isEmpty = 1
            End While
            If isEmpty = 0 Then
                Dim dto As New printSalesReportDTO
                dto.t_abnProperty = invoiceDTO.t_abnProperty
                dto.t_addressProperty = invoiceDTO.t_addressProperty
                dto.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                dto.t_phoneProperty = invoiceDTO.t_phoneProperty
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profitProperty = 0
                dto.t_quantityProperty = ""
                dto.t_valueProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B19 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to deleted orders
#Region "deleted orders"
    Public Function printDeletedOrders(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printDeletedOrders
        ' Driven by deletedOrders records dated in the range through the right join, so a record
        ' appears even when no hidden order matches it. In that case the order ID comes back NULL.
        ' The staff name defaults to -- unknown --, and the total is looked up from orders
        ' regardless of t_show, defaulting to 0.
        Dim sql As String = "Select A.*, isnull(B.t_staffName, '-- unknown --') As t_staffName, isnull(B.t_notes, '') As t_notes, isnull(C.t_orderTotal, 0) As t_orderTotal from (Select t_staffString, t_orderID from orders where t_show = 0) A right join (select orderID, t_staffName, t_notes from deletedOrders where t_date between @fromDate and @toDate) B on A.t_orderID = B.orderID left join (Select t_orderID, t_orderTotal from orders) C on B.orderID = C.t_orderID order by A.t_orderID asc"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_profit_totalProperty = DBReader("t_orderID")
                dto.t_productProperty = String.Format("{0:C}", CDbl(DBReader("t_orderTotal")))
                ' CreatedByProperty is overwritten here with the deletion notes, and the staff
                ' name on the deletion record goes into the value total.
                dto.CreatedByProperty = DBReader("t_notes")
                ' The formatted total is stored both as the product text and as the printing
                ' string.
                dto.PrintingStringProperty = String.Format("{0:C}", CDbl(DBReader("t_orderTotal")))
                dto.t_value_totalProperty = DBReader("t_staffName")
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profit_totalProperty = ""
                dto.t_value_totalProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B18 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function
#End Region

    '@function to print weekly reports
#Region "print weekly reports"

    Public Function printWeeklyReport(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of printTillBalanceDTO) Implements printDAO.printWeeklyReport
        ' Sums visible payments per method for one day given as year, month and day, skipping
        ' Loyalty and Account. Each row also carries the day's total covers from the subquery,
        ' which gives the same figure on every row.
        Dim sql As String = "Select sum(t_paid) as totalPaid, t_paymentMethod, (select isnull(sum(numberOfPeople),0) as covers from orders where t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1 and year(t_date) = " + theYear.ToString() + " and month(t_date) = " + theMonth.ToString() + " and day(t_date) = " + theDay.ToString() + ")) as covers From [payments]" & _
            " Where t_paymentMethod <> 'Loyalty' and t_paymentMethod <> 'Account' and" & _
            " t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1 and year(t_date) = " + theYear.ToString() + " and month(t_date) = " + theMonth.ToString() + " and day(t_date) = " + theDay.ToString() + ") Group by t_paymentMethod"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printTillBalanceDTO)
        ' New Date runs before the Try, so an invalid combination such as month 13 throws
        ' ArgumentOutOfRangeException straight to the caller, before any connection opens.
        Dim theDate As New Date(theYear, theMonth, theDay)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim aDTO As New printTillBalanceDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                ' The header shows when and by whom the report ran, in place of the session range
                ' used by the till report.
                aDTO.TransactionsProperty = "Report run on: " & Format(Now, "dddd, dd MMM yyyy") & " at " & Now.ToString("HH:mm")
                aDTO.SessionOpenedProperty = "Report run by: " & frmMain.theStaffName
                aDTO.PaymentTypeProperty = DBReader("t_paymentMethod")
                aDTO.ExpectedProperty = String.Format("{0:C}", CDbl(DBReader("totalPaid")))
                aDTO.coversProperty = DBReader("covers")
                talkbackList.Add(aDTO)
            End While
            Dim totalValue As Double = 0
            For i As Integer = 0 To talkbackList.Count - 1
                ' The day's total is summed from the currency text of every method row.
                totalValue = totalValue + CDbl(talkbackList(i).ExpectedProperty)
            Next
            For i As Integer = 0 To talkbackList.Count - 1
                Try
                    ' Each row's drawer line packs the covers, the long date and the day's total,
                    ' for example *** (C: 42): followed by the long date and ($1,250.00). If
                    ' long-date formatting throws, the date's default string is used instead.
                    talkbackList(i).CashDrawerProperty = "*** (C: " & talkbackList(i).coversProperty & "): " & FormatDateTime(theDate, DateFormat.LongDate) & " (" & String.Format("{0:C}", CDbl(totalValue)) & ")"
                Catch ex As Exception
                    talkbackList(i).CashDrawerProperty = "*** (C: " & talkbackList(i).coversProperty & "): " & theDate & " (" & String.Format("{0:C}", CDbl(totalValue)) & ")"
                End Try

                talkbackList(i).t_totalProperty = String.Format("{0:C}", CDbl(totalValue))
            Next
            'if no data
            If talkbackList.Count = 0 Then
                Dim aDTO As New printTillBalanceDTO
                aDTO.t_abnProperty = invoiceDTO.t_abnProperty
                aDTO.t_addressProperty = invoiceDTO.t_addressProperty
                aDTO.t_businessNameProperty = invoiceDTO.t_businessNameProperty
                aDTO.t_phoneProperty = invoiceDTO.t_phoneProperty
                aDTO.TransactionsProperty = "Report run on: " & Format(Now, "dddd, dd MMM yyyy") & " at " & Now.ToString("HH:mm")
                aDTO.SessionOpenedProperty = "Report run by: " & frmMain.theStaffName
                aDTO.PaymentTypeProperty = "No transactions for:" & Format(theDate, "dddd, dd MMM yyyy")
                talkbackList.Add(aDTO)
            End If
        Catch ex As Exception
            ' Shows the same collation-only dialog as the till report and logs under the same B2
            ' code.
            If ex.Message.Contains("Cannot resolve the collation conflict between") Then
                frmError.lblError.Text = "An error has occurred while getting your report." & vbNewLine & "Please contact ELRODEX POS!"
                frmError.ShowDialog()
            End If
            errorDAO.insertError("B2 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

#End Region

    '@function to print payment type only between date
    Public Function printPaymentType(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printPaymentType
        ' Per-method totals for payments dated in the range, skipping Account and payments of
        ' orders that are hidden and dated in the same range. Orders that are hidden but dated
        ' outside the range are not excluded.
        Dim sql As String = "Select [t_paymentMethod], sum([t_paid]) as totalPaid FROM [payments] where t_paymentMethod <> 'Account' and t_datePaid between @fromDate and @toDate and t_orderID not in (SELECT t_orderID FROM orders where t_show <> 1 and t_date between @fromDate and @toDate) group by [t_paymentMethod]"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                Dim dto As New printSalesReportDTO
                dto.t_valueProperty = DBReader("t_paymentMethod")
                ' The total is stored as the raw reader value, not as currency text, and only the
                ' method and total fields are filled.
                dto.t_value_totalProperty = DBReader("totalPaid")
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_profit_totalProperty = ""
                dto.t_value_totalProperty = ""
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B18 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print till wages
#Region "print till wages"

    Public Function printTillWages(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO) Implements printDAO.printTillWages
        ' Till expenses flagged as wages in the range, with their notes defaulting to empty.
        Dim sql As String = "Select isnull(t_notes, '') as t_notes, t_total from tillExpenses where t_wages = 1 and t_date between @fromDate and @toDate"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printSalesReportDTO)
        Dim vDAO As New orderDAOImpl
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read()
                Dim dto As New printSalesReportDTO
                dto.t_valueProperty = DBReader("t_notes")
                ' Formats the raw reader value as currency, so a numeric t_total prints like
                ' $120.00 under an en-US culture.
                dto.t_value_totalProperty = String.Format("{0:C}", DBReader("t_total"))
                talkbackList.Add(dto)
            End While
            If talkbackList.Count = 0 Then
                Dim dto As New printSalesReportDTO
                dto.CreatedByProperty = frmMain.theStaffName
                dto.t_productProperty = "No data within selection, try a different time frame?"
                dto.t_valueProperty = "No data within timeframe!"
                dto.t_value_totalProperty = "$0"
                talkbackList.Add(dto)
            End If
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B19 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

#End Region

    '@function to get total discount
#Region "get total discount"
    'by order
    Public Function getTotalDiscount_ByOrder(ByVal lastID As Integer) As Double Implements printDAO.getTotalDiscount_ByOrder
        ' Sums the discounts of visible orders with ID above lastID that have at least one payment
        ' on a blank drawer or this till's drawer. isnull gives 0 when no order qualifies.
        Dim theString As String = "Select isnull(Sum(t_discount), 0) as orderDiscount from orders where t_orderID > " & lastID & " and t_discount > 0 and t_show = 1 and t_orderID in (select t_orderID from payments where (cashDrawer = '' or cashDrawer = @cashDrawer))"
        Dim DBCommand As New SqlCommand(theString, DBConnection)
        DBCommand.Parameters.AddWithValue("@cashDrawer", If(optionsDTO.T_cashDrawerProperty, ""))
        Dim DBReader As SqlDataReader
        Dim total As Double
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader

            While DBReader.Read()
                total = DBReader("orderDiscount")
            End While
        Catch ex As Exception
            ' Failures are only logged, with no dialog, and the method then returns 0.
            errorDAO.insertError("B20 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return total
    End Function

    'by item
    Public Function getTotalDiscount_ByItem(ByVal lastID As Integer) As Double Implements printDAO.getTotalDiscount_ByItem
        Dim theString As String = ""
        ' Uses the same SoldFor and SellingPrice formulas as printSalesReportForOwner_1, but for
        ' orders with ID above lastID and with the one-cent threshold applied in SQL, so every row
        ' read is a shortfall.
        theString = theString & ControlChars.NewLine & "Select (X.t_amta + (Select Case when X.t_tax=0 then 0 Else (X.t_amta/X.t_tax) End)) as SoldFor, (X.t_qana * t_IncTax_s) as SellingPrice"
        theString = theString & ControlChars.NewLine & " From (Select t_orderID, t_staff, t_staffString from orders where t_orderID > " + lastID.ToString() + ") W"
        theString = theString & ControlChars.NewLine & " left join (SELECT t_orderID, [t_productID],t_dsca, [t_qana],[t_amta],t_tax FROM [orderItems]) X"
        theString = theString & ControlChars.NewLine & " on W.t_orderID = X.t_orderID left join"
        theString = theString & ControlChars.NewLine & " (Select t_productID, t_IncTax_s from products) Y on X.t_productID = Y.t_productID"
        theString = theString & ControlChars.NewLine & " Where (X.t_amta + (Select Case when X.t_tax=0 then 0 Else (X.t_amta/X.t_tax) End)) < ((X.t_qana * t_IncTax_s) - 0.01)"
        Dim DBCommand As New SqlCommand(theString, DBConnection)
        Dim DBReader As SqlDataReader
        Dim total As Double
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader

            While DBReader.Read()
                ' Adds each shortfall; for example, 12 minus 11 adds 1.
                total += (DBReader("SellingPrice") - DBReader("SoldFor"))
            End While
        Catch ex As Exception
            errorDAO.insertError("B21 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return total
    End Function

    '@function to print loyalty report 1
    Public Function printCustomerLoyaltyReport_1(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerLoyaltyReportDTO) Implements printDAO.printCustomerLoyaltyReport_1
        Dim sql As String = ""
        ' Loyalty ledger rows in the range, in ID order: rows with invoice 0, and rows whose
        ' invoice is a visible order. The customer name joins name and surname with no separator
        ' between them.
        sql = "Select (Select t_name + '' + t_surname from customers where t_customerID = C.t_customerID) as t_customer, isnull(t_invoice, 0) as t_orderID, t_customerID, isnull(t_total, 0) as t_total, t_date, isnull(t_charge_how, '') as t_charge_how, isnull(t_charge, 0) as t_charge From [customerLoyalty] C "
        sql = sql & "Where t_date between @fromDate and @toDate and (t_invoice = 0 or t_invoice in (select t_orderID from orders where t_show = 1)) order by ID asc"

        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printCustomerLoyaltyReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read
                Dim lDTO As New printCustomerLoyaltyReportDTO
                lDTO.Customer_ID = DBReader("t_customerID")
                lDTO.Customer = DBReader("t_customer")
                lDTO.Date_ = DBReader("t_date")
                ' A zero invoice marks a re-charge, shown with how it was charged and the charge
                ' amount, while other rows show the invoice and its total. The comparison with the
                ' text 0 relies on VB converting the reader value before comparing.
                If DBReader("t_orderID") = "0" Then
                    lDTO.Invoice = ""
                    lDTO.Action = "Re-charged: " & DBReader("t_charge_how")
                    lDTO.Amount = String.Format("{0:C}", CDbl(DBReader("t_charge")))
                Else
                    lDTO.Invoice = DBReader("t_orderID")
                    lDTO.Action = "Loyalty Invoice"
                    lDTO.Amount = String.Format("{0:C}", CDbl(DBReader("t_total")))
                End If
                talkbackList.Add(lDTO)
            End While
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B22 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print loyalty report for NON-LOYALTY PUNTERS
    Public Function printCustomerLoyaltyReport_2(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerLoyaltyReportDTO) Implements printDAO.printCustomerLoyaltyReport_2
        Dim sql As String = ""
        ' Visible orders in the range that have at least one payment by a method other than
        ' Loyalty. Each is listed as a non-loyalty invoice with its undiscounted total.
        sql = "Select t_orderID, t_customerID, t_orderTotal as t_total, t_date, t_customer from [orders]"
        sql = sql & "where t_show = 1 and t_date between @fromDate and @toDate " & _
            " and t_orderID in (Select t_orderID from payments where t_paymentMethod <> 'Loyalty') "
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of printCustomerLoyaltyReportDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader()
            While DBReader.Read
                Dim lDTO As New printCustomerLoyaltyReportDTO
                lDTO.Invoice = DBReader("t_orderID")
                lDTO.Customer_ID = DBReader("t_customerID")
                lDTO.Customer = DBReader("t_customer")
                lDTO.Date_ = DBReader("t_date")
                lDTO.Action = "NON-Loyalty Invoice"
                lDTO.Amount = String.Format("{0:C}", CDbl(DBReader("t_total")))
                talkbackList.Add(lDTO)
            End While
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            errorDAO.insertError("B23 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to print all transactions for a period
    Public Function printAllTransactions(ByVal fromDate As String, ByVal toDate As String) As List(Of allTransactionsExcelDTO) Implements printDAO.printAllTransactions
        Dim sql As String = ""
        ' Uses the same join as printTillReportAdvanced, but selects by order date range instead
        ' of payment ID, with no drawer filter and no description cleanup. It produces export
        ' rows: a header with paid total, drawer and order ID, then one line per item.
        sql = sql & " Select A.*, B.* from"
        sql = sql & " (Select t_orderID, t_dsca, t_qana, t_amta, t_tax from orderItems where t_orderID in (select t_orderID from orders where t_show = 1)) A,"
        sql = sql & " (Select A.t_discount, A.t_orderID, B.t_name, A.totalPaid, A.t_paymentMethod, A.cashDrawer, A.t_voucherID from (Select X.*, Y.t_discount as t_discount from (Select paidBy, t_orderID, sum(t_paid) as totalPaid, t_paymentMethod, cashDrawer, isnull(t_voucherID, 0) as t_voucherID from [payments] where t_paymentMethod <> 'Loyalty' and paidBy > 0 and t_paymentMethod <> 'Account' and t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1 and t_date between @fromDate and @toDate) group by t_orderID, paidBy, cashDrawer, t_paymentMethod, t_voucherID) X left join (select t_orderID, sum(t_discount) as t_discount from orders group by t_orderID) Y on X.t_orderID = Y.t_orderID) A, (select t_staffID, t_name from staff) B where A.paidBy = B.t_staffID) B"
        sql = sql & " where A.t_orderID = B.t_orderID"
        sql = sql & " order by B.cashDrawer asc, B.t_orderID ASC"
        Dim DBCommand As New SqlCommand(sql, DBConnection)
        DBCommand.Parameters.AddWithValue("@fromDate", If(fromDate, ""))
        DBCommand.Parameters.AddWithValue("@toDate", If(toDate, ""))
        Dim DBReader As SqlDataReader
        Dim talkbackList As New List(Of allTransactionsExcelDTO)
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            Dim currentID As Integer = 0
            While DBReader.Read
                ' Detects a new order by a change of order ID, as the advanced till report does.
                ' Item lines leave the drawer and order ID blank, so only headers carry them.
                If currentID <> DBReader("t_orderID") Then
                    Dim selDTO As New allTransactionsExcelDTO
                    selDTO.Expected = String.Format("{0:C}", CDbl(DBReader("totalPaid")))
                    selDTO.Cash_Drawer = DBReader("cashDrawer")
                    selDTO.Order_ID = DBReader("t_orderID")
                    selDTO.Description = ""
                    talkbackList.Add(selDTO)
                    Dim itemDTO As New allTransactionsExcelDTO
                    ' The item price includes tax, as in the advanced till report; for example,
                    ' t_amta 10 and t_tax 10 give $11.00.
                    itemDTO.Description = DBReader("t_qana") & " * " & DBReader("t_dsca") & ": " & String.Format("{0:C}", (DBReader("t_amta") + ((DBReader("t_tax") * DBReader("t_amta")) / 100)))
                    itemDTO.Expected = ""
                    itemDTO.Cash_Drawer = ""
                    itemDTO.Order_ID = ""
                    talkbackList.Add(itemDTO)
                Else
                    Dim itemDTO As New allTransactionsExcelDTO
                    itemDTO.Description = DBReader("t_qana") & " * " & DBReader("t_dsca") & ": " & String.Format("{0:C}", (DBReader("t_amta") + ((DBReader("t_tax") * DBReader("t_amta")) / 100)))
                    itemDTO.Expected = ""
                    itemDTO.Cash_Drawer = ""
                    itemDTO.Order_ID = ""
                    talkbackList.Add(itemDTO)
                End If
                currentID = DBReader("t_orderID")
            End While
        Catch ex As Exception
            frmError.lblError.Text = "A Date/Time error has occured!" & vbNewLine & vbNewLine & "Please change your Regional Settings Format in Control Panel to:" & vbNewLine & "English (United States)."
            frmError.ShowDialog()
            ' Logged under B4, the same code as printTillReportAdvanced.
            errorDAO.insertError("B4 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return talkbackList
    End Function

    '@function to return covers
    Public Function getTillReportCovers(ByVal takeawayOrTable As Integer, ByVal paymentID As Integer) As Integer Implements printDAO.getTillReportCovers
        Dim retVal As Integer
        Dim theString As String = ""
        Dim TakeawayOrTable_Str As String = ""
        ' 0 selects takeaway orders and any other value selects table orders. Orders are matched
        ' by that tag followed by a colon anywhere in their notes.
        If takeawayOrTable = 0 Then
            TakeawayOrTable_Str = "TAKEAWAY"
        Else
            TakeawayOrTable_Str = "TABLE"
        End If
        ' Counts orders, not people: visible orders with the tag that have a non-Account payment
        ' after paymentID on a blank drawer or this till's drawer.
        theString = theString & " Select count(*) as totalOrders from orders"
        theString = theString & " where t_show = 1 and t_orderNotes like '%" & TakeawayOrTable_Str & ":%' and t_orderID in (Select t_orderID from payments where ID > " + paymentID.ToString() + " and (cashDrawer = '' or cashDrawer = @cashDrawer) and t_paymentMethod <> 'Account')"
        Dim DBCommand As New SqlCommand(theString, DBConnection)
        DBCommand.Parameters.AddWithValue("@cashDrawer", If(optionsDTO.T_cashDrawerProperty, ""))
        Dim DBReader As SqlDataReader
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                retVal = DBReader("totalOrders")
            End While
        Catch ex As Exception
            ' Failures are only logged, and the method returns 0.
            errorDAO.insertError("B24 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return retVal
    End Function

    '@function to return total
    Public Function getTillReportTotal(ByVal takeawayOrTable As Integer, ByVal paymentID As Integer) As Double Implements printDAO.getTillReportTotal
        Dim retVal As Double
        Dim theString As String = ""
        Dim TakeawayOrTable_Str As String = ""
        If takeawayOrTable = 0 Then
            TakeawayOrTable_Str = "TAKEAWAY"
        Else
            TakeawayOrTable_Str = "TABLE"
        End If
        ' Sums non-Account payments after paymentID on a blank drawer or this till's drawer, for
        ' visible orders with the tag. When nothing matches, SUM returns NULL and the conversion
        ' below fails into the catch, so the method returns 0.
        theString = theString & "Select sum(t_paid) as totalPaid From"
        theString = theString & " [payments] Where (cashDrawer = '' or cashDrawer = @cashDrawer) and ID > " + paymentID.ToString() + " and t_paymentMethod <> 'Account' and"
        theString = theString & " t_orderID in (SELECT [t_orderID] FROM [orders] where t_show = 1 and t_orderNotes like '%" & TakeawayOrTable_Str & ":%')"
        Dim DBCommand As New SqlCommand(theString, DBConnection)
        DBCommand.Parameters.AddWithValue("@cashDrawer", If(optionsDTO.T_cashDrawerProperty, ""))
        Dim DBReader As SqlDataReader
        Try
            DBCommand.Connection.Open()
            DBReader = DBCommand.ExecuteReader
            While DBReader.Read
                ' The aggregate returns exactly one row, so the loop reads a single value.
                retVal = DBReader("totalPaid")
            End While
        Catch ex As Exception
            errorDAO.insertError("B24 " & ex.Message)
        Finally
            DBCommand.Connection.Close()
        End Try
        Return retVal
    End Function
#End Region

End Class
End Namespace
