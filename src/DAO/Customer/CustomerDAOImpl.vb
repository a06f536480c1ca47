Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Customer
Imports JALRATIX.Common

Namespace DAO.Customer
    ''' <summary>
    ''' Reads and writes customer records, the customerLoyalty credit ledger and saved usual orders.
    ''' Public methods build parameterized SqlCommands and pass them to readCustomers for customer
    ''' rows, runNonQuery for writes or readNumber for single values; getAllUsuals reads its own
    ''' rows. Every helper opens the instance's one DBConnection and closes it in Finally, so one
    ''' instance runs one command at a time. Failures are logged through errorDAO with a short code
    ''' and never thrown, so callers get an empty list, 0 or a blank DTO instead.
    ''' </summary>
    Public Class CustomerDAOImpl

        ''' <summary>
        ''' Receives every error message this class logs, each prefixed with a code such as CU1 that
        ''' tells the failing call apart.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        ''' <summary>
        ''' Opened and closed around each command; readCustomers reaches it through the commands
        ''' that getCustomer and getLastCustomer create.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' With each isnull default, readCustomers never meets DBNull: missing text becomes an
        ''' empty string, a missing birth date 1/1/1940, t_show 1, t_loyaltyID '0' and t_account 0.
        ''' The aliases must keep the names readCustomers reads.
        ''' </summary>
        Friend Const customerColumns As String = "t_customerID, isnull(t_name,'') as t_name, isnull(t_surname,'') as t_surname, isnull(t_company,'') as t_company, isnull(t_salut,'') as t_salut, isnull(t_email,'') as t_email, isnull(t_phone,'') as t_phone, isnull(t_mobile,'') as t_mobile, isnull(t_add1_1,'') as t_add1_1, isnull(t_add2_1,'') as t_add2_1, isnull(t_add3_1,'') as t_add3_1, isnull(t_city_1,'') as t_city_1, isnull(t_postcode_1,'') as t_postcode_1, isnull(t_region_1,'') as t_region_1, isnull(t_country_1,'') as t_country_1, isnull(t_day,1) as t_day, isnull(t_month,1) as t_month, isnull(t_year,1940) as t_year, isnull(t_show,1) as t_show, isnull(t_loyaltyID,'0') as t_loyaltyID, isnull(t_loyaltyDiscount,'') as t_loyaltyDiscount, isnull(t_account,0) as t_account"

        ''' <summary>
        ''' Shared, so it uses whatever connection the command already carries, not DBConnection,
        ''' and the command must have one set. On an error the rows read so far are returned and the
        ''' error is logged under errCode.
        ''' </summary>
        Friend Shared Function readCustomers(ByVal cmd As SqlCommand, ByVal errorDAO As simplyTouchDAOImpl, ByVal errCode As String) As List(Of customerDTO)
            Dim theList As New List(Of customerDTO)
            Try
                cmd.Connection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim c As New customerDTO
                    c.t_customerIDProperty = CInt(r("t_customerID"))
                    c.t_nameProperty = r("t_name")
                    c.t_surnameProperty = r("t_surname")
                    c.t_companyProperty = r("t_company")
                    c.t_salutProperty = r("t_salut")
                    c.t_emailProperty = r("t_email")
                    c.t_phoneProperty = r("t_phone")
                    c.t_mobileProperty = r("t_mobile")
                    c.t_add1_1Property = r("t_add1_1")
                    c.t_add2_1Property = r("t_add2_1")
                    c.t_add3_1Property = r("t_add3_1")
                    c.t_city_1Property = r("t_city_1")
                    c.t_postcode_1Property = r("t_postcode_1")
                    c.t_region_1Property = r("t_region_1")
                    c.t_country_1Property = r("t_country_1")
                    c.t_dayProperty = CInt(r("t_day"))
                    c.t_monthProperty = CInt(r("t_month"))
                    c.t_yearProperty = CInt(r("t_year"))
                    c.t_showProperty = CInt(r("t_show"))
                    ' t_loyaltyID is text; Val takes its leading number, so "123" gives 123 and an
                    ' empty or non-numeric value gives 0.
                    c.t_loyaltyIDProperty = CInt(Val(r("t_loyaltyID")))
                    c.t_loyaltyDiscountProperty = CStr(r("t_loyaltyDiscount"))
                    c.t_accountProperty = CInt(r("t_account"))
                    theList.Add(c)
                End While
            Catch ex As Exception
                errorDAO.insertError(errCode & " " & ex.Message)
            Finally
                ' Runs after a failure too, so the connection is free for the next call.
                cmd.Connection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Sets DBConnection on the command, so callers build commands without a connection.
        ''' Returns the rows affected, e.g. 1 for one insert, and 0 when the command fails.
        ''' </summary>
        Private Function runNonQuery(ByVal cmd As SqlCommand, ByVal errCode As String) As Integer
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
        ''' Returns the first column of the first row as a Double, and 0 when there is no row, the
        ''' value is NULL or the query fails; counts, sums and settings all come through here.
        ''' </summary>
        Private Function readNumber(ByVal cmd As SqlCommand, ByVal errCode As String) As Double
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
        ''' "customer ID" finds one customer, "Show All" lists every shown one, any other option
        ''' searches name, surname, company, phone and mobile.
        ''' </summary>
        Function getCustomer(ByVal searchQuery As String, ByVal searchOption As String, ByVal nextID As Integer, ByVal nextDirection As Integer) As List(Of customerDTO)
            Dim cmd As New SqlCommand("", DBConnection)
            ' Any option other than the two exact strings tested here falls through to the text
            ' search.
            If searchOption = "customer ID" Then
                cmd.CommandText = "select " & customerColumns & " from customers where t_customerID = @customerID"
                ' Val takes the leading number of the query, so "12abc" looks up customer 12 and
                ' text with no number looks up 0. This path ignores t_show, so hidden customers
                ' are found too.
                cmd.Parameters.AddWithValue("@customerID", CInt(Val(searchQuery)))
            ElseIf searchOption = "Show All" Then
                cmd.CommandText = "select " & customerColumns & " from customers where t_show = 1 order by t_name, t_surname"
            Else
                cmd.CommandText = "select " & customerColumns & " from customers where t_show = 1 and (t_name like @search or t_surname like @search or t_company like @search or t_phone like @search or t_mobile like @search) order by t_name, t_surname"
                ' The query is wrapped in % for a contains match. A null or blank query becomes
                ' '%%', which matches every shown customer with a non-null value in any searched
                ' column, and any % or _ the user types acts as a wildcard.
                cmd.Parameters.AddWithValue("@search", "%" & If(searchQuery, "").Trim & "%")
            End If
            Return readCustomers(cmd, errorDAO, "CU1")
        End Function

        ''' <summary>
        ''' Takes the highest t_customerID whatever its t_show; returns a new blank customerDTO when
        ''' the table is empty or the read fails.
        ''' </summary>
        Function getLastCustomer() As customerDTO
            Dim theList As List(Of customerDTO) = readCustomers(New SqlCommand("select top 1 " & customerColumns & " from customers order by t_customerID desc", DBConnection), errorDAO, "CU2")
            If theList.Count > 0 Then Return theList(0)
            Return New customerDTO
        End Function

        ''' <summary>
        ''' 1 when the customer row was added.
        ''' </summary>
        Function addCustomer(ByVal customer As customerDTO, ByVal theSupplier As String) As Integer
            ' t_date takes the server's current time. Each text field is sent as "" when null, so
            ' no text column is inserted as NULL.
            Dim cmd As New SqlCommand("insert into customers (t_name, t_surname, t_company, t_salut, t_email, t_phone, t_mobile, t_add1_1, t_add2_1, t_add3_1, t_city_1, t_postcode_1, t_region_1, t_country_1, t_day, t_month, t_year, t_show, t_loyaltyID, t_loyaltyDiscount, t_account, t_date) " &
                "values (@name, @surname, @company, @salut, @email, @phone, @mobile, @add1, @add2, @add3, @city, @postcode, @region, @country, @day, @month, @year, @show, @loyaltyID, @loyaltyDiscount, @account, {fn now()})")
            With cmd.Parameters
                .AddWithValue("@name", If(customer.t_nameProperty, ""))
                .AddWithValue("@surname", If(customer.t_surnameProperty, ""))
                .AddWithValue("@company", If(customer.t_companyProperty, ""))
                .AddWithValue("@salut", If(customer.t_salutProperty, ""))
                .AddWithValue("@email", If(customer.t_emailProperty, ""))
                .AddWithValue("@phone", If(customer.t_phoneProperty, ""))
                .AddWithValue("@mobile", If(customer.t_mobileProperty, ""))
                .AddWithValue("@add1", If(customer.t_add1_1Property, ""))
                .AddWithValue("@add2", If(customer.t_add2_1Property, ""))
                .AddWithValue("@add3", If(customer.t_add3_1Property, ""))
                .AddWithValue("@city", If(customer.t_city_1Property, ""))
                .AddWithValue("@postcode", If(customer.t_postcode_1Property, ""))
                .AddWithValue("@region", If(customer.t_region_1Property, ""))
                .AddWithValue("@country", If(customer.t_country_1Property, ""))
                .AddWithValue("@day", customer.t_dayProperty)
                .AddWithValue("@month", customer.t_monthProperty)
                .AddWithValue("@year", customer.t_yearProperty)
                .AddWithValue("@show", customer.t_showProperty)
                ' Stored as text, e.g. 42 as "42". This is the same form isLoyaltyCardUnique binds
                ' and readCustomers parses back with Val.
                .AddWithValue("@loyaltyID", CStr(customer.t_loyaltyIDProperty))
                .AddWithValue("@loyaltyDiscount", If(customer.t_loyaltyDiscountProperty, ""))
                .AddWithValue("@account", customer.t_accountProperty)
            End With
            ' 1 for the inserted row, 0 when the insert failed and was logged under CU3.
            Return runNonQuery(cmd, "CU3")
        End Function

        ''' <summary>
        ''' The number of other customers already holding this loyalty card.
        ''' </summary>
        Function isLoyaltyCardUnique(ByVal loyaltyID As Integer, ByVal customerID As Integer) As Integer
            ' The customer's own row is excluded, so saving an existing customer with an unchanged
            ' card counts 0; hidden customers (t_show not 1) do not count.
            Dim cmd As New SqlCommand("select count(*) from customers where t_show = 1 and t_loyaltyID = @loyaltyID and t_customerID <> @customerID")
            cmd.Parameters.AddWithValue("@loyaltyID", CStr(loyaltyID))
            cmd.Parameters.AddWithValue("@customerID", customerID)
            ' A failed query also gives 0, which reads as unique.
            Return CInt(readNumber(cmd, "CU4"))
        End Function

        Sub updateCustomerAddress(ByVal customerID As Integer, ByVal address2 As String, ByVal address3 As String)
            Dim cmd As New SqlCommand("update customers set t_add2_1 = @add2, t_add3_1 = @add3 where t_customerID = @customerID")
            cmd.Parameters.AddWithValue("@add2", If(address2, ""))
            cmd.Parameters.AddWithValue("@add3", If(address3, ""))
            cmd.Parameters.AddWithValue("@customerID", customerID)
            runNonQuery(cmd, "CU5")
        End Sub

        ''' <summary>
        ''' Loyalty credit: top-ups (t_invoice 0, t_charge) less what orders used (t_total).
        ''' </summary>
        Function getTotalCreditRemaining(ByVal customerID As Integer) As Double
            ' Top-ups carry t_charge and spends carry t_total, so the balance is all charges less
            ' all spends: a 50 top-up and a 20 spend give 50 - 20 = 30. The outer isnull turns a
            ' customer with no rows into 0.
            Dim cmd As New SqlCommand("select isnull(sum(isnull(t_charge, 0)), 0) - isnull(sum(isnull(t_total, 0)), 0) from customerLoyalty where t_customerID = @customerID")
            cmd.Parameters.AddWithValue("@customerID", customerID)
            Return readNumber(cmd, "CU6")
        End Function

        ''' <summary>
        ''' Records loyalty credit spent on an order.
        ''' </summary>
        Sub recordTransaction(ByVal customerID As Integer, ByVal orderID As Integer, ByVal amount As Double)
            ' t_charge 0 and an empty t_charge_how mark this as a spend row, the counterpart of
            ' the top-up rows rechargeAccount writes.
            Dim cmd As New SqlCommand("insert into customerLoyalty (t_invoice, t_customerID, t_total, t_date, t_charge_how, t_charge) values (@orderID, @customerID, @amount, {fn now()}, '', 0)")
            cmd.Parameters.AddWithValue("@orderID", orderID)
            cmd.Parameters.AddWithValue("@customerID", customerID)
            cmd.Parameters.AddWithValue("@amount", CDbl(amount))
            runNonQuery(cmd, "CU7")
        End Sub

        ''' <summary>
        ''' Above 0 when the shop offers to save orders as usuals (otherSettings.t_usuals).
        ''' </summary>
        Public ReadOnly Property anyUsuals() As Integer
            Get
                ' max over otherSettings gives one value even when there are several rows, and
                ' isnull gives 0 when the table is empty.
                Return CInt(readNumber(New SqlCommand("select isnull(max(t_usuals), 0) from otherSettings"), "CU8"))
            End Get
        End Property

        Function getAllUsuals(ByVal customerID As Integer) As List(Of usualDTO)
            ' Reads directly on DBConnection and not through readCustomers; rows come back oldest
            ' first by ID.
            Dim cmd As New SqlCommand("select ID, t_customerID, t_orderID, isnull(t_name, '') as t_name, t_date from customerUsuals where t_customerID = @customerID order by ID", DBConnection)
            cmd.Parameters.AddWithValue("@customerID", customerID)
            Dim theList As New List(Of usualDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim u As New usualDTO
                    u.IDProperty = CInt(r("ID"))
                    u.t_customerIDProperty = CInt(r("t_customerID"))
                    u.t_orderIDProperty = CInt(r("t_orderID"))
                    u.t_nameProperty = r("t_name")
                    ' t_date has no isnull default, so a NULL date ends the loop through the Catch
                    ' and the list holds only the rows read before it.
                    u.t_dateProperty = CDate(r("t_date"))
                    theList.Add(u)
                End While
            Catch ex As Exception
                errorDAO.insertError("CU9 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' The number of this customer's usuals with that name (the caller doubles quotes).
        ''' </summary>
        Function checkUsualName(ByVal customerID As Integer, ByVal theName As String) As Integer
            Dim cmd As New SqlCommand("select count(*) from customerUsuals where t_customerID = @customerID and t_name = @name")
            cmd.Parameters.AddWithValue("@customerID", customerID)
            ' Undoes the caller's quote doubling, e.g. "Bob''s" becomes "Bob's", so the parameter
            ' holds the name in the form saveUsual stores it.
            cmd.Parameters.AddWithValue("@name", If(theName, "").Replace("''", "'"))
            Return CInt(readNumber(cmd, "CU10"))
        End Function

        Sub saveUsual(ByVal customerID As Integer, ByVal orderID As Integer, ByVal theName As String)
            Dim cmd As New SqlCommand("insert into customerUsuals (t_customerID, t_orderID, t_name, t_date) values (@customerID, @orderID, @name, {fn now()})")
            cmd.Parameters.AddWithValue("@customerID", customerID)
            cmd.Parameters.AddWithValue("@orderID", orderID)
            ' Same transformation as checkUsualName, so a count taken before saving matches the
            ' stored name.
            cmd.Parameters.AddWithValue("@name", If(theName, "").Replace("''", "'"))
            runNonQuery(cmd, "CU11")
        End Sub

    End Class
End Namespace
