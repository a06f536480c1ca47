Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.OnlineOrdering
Imports JALRATIX.Common

Namespace DAO.OnlineOrdering
    ''' <summary>
    ''' Online (iTakeOut) orders: the ordering service puts its orders into onlineOrders and
    ''' onlineOrderItems; the till takes them in, lists them for the kitchen log and marks them
    ''' printed.
    ''' </summary>
    Public Class onlineOrderingDAOImpl

        ''' <summary>
        ''' downloadNewOrders stamps each new order with localDate, and getOnlineOrdersKitchenLogs
        ''' selects today's orders by that stamp, so an order is listed only once downloadNewOrders
        ''' has run after it arrived. Orders are matched on onlineOrderID, a text column, so the
        ''' integer IDs callers pass go through CStr before binding. Each method opens and closes
        ''' the instance's single DBConnection and logs failures through errorDAO under O1 to O5
        ''' instead of throwing.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' Takes in the orders that arrived since the last call: each gets its local arrival time.
        ''' </summary>
        Sub downloadNewOrders()
            ' Only rows with no localDate are touched, so repeat calls leave earlier arrival times
            ' alone; the stamp is the server's current time.
            Dim cmd As New SqlCommand("update onlineOrders set localDate = {fn now()} where localDate is null", DBConnection)
            Try
                DBConnection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("O1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Today's online orders, newest first, each as the list of its item rows; every row
        ''' carries the order's header fields.
        ''' </summary>
        Function getOnlineOrdersKitchenLogs() As List(Of List(Of onlineKitchenLogDTO))
            ' The inner join drops orders that have no item rows. The date parts come from this
            ' machine's clock while localDate comes from the server's, so both clocks must be on
            ' the same day.
            Dim cmd As New SqlCommand("select O.ID, isnull(O.onlineOrderID, '') as onlineOrderID, isnull(O.t_eta, '') as t_eta, isnull(O.t_firstname, '') as t_firstname, isnull(O.t_notes, '') as t_notes, isnull(O.t_onlineDate, '') as t_onlineDate, isnull(O.t_isPrinted, 0) as t_isPrinted, " &
                "isnull(I.t_product, '') as t_product, isnull(I.t_productExtras, '') as t_productExtras, isnull(I.t_qty, '') as t_qty, isnull(I.t_printerID, 0) as t_printerID " &
                "from onlineOrders O, onlineOrderItems I where I.onlineOrderID = O.onlineOrderID and year(O.localDate) = @year and month(O.localDate) = @month and day(O.localDate) = @day order by O.ID desc, I.ID asc", DBConnection)
            cmd.Parameters.AddWithValue("@year", Now.Year)
            cmd.Parameters.AddWithValue("@month", Now.Month)
            cmd.Parameters.AddWithValue("@day", Now.Day)
            Dim orders As New List(Of List(Of onlineKitchenLogDTO))
            ' Rows arrive sorted by order ID, so a new inner list starts whenever the ID changes,
            ' and -1 makes the first row open one. Rows for IDs 7, 7, 5 give two lists, one of two
            ' items and one of a single item.
            Dim lastID As Integer = -1
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    If CInt(r("ID")) <> lastID Then
                        orders.Add(New List(Of onlineKitchenLogDTO))
                        lastID = CInt(r("ID"))
                    End If
                    Dim l As New onlineKitchenLogDTO
                    l.onlineOrderIDProperty = r("onlineOrderID")
                    l.t_etaProperty = r("t_eta")
                    l.t_firstnameProperty = r("t_firstname")
                    l.t_notesProperty = r("t_notes")
                    l.t_onlineDateProperty = r("t_onlineDate")
                    l.t_isPrintedProperty = CInt(r("t_isPrinted"))
                    l.t_productProperty = r("t_product")
                    l.t_productExtrasProperty = r("t_productExtras")
                    l.t_qtyProperty = r("t_qty")
                    l.t_printerIDProperty = CInt(r("t_printerID"))
                    ' Adds the row to the list opened for its order.
                    orders(orders.Count - 1).Add(l)
                End While
            Catch ex As Exception
                errorDAO.insertError("O2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return orders
        End Function

        Sub setOrderAsPrinted(ByVal orderID As Integer)
            Dim cmd As New SqlCommand("update onlineOrders set t_isPrinted = 1 where onlineOrderID = @orderID", DBConnection)
            ' The text column is compared with the number's decimal form, e.g. 1234 binds as
            ' "1234".
            cmd.Parameters.AddWithValue("@orderID", CStr(orderID))
            Try
                DBConnection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("O3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' What is left to pay on one online order: its total less its discount.
        ''' </summary>
        Function getOrderTotal(ByVal orderID As Integer) As Double
            ' Each column is defaulted separately: a total of 25.50 with no discount gives 25.50,
            ' and with a discount of 5 gives 20.50.
            Dim cmd As New SqlCommand("select isnull(t_total, 0) - isnull(t_discount, 0) from onlineOrders where onlineOrderID = @orderID", DBConnection)
            cmd.Parameters.AddWithValue("@orderID", CStr(orderID))
            Dim total As Double = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' With no matching order, total stays 0.
                If r.Read() Then total = CDbl(r(0))
            Catch ex As Exception
                errorDAO.insertError("O4 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return total
        End Function

        Sub setOrderAsPaid(ByVal orderID As Integer, ByVal paymentMethod As String)
            Dim cmd As New SqlCommand("update onlineOrders set t_paid = @paid where onlineOrderID = @orderID", DBConnection)
            ' Stored exactly as the caller passes it; this method and setOrderAsPrinted change
            ' different columns.
            cmd.Parameters.AddWithValue("@paid", paymentMethod)
            cmd.Parameters.AddWithValue("@orderID", CStr(orderID))
            Try
                DBConnection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("O5 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
        End Sub

    End Class
End Namespace
