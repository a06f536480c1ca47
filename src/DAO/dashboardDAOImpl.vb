' Builds the daily dashboard figures for one calendar day from the orders, orderItems, payments
' and products tables. Each method runs one SQL query on the class's single connection and maps
' the rows into DTO lists. A day is matched by comparing the year, month and day parts of the
' stored date, so any time on that day counts. Sales only count orders with t_show = 1.
' getPage1SalesTop calls getTotalDiscount before it opens the connection, because both methods
' open and close that same connection.
Imports System.Data.SqlClient
Namespace DAO
''' <summary>
''' Every method opens the shared connection and closes it in Finally, so each call leaves it closed
''' for the next. Calls on one instance must not overlap, because opening a connection that is
''' already open throws.
''' </summary>
Public Class dashboardDAOImpl
    Implements JALRATIX.DAO.dashboardDAO

    'Define a database connection to be used in whole of this class
    Dim DBConnection As SqlConnection = New SqlConnection(JALRATIX.Common.Constants.dbConnectionString)

    Public Function getPage1SalesTop(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.mainIntegerDTO) Implements JALRATIX.DAO.dashboardDAO.getPage1SalesTop

        ' Returns a single row. totalValue adds the tax percentage to each amount: t_amta 100 with
        ' t_tax 10 gives 110. totalProfit subtracts quantity times t_copr: 100 - 2*40 = 20. In
        ' totalGST, NULLIF turns zero-tax lines into NULL, which SUM skips. ISNULL then gives 0
        ' when no line is left.
        Dim queryString As String = "Select isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From (Select t_productID, t_qana, t_amta, t_tax, t_copr From (Select t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr from orderItems) ZZ,(SELECT t_orderID FROM orders where t_show = 1 and year(t_date) = '" + year.ToString + "' and month(t_date) = '" + month.ToString + "' and day(t_date) = '" + day.ToString + "') YY where ZZ.t_orderID = YY.t_orderID) XXX"

        Dim selectQuery As New SqlCommand(queryString, DBConnection)

        Dim list As New List(Of JALRATIX.DTO.mainIntegerDTO)


        Dim totalDiscount As Double
        ' This runs before the connection is opened here, because getTotalDiscount opens and
        ' closes the same connection itself.
        totalDiscount = getTotalDiscount(storeIP, day, month, year)



        Try


            selectQuery.Connection.Open()
            Dim reader As SqlDataReader = selectQuery.ExecuteReader()

            Dim dtoObject As JALRATIX.DTO.mainIntegerDTO


            While reader.Read

                dtoObject = New JALRATIX.DTO.mainIntegerDTO

                ' The list order is fixed: net value, then profit, then GST. CInt rounds the value
                ' and the discount separately and uses banker's rounding, so 110.5 - 10.5 becomes
                ' 110 - 10 = 100.
                dtoObject.t_nameProperty = CInt(reader("totalValue")) - CInt(totalDiscount)

                list.Add(dtoObject)

                dtoObject = New JALRATIX.DTO.mainIntegerDTO
                dtoObject.t_nameProperty = reader("totalProfit")

                list.Add(dtoObject)

                dtoObject = New JALRATIX.DTO.mainIntegerDTO
                dtoObject.t_nameProperty = reader("totalGST")

                list.Add(dtoObject)
            End While

        Catch ex As Exception
        Finally
            selectQuery.Connection.Close()
        End Try






        Return list
    End Function

    Public Function getTotalDiscount(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As Double
        ' Grouping by t_orderID yields one row per order rather than one grand total. The loop
        ' below adds the rows together.
        Dim queryString As String = "SELECT sum(t_discount) as totalDiscount FROM orders where t_show = 1 and year(t_date) = '" + year.ToString + "' and month(t_date) = '" + month.ToString + "' and day(t_date) = '" + day.ToString + "' group by t_orderID"
        Dim selectQuery As New SqlCommand(queryString, DBConnection)


        Dim totalDiscount As Double = 0

        Try


            selectQuery.Connection.Open()
            Dim reader As SqlDataReader = selectQuery.ExecuteReader()


            While reader.Read

                ' An order whose t_discount is NULL gives a NULL sum, and that row is skipped. If
                ' there are no matching orders, the result stays 0.
                If Not IsDBNull(reader("totalDiscount")) Then totalDiscount += reader("totalDiscount")

            End While

            Return totalDiscount

        Catch ex As Exception
        Finally
            selectQuery.Connection.Close()
        End Try



    End Function


    Public Function getPage1TypeSalesByType(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.TopSalesByType) Implements JALRATIX.DAO.dashboardDAO.getPage1TypeSalesByType
        ' Sums one day's payments per payment method. Payments made with 'Account' are left out,
        ' and so are payments tied to orders from that day with t_show other than 1. A payment
        ' whose order is on another day is still counted.
        Dim queryString As String = "Select [t_paymentMethod], sum([t_paid]) as totalPaid FROM [payments] where t_paymentMethod <> 'Account' and year(t_datePaid) = '" + year.ToString + "' and month(t_datePaid) = '" + month.ToString + "' and day(t_datePaid) = '" + day.ToString + "' and t_orderID not in (SELECT t_orderID FROM orders where t_show <> 1 and year(t_date) = '" + year.ToString + "' and month(t_date) = '" + month.ToString + "' and day(t_date) = '" + day.ToString + "') group by [t_paymentMethod]"

        Dim selectQuery As New SqlCommand(queryString, DBConnection)

        Dim list As New List(Of JALRATIX.DTO.Page1.TopSalesByType)

        ' This is an Integer that starts at 0. Each method's total is rounded by CInt before it is
        ' added, so the percentages below are taken against a rounded total.
        Dim grandTotalSales As Integer

        Try

            selectQuery.Connection.Open()
            Dim reader As SqlDataReader = selectQuery.ExecuteReader()

            Dim dtoObject As JALRATIX.DTO.Page1.TopSalesByType

            While reader.Read

                dtoObject = New JALRATIX.DTO.Page1.TopSalesByType

                ' The percentage can only be found after every row is read, so it is set to "0"
                ' here and filled in by the loop after the reader closes.
                dtoObject.t_percentageProperty = "0"
                dtoObject.t_salesProperty = reader("totalPaid")
                dtoObject.t_typeProperty = reader("t_paymentMethod").ToString




                grandTotalSales += CInt(reader("totalPaid"))

                list.Add(dtoObject)
            End While

        Catch ex As Exception
        Finally
            selectQuery.Connection.Close()
        End Try

        Dim x As Integer
        For x = 0 To list.Count - 1

            ' With Cash 300 and Card 100, the grand total is 400, which gives 75 and 25. If the
            ' total is zero, the "0" placeholders are kept and no division happens.
            If grandTotalSales <> 0 Then list(x).t_percentageProperty = list(x).t_salesProperty / grandTotalSales * 100

        Next

        Return list

    End Function

    Public Function getPage1TypeSalesByProduct(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.page1TopProduct) Implements JALRATIX.DAO.dashboardDAO.getPage1TypeSalesByProduct

        Dim queryString As String = ""

        ' Starts from every shown product (X) and left joins the day's per-product totals (Y), so
        ' products with no sales that day still appear with default values.
        queryString = "Select isnull(X.t_IncTax_s, '0') as t_IncTax_s, X.t_product as mainProduct, isnull(Y.totalQty, '') as totalQty, isnull(Y.totalValue, '') as totalValue, isnull(Y.[t_product], '') as t_product from"
        queryString += " (Select t_productID, t_product, t_IncTax_s from products where t_show = 1) X left join("


        ' B sums quantity and tax-inclusive value per product over that day's shown orders. C adds
        ' the product name and line.
        queryString += " Select C.t_product, C.t_line1,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue From orderItems where t_orderID in (SELECT t_orderID FROM orders where t_show = 1 and year(t_date) = '" + year.ToString + "' and month(t_date) = '" + month.ToString + "' and day(t_date) = '" + day.ToString + "') Group by t_productID) B, (SELECT [t_productID],[t_product], t_line1 FROM [products]) C where  B.t_productID = C.t_productID"

        ' Products with no sales have a NULL totalQty. In SQL Server's descending order, NULLs
        ' sort after the sold products.
        queryString += " ) Y on X.t_productID = Y.t_productID ORDER by Y.totalQty DESC               "

        Dim selectQuery As New SqlCommand(queryString, DBConnection)

        Dim list As New List(Of JALRATIX.DTO.Page1.page1TopProduct)

        Try

            selectQuery.Connection.Open()
            Dim reader As SqlDataReader = selectQuery.ExecuteReader()

            Dim dtoObject As JALRATIX.DTO.Page1.page1TopProduct


            While reader.Read

                dtoObject = New JALRATIX.DTO.Page1.page1TopProduct

                ' The currency format follows the current thread culture.
                dtoObject.t_salesProperty = String.Format("{0:C}", CDbl(reader("totalValue")))
                dtoObject.t_productProperty = reader("mainProduct").ToString
                dtoObject.t_qtyProperty = CInt(reader("totalQty"))


                ' Rows are kept only when the value rounds to a whole number above zero. Unsold
                ' products and sales under 0.5 are dropped, even though the query returned them.
                If CInt(reader("totalValue")) > 0 Then
                    list.Add(dtoObject)
                End If

            End While

        Catch ex As Exception
        Finally
            selectQuery.Connection.Close()
        End Try

        Return list
    End Function

    Public Function getPage1TypeSalesByCategory(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.page1TopCategory) Implements JALRATIX.DAO.dashboardDAO.getPage1TypeSalesByCategory
        ' The per-product totals are left joined to products to get each product's category. A
        ' NULL category becomes 'Unknown', then the totals are summed per category and sorted by
        ' quantity, highest first.
        Dim queryString As String = "select isnull(X.t_category,'Unknown') as t_category, sum(totalQty) as totalQty, sum(totalValue) as totalValue, sum(totalProfit) as totalProfit, sum(totalGST) as totalGST from (Select C.t_category,B.* from (Select t_productID, isnull(SUM(t_qana),0) as totalQty, isnull(SUM((t_amta) + ((t_tax * t_amta)/100)),0) as totalValue, isnull(SUM(t_amta-((t_qana*t_copr))),0) as totalProfit, isnull(SUM((t_amta*(1+(NULLIF(t_tax, 0)/100)))-t_amta ),0) as totalGST From (Select t_productID, t_qana, t_amta, t_tax, t_copr From (Select t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr from orderItems) ZZ,(SELECT t_orderID FROM orders where t_show = 1 and year(t_date) = '" + year.ToString + "' and month(t_date) = '" + month.ToString + "' and day(t_date) = '" + day.ToString + "') YY where ZZ.t_orderID = YY.t_orderID) XXX Group by t_productID) B left join (SELECT [t_productID],[t_category] FROM [products]) C ON B.t_productID = C.t_productID) X group by t_category order by sum(totalQty) desc"


        Dim selectQuery As New SqlCommand(queryString, DBConnection)

        Dim list As New List(Of JALRATIX.DTO.Page1.page1TopCategory)

        Try

            selectQuery.Connection.Open()
            Dim reader As SqlDataReader = selectQuery.ExecuteReader()

            Dim dtoObject As JALRATIX.DTO.Page1.page1TopCategory

            While reader.Read

                dtoObject = New JALRATIX.DTO.Page1.page1TopCategory

                dtoObject.t_salesProperty = String.Format("{0:C}", CDbl(reader("totalValue")))
                dtoObject.t_categoryProperty = reader("t_category").ToString

                dtoObject.t_qtyProperty = CInt(reader("totalQty"))

                ' As with products, categories whose value rounds to 0 or less are left out of the
                ' list.
                If CInt(reader("totalValue")) > 0 Then
                    list.Add(dtoObject)
                End If


            End While

        Catch ex As Exception
        Finally
            selectQuery.Connection.Close()
        End Try


        Return list

    End Function

End Class
End Namespace
