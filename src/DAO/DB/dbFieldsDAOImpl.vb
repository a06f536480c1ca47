Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.Common

Namespace DAO.DB
    ''' <summary>
    ''' Tables, columns, indexes and rows added to the simplyTouch database after its first
    ''' version. Each check* returns 1 when its change is still missing (0 when it is there or the
    ''' check failed); checkIncreaseQuickProducts, checkIncreaseAppends(2) and areThereMoreTables
    ''' return row counts.
    ''' </summary>
    Public Class dbFieldsDAOImpl

        ''' <summary>
        ''' Each schema change pairs a check property with a create method: the check counts
        ''' matching rows in INFORMATION_SCHEMA, sys.indexes or the data table through getCount, and
        ''' the create runs fixed DDL or generated inserts through runSQL. The create statements
        ''' carry no existence test, so a caller reads the check first and runs the create only when
        ''' it reports the change missing. Both helpers open and close the one DBConnection per call
        ''' and log failures through errorDAO under DB1 or DB2 instead of throwing.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        Private Function getCount(ByVal theSQL As String, ByVal ParamArray values() As String) As Integer
            Dim theCommand As New SqlCommand(theSQL, DBConnection)
            Dim theReader As SqlDataReader
            Dim theCount As Integer = -1
            For i As Integer = 0 To values.Length - 1
                theCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theCount = theReader("total")
                End While
            Catch ex As Exception
                errorDAO.insertError("DB1 " & ex.Message)
                theCount = -1
            Finally
                theCommand.Connection.Close()
            End Try
            Return theCount
        End Function

        ''' <summary>
        ''' Only an exact count of 0 gives 1: a count of 1 gives 0, and so does the -1 of a failed
        ''' query.
        ''' </summary>
        Private Function isMissing(ByVal theCount As Integer) As Integer
            If theCount = 0 Then Return 1
            Return 0
        End Function

        Private Function tableMissing(ByVal tableName As String) As Integer
            ' Matches the table name in any schema of the current database.
            Return isMissing(getCount("select count(*) as total from INFORMATION_SCHEMA.TABLES where TABLE_NAME = @p0", tableName))
        End Function

        Private Function columnMissing(ByVal tableName As String, ByVal columnName As String) As Integer
            Return isMissing(getCount("select count(*) as total from INFORMATION_SCHEMA.COLUMNS where TABLE_NAME = @p0 and COLUMN_NAME = @p1", tableName, columnName))
        End Function

        Private Function indexMissing(ByVal indexName As String) As Integer
            ' sys.indexes is searched by name across all tables, so an index of that name on any
            ' table counts as present.
            Return isMissing(getCount("select count(*) as total from sys.indexes where name = @p0", indexName))
        End Function

        ''' <summary>
        ''' Returns nothing, so the only way to learn whether a change took effect is to read its
        ''' check again.
        ''' </summary>
        Private Sub runSQL(ByVal theSQL As String)
            Dim theCommand As New SqlCommand(theSQL, DBConnection)
            Try
                theCommand.Connection.Open()
                theCommand.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("DB2 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Builds one insert per ID from fromID to toID inclusive. tableName carries the column
        ''' list, and theValues, when not empty, must begin with a comma. blankRows("quickProducts
        ''' (ID)", 141, 142, "") gives "insert into quickProducts (ID) values (141); insert into
        ''' quickProducts (ID) values (142); ", and a fromID above toID gives "".
        ''' </summary>
        Private Function blankRows(ByVal tableName As String, ByVal fromID As Integer, ByVal toID As Integer, ByVal theValues As String) As String
            Dim theSQL As New System.Text.StringBuilder
            For i As Integer = fromID To toID
                theSQL.Append("insert into " & tableName & " values (" & i & theValues & "); ")
            Next
            Return theSQL.ToString
        End Function

        Public ReadOnly Property checkDeliveryTable() As Integer
            Get
                Return tableMissing("deliveryAddress")
            End Get
        End Property

        Public Sub createDeliveryTable()
            runSQL("CREATE TABLE deliveryAddress (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, t_postcode nvarchar(10) NULL, t_suburb nvarchar(100) NULL, t_street nvarchar(200) NULL)")
        End Sub

        Public ReadOnly Property checkOrdersOrderIDIndex() As Integer
            Get
                Return indexMissing("IX_orders_t_orderID")
            End Get
        End Property

        Public Sub createOrdersOrderIDIndex()
            runSQL("CREATE INDEX IX_orders_t_orderID ON orders (t_orderID)")
        End Sub

        Public ReadOnly Property checkOnlineOrdering() As Integer
            Get
                Return tableMissing("onlineOrders")
            End Get
        End Property

        Public Sub createOnlineOrdering()
            ' Both tables are made in one batch. Items are tied to orders by the text
            ' onlineOrderID, and t_isPrinted starts at 0 for every new order.
            runSQL("CREATE TABLE onlineOrders (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, onlineOrderID nvarchar(50) NULL, t_firstname nvarchar(100) NULL, t_lastname nvarchar(100) NULL, t_phone nvarchar(50) NULL, t_email nvarchar(200) NULL, t_address nvarchar(500) NULL, t_eta nvarchar(50) NULL, t_notes nvarchar(max) NULL, t_onlineDate nvarchar(50) NULL, localDate datetime NULL, t_total float NULL, t_paid nvarchar(50) NULL, t_isPrinted int NOT NULL DEFAULT 0); " & _
                   "CREATE TABLE onlineOrderItems (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, onlineOrderID nvarchar(50) NULL, t_product nvarchar(200) NULL, t_productExtras nvarchar(max) NULL, t_qty nvarchar(20) NULL, t_printerID int NULL)")
        End Sub

        Public ReadOnly Property checkLocalCustomerIDOnlineOrdering() As Integer
            Get
                ' localCustomerID and t_discount are columns added to onlineOrders after
                ' createOnlineOrdering, each with its own check.
                Return columnMissing("onlineOrders", "localCustomerID")
            End Get
        End Property

        Public Sub createLocalCustomerIDOnlineOrdering()
            runSQL("ALTER TABLE onlineOrders ADD localCustomerID int NULL")
        End Sub

        Public ReadOnly Property checkDiscountOnlineOrdering() As Integer
            Get
                Return columnMissing("onlineOrders", "t_discount")
            End Get
        End Property

        Public Sub createDiscountOnlineOrdering()
            runSQL("ALTER TABLE onlineOrders ADD t_discount float NULL")
        End Sub

        Public ReadOnly Property checkIsArrivedBooking() As Integer
            Get
                Return columnMissing("reservations", "isArrived")
            End Get
        End Property

        Public Sub createIsArrivedBooking()
            ' Because the column is NOT NULL with a default, existing reservations get 0 when it
            ' is added.
            runSQL("ALTER TABLE reservations ADD isArrived int NOT NULL DEFAULT 0")
        End Sub

        Public ReadOnly Property checkWaiterPOSTables() As Integer
            Get
                Return tableMissing("productOptions")
            End Get
        End Property

        Public Sub createWaiterPOSTables()
            runSQL("CREATE TABLE productOptions (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, productID int NULL, t_type int NULL, t_typeDescription nvarchar(100) NULL, t_item nvarchar(200) NULL, t_itemExtra float NULL)")
        End Sub

        Public ReadOnly Property checkAdvancedWages() As Integer
            Get
                Return tableMissing("staffAdvancedWages")
            End Get
        End Property

        Public Sub createAdvancedWages()
            runSQL("CREATE TABLE staffAdvancedWages (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, t_staffID int NULL, t_index int NULL, t_wage float NULL)")
        End Sub

        Public ReadOnly Property checkTakeOutPrices() As Integer
            Get
                ' Only t_IncTax_takeouts is checked, the last of the three columns
                ' createTakeOutPrices adds.
                Return columnMissing("products", "t_IncTax_takeouts")
            End Get
        End Property

        Public Sub createTakeOutPrices()
            runSQL("ALTER TABLE products ADD t_Tax_takeouts float NULL; ALTER TABLE products ADD t_ExTax_takeouts float NULL; ALTER TABLE products ADD t_IncTax_takeouts float NULL")
        End Sub

        Public ReadOnly Property checkTillReportPrintLogs() As Integer
            Get
                Return tableMissing("tillReportPrintLogs")
            End Get
        End Property

        Public Sub createTillReportPrintLogs()
            runSQL("CREATE TABLE tillReportPrintLogs (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, t_staffID int NULL, t_staffName nvarchar(100) NULL, t_date datetime NULL)")
        End Sub

        Public ReadOnly Property checkProductIDIndex() As Integer
            Get
                Return indexMissing("IX_products_t_productID")
            End Get
        End Property

        Public Sub createProductIDIndex()
            runSQL("CREATE INDEX IX_products_t_productID ON products (t_productID)")
        End Sub

        ''' <summary>Rows in quickProducts: 140 (4 pages of 35) before the increase, 700 after.</summary>
        Public ReadOnly Property checkIncreaseQuickProducts() As Integer
            Get
                ' Returns the row count itself rather than a missing flag, and -1 when the query
                ' fails.
                Return getCount("select count(*) as total from quickProducts")
            End Get
        End Property

        Public Sub createIncreaseQuickProducts()
            ' IDs 141 to 700 are 560 rows, taking 140 rows to 700.
            runSQL(blankRows("quickProducts (ID)", 141, 700, ""))
        End Sub

        ''' <summary>Rows in appendItems: 122 (2 pages of 61), 305 after the first increase, 427 after the second.</summary>
        Public ReadOnly Property checkIncreaseAppends() As Integer
            Get
                Return getCount("select count(*) as total from appendItems")
            End Get
        End Property

        Public ReadOnly Property checkIncreaseAppends2() As Integer
            Get
                ' Gives the same count as checkIncreaseAppends; the caller tells the two steps
                ' apart by comparing it with 305 and 427.
                Return checkIncreaseAppends
            End Get
        End Property

        Public Sub createIncreaseAppends()
            ' IDs 123 to 305 are 183 rows, taking 122 to 305; each has an empty item, cost 0,
            ' t_show 0 and colour 0.
            runSQL(blankRows("appendItems (ID, t_item, t_cost, t_show, t_color)", 123, 305, ", N'', 0, 0, 0"))
        End Sub

        Public Sub createIncreaseAppends2()
            ' IDs 306 to 427 are 122 rows, taking 305 to 427. These IDs start at 306, so they
            ' follow on from createIncreaseAppends.
            runSQL(blankRows("appendItems (ID, t_item, t_cost, t_show, t_color)", 306, 427, ", N'', 0, 0, 0"))
        End Sub

        ''' <summary>Tables on the floor map: 100 when tables 51 to 100 (tbl151 to tbl200) are there.</summary>
        Public ReadOnly Property areThereMoreTables() As Integer
            Get
                ' Counts every floorMap row and does not look at table names.
                Return getCount("select count(*) as total from floorMap")
            End Get
        End Property

        ''' <summary>
        ''' Empties the quick menu before it is laid out again: 24 blank category slots and 700 blank
        ''' product positions.
        ''' </summary>
        Public Sub createRestaurantTables()
            ' The deletes run first in the same batch, so IDs 1 to 24 and 1 to 700 can be inserted
            ' again. The batch holds 724 inserts, and every earlier category and product placement
            ' is lost.
            runSQL("delete from quickCategories; delete from quickProducts; " & _
                   blankRows("quickCategories (ID, category, t_show)", 1, 24, ", N'', 0") & _
                   blankRows("quickProducts (ID)", 1, 700, ""))
        End Sub

    End Class
End Namespace
