Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Product
Imports JALRATIX.Common

Namespace DAO.Cache
    ''' <summary>
    ''' Reads that keep their rows in memory for the life of the process: products, prices,
    ''' printers, costs, popups, pizza options, appends, quick pages, floors, staff and customers.
    ''' </summary>
    Public Class cacheDAOImpl

        ''' <summary>
        ''' Serves two roles in this class: insertError logs each caught query failure, and
        ''' getFloorMap supplies the floor map in getFloorMapCache.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        ''' <summary>
        ''' Each query below opens this connection before reading and closes it in Finally, so it is
        ''' closed again after each call whether the read succeeds or throws.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' The shared dictionaries outlive any one instance and are filled on first request. Each
        ''' one also serves as the lock object for its own cache. Nothing in this class removes
        ''' entries, so a key loaded once is answered from memory from then on.
        ''' </summary>
        Private Shared products As New Dictionary(Of Integer, List(Of productDTO))
        Private Shared printers As New Dictionary(Of Integer, List(Of Integer))
        Private Shared pizzaLists As New Dictionary(Of String, List(Of customProducts))
        Private Shared popups As New Dictionary(Of String, List(Of DTO.Popups.popupDTO))
        Private Shared quickCategories As New Dictionary(Of Integer, List(Of quickCategoriesDTO))
        Private Shared quickProducts As New Dictionary(Of String, List(Of quickProductsDTO))
        ''' <summary>
        ''' These four lists are loaded whole on first use. Nothing means not loaded yet.
        ''' </summary>
        Private Shared appends As List(Of appendDTO)
        Private Shared floorMap As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO)
        Private Shared staff As List(Of DTO.Staff.staffDTO)
        Private Shared customers As List(Of DTO.Customer.customerDTO)

        ''' <summary>
        ''' Looks the product up through getProduct with the "Product ID" search while holding the
        ''' lock, so concurrent callers wait on the database call. Only a non-empty result is
        ''' stored.
        ''' </summary>
        Function getProductCache(ByVal productID As Integer) As List(Of productDTO)
            SyncLock products
                If Not products.ContainsKey(productID) Then
                    Dim theList As List(Of productDTO) = New DAO.Product.ProductDAOImpl().getProduct(CStr(productID), "Product ID", 0, 0)
                    ' An unknown ID returns the empty list without caching it, so the next call
                    ' queries the database again and can find a product added since.
                    If theList.Count = 0 Then Return theList
                    products(productID) = theList
                End If
                Return products(productID)
            End SyncLock
        End Function

        ''' <summary>
        ''' The helpers below read only the first row of the cached list. Nothing here tells them
        ''' the product is missing, and each maps that to its own default.
        ''' </summary>
        Private Function firstProduct(ByVal productID As Integer) As productDTO
            Dim theList As List(Of productDTO) = getProductCache(productID)
            If theList.Count > 0 Then Return theList(0)
            Return Nothing
        End Function

        ''' <summary>
        ''' Cost price including tax.
        ''' </summary>
        Function getProductPriceCache(ByVal productID As Integer) As Double
            ' An unknown product gives 0, the same as a product whose stored value is 0.
            Dim p As productDTO = firstProduct(productID)
            Return If(p Is Nothing, 0, CDbl(p.t_IncTax_cProperty))
        End Function

        ''' <summary>
        ''' Cost price before tax, as stored in orderItems.t_copr.
        ''' </summary>
        Function getProductCostCache(ByVal productID As Integer) As Double
            Dim p As productDTO = firstProduct(productID)
            Return If(p Is Nothing, 0, CDbl(p.t_ExTax_cProperty))
        End Function

        Function getProductpopupIDCache(ByVal productID As Integer) As Integer
            Dim p As productDTO = firstProduct(productID)
            ' A missing product and a product with no popup both give 0, so callers cannot tell
            ' them apart.
            Return If(p Is Nothing, 0, CInt(p.t_popupIDProperty))
        End Function

        ''' <summary>
        ''' The half-and-half price, 99 when the product has none.
        ''' </summary>
        Function getPizzaHalfCache(ByVal productID As Integer) As Double
            Dim p As productDTO = firstProduct(productID)
            ' An unknown product yields the same value as one with no half price.
            Return If(p Is Nothing, 99, CDbl(p.t_halfProperty))
        End Function

        ''' <summary>
        ''' Eight flags: kitchen, bar, pizza and printers A to E.
        ''' </summary>
        Function getProductPrinterCache(ByVal productID As Integer) As List(Of Integer)
            SyncLock printers
                ' Unlike getProductCache, whatever getPrinterForProduct returns is stored, an
                ' empty list included.
                If Not printers.ContainsKey(productID) Then printers(productID) = New DAO.Product.ProductDAOImpl().getPrinterForProduct(productID, "")
                Return printers(productID)
            End SyncLock
        End Function

        ''' <summary>
        ''' Shared reader for the five pizza option tables. The table name is joined into the SQL
        ''' text, while productID goes in as a parameter. The wrappers below pass fixed table names.
        ''' </summary>
        Private Function getPizzaList(ByVal table As String, ByVal productID As Integer) As List(Of customProducts)
            ' The key combines table and product: table "pizzaSize" and product 7 give
            ' "pizzaSize:7". The same product therefore has separate entries per option table.
            Dim key As String = table & ":" & productID
            SyncLock pizzaLists
                ' A hit returns the stored list object itself, so a caller that changes it changes
                ' it for every later caller.
                If pizzaLists.ContainsKey(key) Then Return pizzaLists(key)
                ' isnull turns missing values into '' and 0, so the conversions below never meet
                ' DBNull.
                Dim cmd As New SqlCommand("select isnull(t_item, '') as t_item, isnull(t_itemCost, 0) as t_itemCost from " & table & " where productID = @productID", DBConnection)
                cmd.Parameters.AddWithValue("@productID", productID)
                Dim theList As New List(Of customProducts)
                Try
                    DBConnection.Open()
                    Dim r As SqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim c As New customProducts
                        c.productIDProperty = CStr(productID)
                        c.t_itemProperty = r("t_item")
                        c.t_itemCostProperty = CDbl(r("t_itemCost"))
                        theList.Add(c)
                    End While
                    ' The list is stored only after every row is read. If the query throws, the
                    ' error is logged and nothing is cached, so the next call tries again.
                    pizzaLists(key) = theList
                Catch ex As Exception
                    errorDAO.insertError("CA1 " & ex.Message)
                Finally
                    DBConnection.Close()
                End Try
                ' After a failure this returns the rows read before the exception, possibly none.
                Return theList
            End SyncLock
        End Function

        Function getPizzaSizeCache(ByVal productID As Integer) As List(Of customProducts)
            Return getPizzaList("pizzaSize", productID)
        End Function

        Function getPizzaBaseCache(ByVal productID As Integer) As List(Of customProducts)
            Return getPizzaList("pizzaBase", productID)
        End Function

        Function getPizzaToppingCache(ByVal productID As Integer) As List(Of customProducts)
            Return getPizzaList("pizzaToppings", productID)
        End Function

        Function getPizzaAdditionalCache(ByVal productID As Integer) As List(Of customProducts)
            Return getPizzaList("pizzaAdditional", productID)
        End Function

        Function getPizzaCondimentsCache(ByVal productID As Integer) As List(Of customProducts)
            Return getPizzaList("pizzaCondiments", productID)
        End Function

        ''' <summary>
        ''' The option levels of one popup category, in order.
        ''' </summary>
        Function getpopupSubCategoriesCache(ByVal popupCategory As String) As List(Of DTO.Popups.popupDTO)
            ' A Nothing category is treated as "", both as the cache key and as the query
            ' parameter.
            Dim key As String = If(popupCategory, "")
            SyncLock popups
                If popups.ContainsKey(key) Then Return popups(key)
                ' order by ID is what keeps the option levels in their stored order.
                Dim cmd As New SqlCommand("select ID, isnull(t_name, '') as t_name, isnull(t_extra, 0) as t_extra, isnull(t_color, 0) as t_color, isnull(t_loop, 0) as t_loop from popups where t_popupCategory = @category order by ID", DBConnection)
                cmd.Parameters.AddWithValue("@category", key)
                Dim theList As New List(Of DTO.Popups.popupDTO)
                Try
                    DBConnection.Open()
                    Dim r As SqlDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim p As New DTO.Popups.popupDTO
                        p.IDProperty = CInt(r("ID"))
                        p.t_nameProperty = r("t_name")
                        p.t_extraProperty = CDbl(r("t_extra"))
                        ' t_extra is read twice, once as a number and once as its text form, from
                        ' the same isnull-guarded column.
                        p.t_extraStringProperty = CStr(r("t_extra"))
                        p.t_colorProperty = CInt(r("t_color"))
                        p.t_loopProperty = CInt(r("t_loop"))
                        theList.Add(p)
                    End While
                    popups(key) = theList
                Catch ex As Exception
                    errorDAO.insertError("CA2 " & ex.Message)
                Finally
                    DBConnection.Close()
                End Try
                Return theList
            End SyncLock
        End Function

        Function getAllAppendsCache() As List(Of appendDTO)
            ' Unlike the dictionary caches, any non-Nothing result is kept, even an empty list.
            If appends Is Nothing Then appends = New DAO.Product.ProductDAOImpl().getAllAppends()
            Return appends
        End Function

        Function getQuickCategoriesCache(ByVal page As Integer) As List(Of quickCategoriesDTO)
            SyncLock quickCategories
                ' Each quick page is loaded once and then served from memory.
                If Not quickCategories.ContainsKey(page) Then quickCategories(page) = New DAO.Product.ProductDAOImpl().getQuickCategories(page)
                Return quickCategories(page)
            End SyncLock
        End Function

        Function getQuickProductsCache(ByVal productPage As Integer, ByVal cat As Integer) As List(Of quickProductsDTO)
            ' Page 2 with category 5 gives the key "2:5", so each page and category pair is cached
            ' separately.
            Dim key As String = productPage & ":" & cat
            SyncLock quickProducts
                If Not quickProducts.ContainsKey(key) Then quickProducts(key) = New DAO.Product.ProductDAOImpl().getQuickProducts(productPage, cat)
                Return quickProducts(key)
            End SyncLock
        End Function

        ''' <summary>
        ''' 1 when quick category cat has a shown product after the first prodPointer buttons.
        ''' </summary>
        Function checkAnyMoreProductsCache(ByVal cat As Integer, ByVal prodPointer As Integer) As Integer
            ' Nothing is cached here; a count runs on every call. cat chooses the columns: cat 3
            ' reads productID_3 and t_show_3. Only rows with ID above the pointer that have a
            ' product set and a show flag of 1 are counted.
            Dim cmd As New SqlCommand("select count(*) from quickProducts where ID > @pointer and isnull(productID_" & cat & ", 0) > 0 and isnull(t_show_" & cat & ", 0) = 1", DBConnection)
            cmd.Parameters.AddWithValue("@pointer", prodPointer)
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' Any positive count gives 1. No rows, a zero count or a logged error all give 0.
                If r.Read() AndAlso CInt(r(0)) > 0 Then result = 1
            Catch ex As Exception
                errorDAO.insertError("CA3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Table n is entry n - 1.
        ''' </summary>
        Function getFloorMapCache() As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO)
            ' An empty map is treated like an unloaded one, so a load that returned no tables is
            ' tried again on the next call.
            If floorMap Is Nothing OrElse floorMap.Count = 0 Then floorMap = errorDAO.getFloorMap()
            Return floorMap
        End Function

        Function getTableFloor(ByVal tableID As Integer) As Integer
            Dim map As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO) = getFloorMapCache()
            ' IDs outside 1 to the map size, including 0 and negatives, give floor 0. With 20
            ' tables, table 21 gives 0 and table 5 reads map(4).
            If tableID < 1 Or tableID > map.Count Then Return 0
            Return map(tableID - 1).t_levelProperty
        End Function

        ''' <summary>
        ''' Adds to theList the tables on floor theLevel that cover the cell at (theX, theY):
        ''' mode 0 a table placed there, 2 a wide table (style 2) one cell left, 3 a tall table
        ''' (style 3) one cell up, 4 a large table (style 4) left, up or diagonally.
        ''' </summary>
        Function returnAllTables(ByVal theX As Integer, ByVal theY As Integer, ByVal theLevel As Integer, ByVal theList As List(Of Integer), ByVal mode As Integer) As List(Of Integer)
            ' Table numbers are the 1-based list positions, matching getTableFloor. Cells are 60
            ' units apart. Example: a style 4 table at (120, 60) covers cell (180, 120) in mode 4
            ' with dx 60 and dy 60. Its own cell (120, 60) is left to mode 0.
            Dim map As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO) = getFloorMapCache()
            For i As Integer = 0 To map.Count - 1
                Dim t As DTO.SimplyTouchForTakeaway.floorMapDTO = map(i)
                If t.t_levelProperty <> theLevel Then Continue For
                Dim dx As Integer = theX - t.theXProperty
                Dim dy As Integer = theY - t.theYProperty
                Dim covers As Boolean
                Select Case mode
                    Case 0
                        covers = dx = 0 And dy = 0
                    Case 2
                        covers = t.t_styleProperty = 2 And dx = 60 And dy = 0
                    Case 3
                        covers = t.t_styleProperty = 3 And dx = 0 And dy = 60
                    Case 4
                        covers = t.t_styleProperty = 4 And (dx = 0 Or dx = 60) And (dy = 0 Or dy = 60) And Not (dx = 0 And dy = 0)
                    Case Else
                        covers = False
                End Select
                ' The Contains check lets a caller pass the same list through several modes
                ' without gathering a table number twice.
                If covers And Not theList.Contains(i + 1) Then theList.Add(i + 1)
            Next
            Return theList
        End Function

        Public ReadOnly Property getStaffCache() As List(Of DTO.Staff.staffDTO)
            Get
                ' Only staff with t_show = 1 are loaded, sorted by name. The list is stored only
                ' when the read completes. After a failure the rows read so far are returned and
                ' the load is tried again next time.
                If staff Is Nothing Then
                    Dim cmd As New SqlCommand("select t_staffID, isnull(t_name, '') as t_name, isnull(t_admin, 0) as t_admin from staff where t_show = 1 order by t_name", DBConnection)
                    Dim theList As New List(Of DTO.Staff.staffDTO)
                    Try
                        DBConnection.Open()
                        Dim r As SqlDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim s As New DTO.Staff.staffDTO
                            s.t_staffIDProperty = CInt(r("t_staffID"))
                            s.t_nameProperty = r("t_name")
                            s.t_adminProperty = CInt(r("t_admin"))
                            theList.Add(s)
                        End While
                        staff = theList
                    Catch ex As Exception
                        errorDAO.insertError("CA4 " & ex.Message)
                    Finally
                        DBConnection.Close()
                    End Try
                    Return theList
                End If
                Return staff
            End Get
        End Property

        ''' <summary>
        ''' Reloads the customer cache (after a customer is added).
        ''' </summary>
        Sub doCustomers()
            ' Replaces the whole list with every customer the "Show All" search returns. A caller
            ' still holding the previous list keeps the old contents.
            customers = New DAO.Customer.CustomerDAOImpl().getCustomer("", "Show All", 0, 0)
        End Sub

        Function getCustomerCache() As List(Of DTO.Customer.customerDTO)
            ' The first call loads the customers through doCustomers; later calls reuse the list
            ' until doCustomers runs again.
            If customers Is Nothing Then doCustomers()
            Return customers
        End Function

        ''' <summary>
        ''' Cached customers whose name, surname, company, phone or mobile contains the text.
        ''' </summary>
        Function getCustomerSearchCache(ByVal searchText As String) As List(Of DTO.Customer.customerDTO)
            ' A Nothing search becomes "", which every string contains, so every cached customer
            ' matches. Text fields are upper-cased on both sides: "smith" matches the surname
            ' "Smith". Name and surname are joined with a space, so "john smith" matches the full
            ' name. Phone and mobile are compared without case change.
            Dim s As String = If(searchText, "").Trim.ToUpper
            Return getCustomerCache().Where(Function(c) (c.t_nameProperty & " " & c.t_surnameProperty).ToUpper.Contains(s) Or c.t_surnameProperty.ToUpper.Contains(s) Or c.t_companyProperty.ToUpper.Contains(s) Or c.t_phoneProperty.Contains(s) Or c.t_mobileProperty.Contains(s)).ToList()
        End Function

    End Class
End Namespace
