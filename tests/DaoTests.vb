' Exercises the data-access classes against a live database: each test calls a DAO and asserts on
' seeded rows or on rows it inserted itself through Sql. Names built from a fresh Guid keep reruns
' from colliding with rows left by earlier runs. Types reached by name come from Make as Object,
' so their members are called late-bound.
Imports System.Data.SqlClient
Imports JALRATIX.Common

''' <summary>
''' The DAOs against the SQL Server stand-in (started by test.sh with the program's schema and
''' seed). staffDAOImpl, orderDAOImpl and cacheDAOImpl enter the build with frmMain, so they are
''' reached by name.
''' </summary>
Public Class DaoTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one.
    ''' </summary>
    Public Sub New()
        UseProgramDatabase()
    End Sub

    Private Shared Function Make(ByVal typeName As String) As Object
        ' The True argument makes a misspelt type name throw here instead of returning Nothing.
        Return Activator.CreateInstance(GetType(Constants).Assembly.GetType("JALRATIX." & typeName, True))
    End Function

    ''' <summary>
    ''' Opens a new connection for each call and returns the first column of the first row. For an
    ''' insert that ends with select scope_identity(), that value is the new row's identity.
    ''' </summary>
    Private Shared Function Sql(ByVal text As String) As Object
        Using con As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(text, con)
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub StaffLoginByPasscode()
        Dim staff = Make("DAO.Staff.staffDAOImpl")
        Dim admin = staff.staffLogin(1234)
        Assert.True(admin.t_staffIDProperty > 0)
        Assert.Equal("Admin", admin.t_nameProperty)
        Assert.Equal(1, admin.t_adminProperty)
        Assert.Equal(9, staff.getStaffDefaultPage(admin.t_staffIDProperty).Count)
        ' An unknown passcode still returns an object, with a staff ID of 0.
        Assert.Equal(0, staff.staffLogin(97531).t_staffIDProperty)
    End Sub

    <Fact>
    Public Sub ClockInAndOut()
        Dim staff = Make("DAO.Staff.staffDAOImpl")
        Dim id As Integer = staff.staffLogin(1234).t_staffIDProperty
        Dim form As Type = GetType(Constants).Assembly.GetType("JALRATIX.frmMain", True)
        ' ClockIn and ClockOut take no arguments, so the staff member is set on frmMain's shared
        ' fields; passing Nothing as the target works only for shared fields.
        form.GetField("theStaffID").SetValue(Nothing, id)
        form.GetField("theStaffName").SetValue(Nothing, "Admin")
        staff.ClockIn()
        ' checkClock gives 1 after clocking in and 2 after clocking out.
        Assert.Equal(1, staff.checkClock(id))
        staff.ClockOut()
        Assert.Equal(2, staff.checkClock(id))
    End Sub

    <Fact>
    Public Sub SettingsLoadIntoConstants()
        Dim dao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        ' setAllSettings returns 1 and fills the shared Constants fields, whose values are then
        ' checked against the seed.
        Assert.Equal(1, dao.setAllSettings())
        Assert.Equal("JALRATIX Cafe", Constants.invoiceDTO.t_businessNameProperty)
        Assert.Equal("Page 1", Constants.otherSettings.t_page_1Property)
        Assert.Equal("Bar", Constants.printerNames(1))
        Assert.Equal(7, dao.getHappyHour(0).Count)
        Assert.Equal(0, dao.isHappyHourNow())
    End Sub

    <Fact>
    Public Sub FloorMapSavedUnderANicknameComesBack()
        Dim dao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim name As String = "Test map " & Guid.NewGuid.ToString("N")
        Assert.Equal(0, dao.doesFloorNameExit(name))
        Dim floorID As Integer = dao.addFloorName(name)
        dao.addFloorDetails("insert into floorMapDetails (theID, tableNumber, theX, theY, t_level, t_style) values (" & floorID & ", 1, 10, 20, 1, 0); insert into floorMapDetails (theID, tableNumber, theX, theY, t_level, t_style) values (" & floorID & ", 2, 70, 20, 2, 3); ")
        Assert.Contains(name, dao.getAllMaps())
        Dim map = dao.getFloorMapByNickname(name)
        ' map(1) is the second table inserted (X 70, level 2, style 3), so this relies on rows
        ' coming back in insertion order.
        Assert.Equal({70, 2, 3}, {map(1).theXProperty, map(1).t_levelProperty, map(1).t_styleProperty})
        dao.deleteFloorMap(name)
        Assert.Equal(0, dao.doesFloorNameExit(name))
    End Sub

    <Fact>
    Public Sub CustomerLoyaltySpendLowersCredit()
        Dim dao As New DAO.Customer.CustomerDAOImpl
        Dim customer As New DTO.Customer.customerDTO
        customer.t_nameProperty = "Dao" & Guid.NewGuid.ToString("N").Substring(0, 8)
        customer.t_showProperty = 1
        Assert.Equal(1, dao.addCustomer(customer, ""))
        Dim added = dao.getLastCustomer()
        Assert.Equal(customer.t_nameProperty, dao.getCustomer(CStr(added.t_customerIDProperty), "customer ID", 0, 0)(0).t_nameProperty)
        ' Gives the new customer 50 of credit, so recording a 12.5 spend leaves 50 - 12.5 = 37.5.
        Sql("insert into customerLoyalty (t_invoice, t_customerID, t_total, t_date, t_charge_how, t_charge) values (0, " & added.t_customerIDProperty & ", 0, {fn now()}, 'Cash', 50)")
        dao.recordTransaction(added.t_customerIDProperty, 0, 12.5)
        Assert.Equal(37.5, dao.getTotalCreditRemaining(added.t_customerIDProperty))
    End Sub

    <Fact>
    Public Sub BookedTableShowsAsBookedNow()
        ' The slot is a reservationTimes column named from the hour, plus "_half" from minute 30;
        ' at 14:40 it is t_14_half.
        Dim slot As String = "t_" & Now.Hour & If(Now.Minute >= 30, "_half", "")
        If Now.Hour < 7 Or Now.Hour > 23 Then slot = "t_12"
        Dim id As Integer = CInt(Sql("insert into reservations (t_staffID, tableID, t_year, t_month, t_day, t_duration, t_notes, t_date, isSeated, t_show) values (1, 41, " & Now.Year & ", " & Now.Month & ", " & Now.Day & ", 2, '', {fn now()}, 0, 1); select scope_identity()"))
        Sql("insert into reservationContacts (reservationID, t_name, t_contact, t_email, t_covers) values (" & id & ", 'Booked Guest', '', '', 4)")
        Sql("insert into reservationTimes (reservationID, tableID, t_year, t_month, t_day, " & slot & ") values (" & id & ", 41, " & Now.Year & ", " & Now.Month & ", " & Now.Day & ", 1)")
        Dim dao As New DAO.Reservations.reservationDAOImpl
        ' getBookedTablesSoon takes a where-clause fragment, here the slot column set to 1.
        Assert.Contains(41, dao.getBookedTablesSoon(slot & " = 1"))
        ' A booked table returns the contact's name; the free table 42 returns an empty string.
        Assert.Equal("Booked Guest", dao.isAvailableNow(41, slot))
        Assert.Equal("", dao.isAvailableNow(42, slot))
    End Sub

    <Fact>
    Public Sub KitchenLogIsListedNewestFirst()
        Dim dao As New DAO.KitchenDisplay.kitchenDisplayDAOImpl
        Dim log As New DTO.KitchenDisplay.kitchenDisplayDTO
        log.orderIDProperty = 777
        log.tableNameProperty = "TABLE: 9"
        ' In VB "\r\n" is four literal characters, not a line break, so this checks the stored
        ' text unchanged.
        log.orderItemsProperty = "1x Soup\r\n"
        log.staffNameProperty = "Admin"
        log.dateSentProperty = "12:00"
        dao.addLog(log, 2)
        ' Item 0 is expected to be the log just added.
        Dim latest = dao.getKitchenDisplay(0, "9")(0)
        Assert.Equal({"777", "1x Soup\r\n", "Admin"}, {latest.orderIDProperty, latest.orderItemsProperty, latest.staffNameProperty})
        Assert.Equal(2, latest.kitchenNumberProperty)
    End Sub

    <Fact>
    Public Sub QuickMenuTakesACategorysProducts()
        Dim category As String = "Cat" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim productID As Integer = CInt(Sql("insert into products (t_product, t_category, t_IncTax_s, t_show) values (N'Flat White', N'" & category & "', 4.5, 1); select scope_identity()"))
        Dim dao As New DAO.Quick.quickDAOImpl
        Assert.Contains(category, dao.getAllCategories())
        Dim products = dao.getAllProductForCategory(category)
        Assert.Equal(4.5, products(0).t_IncTax_sProperty)
        ' This expects product 140 and position 23 to write the product ID into column
        ' productID_23 of quickProducts row 140.
        Assert.Equal(1, dao.updateProduct(140, 23, productID, "Flat White", 4.5))
        Assert.Equal(productID, CInt(Sql("select productID_23 from quickProducts where ID = 140")))
    End Sub

    <Fact>
    Public Sub DeliveryStreetsBySuburb()
        Dim fields As New DAO.DB.dbFieldsDAOImpl
        ' When checkDeliveryTable returns 1, the table is created before rows are inserted.
        If fields.checkDeliveryTable = 1 Then fields.createDeliveryTable()
        Sql("insert into deliveryAddress (t_postcode, t_suburb, t_street) values ('3999', 'Testvale', 'Long Road'); insert into deliveryAddress (t_postcode, t_suburb, t_street) values ('3999', 'Otherton', 'Short Lane')")
        Dim dao As New DAO.Order.deliveryAddressDAOImpl
        Assert.Equal(0, dao.checkIfDeliveryAddressExist)
        ' Suburbs for a postcode come back sorted, so Otherton precedes Testvale.
        Assert.Equal({"Otherton", "Testvale"}, dao.getSuburbNames("3999").ToArray())
        Assert.Equal({"Long Road"}, dao.getStreetNames("3999", "Testvale").ToArray())
    End Sub

    <Fact>
    Public Sub TableOrderTakesTipsAndDiscount()
        Dim table As String = "TABLE: T" & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' The order totals 40 with no discount.
        Dim orderID As Integer = CInt(Sql("insert into orders (t_orderNotes, t_orderTotal, t_discount, t_gst, t_date, t_show, t_staff, t_customerID, numberOfPeople) values (N'" & table & "', 40, 0, 0, {fn now()}, 1, 1, 1000, 2); select scope_identity()"))
        Dim dao = Make("DAO.Order.orderDAOImpl")
        dao.addTips(orderID, 3)
        dao.addDiscountToOrder(orderID, 5)
        Assert.Equal(3.0, dao.getTips(orderID))
        Assert.Equal(5.0, dao.getDiscount(orderID))
        Dim open = dao.getRestaurantTotalOrder(table, 0)
        Assert.Equal(orderID, open(0).OrderIDProperty)
        ' The open total is 40 - 5 discount = 35; the 3 of tips is not added to it.
        Assert.Equal(35.0, open(0).orderTotalProperty)
    End Sub

    <Fact>
    Public Sub StaffCacheHoldsTheStaff()
        Dim cache = Make("DAO.Cache.cacheDAOImpl")
        Dim names As New List(Of String)
        For Each s In cache.getStaffCache
            names.Add(s.t_nameProperty)
        Next
        Assert.Contains("Admin", names)
    End Sub
End Class
