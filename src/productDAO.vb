''' <summary>
''' Declares the product data-access contract, covering product records and barcodes, quick
''' categories and products, promotions, appends, product duplication, suppliers and the WaiterPOS
''' popup setup. Implementations receive and return DTO.Product and DTO.WaiterPOS objects. Most
''' writes give back an Integer whose meaning the interface leaves to the implementation. Nothing
''' here fixes an order of calls between the groups.
''' </summary>
Public Interface productDAO

    ''' <summary>
    ''' addProduct, updateProduct and duplicateProduct each take the supplier as a separate String
    ''' beside the product data, while getSupplierForProduct reads a supplier back by product ID.
    ''' </summary>
    Function addProduct(ByVal theProduct As DTO.Product.productDTO, ByVal theSupplier As String) As Integer
    Function updateProduct(ByVal theProduct As DTO.Product.productDTO, ByVal theSupplier As String) As Integer
    Function deleteProduct(ByVal ProductID As Integer) As Integer
    ''' <summary>
    ''' getProduct takes nextID and nextDirection in addition to the search text and option. Both
    ''' are plain Integers with no range stated here, so callers must pass values the implementation
    ''' accepts.
    ''' </summary>
    Function getProduct(ByVal searchQuery As String, ByVal searchOption As String, ByVal nextID As Integer, ByVal nextDirection As Integer) As List(Of DTO.Product.productDTO)
    Function getAllCategories() As List(Of String)
    Function getLastProduct() As DTO.Product.productDTO
    Function getProductsForCateogory(ByVal categoryName As String) As List(Of DTO.Product.productDTO)
    Function getProductsForCateogoryPopular() As List(Of DTO.Product.productDTO)
    ''' <summary>
    ''' checkBarcode and searchByBarcode both start from a barcode string, but checkBarcode gives
    ''' back a single Integer while searchByBarcode returns a list of rows shaped by searchHow.
    ''' </summary>
    Function checkBarcode(ByVal t_barcode As String) As Integer
    Function syncGetProducts() As List(Of DTO.Product.productDTO)
    Function addBulkProduct(ByVal newProducts As List(Of DTO.Product.schoolProductDTO)) As Integer
    Function getAllDeletedProducts() As List(Of Integer)
    Function updateAllProductPictures(ByVal t_product As String, ByVal t_picture As String) As Integer
    Function getProductID(ByVal t_product As String, ByVal t_category As String) As Integer

    Function getcustomProductItems(ByVal productID As Integer) As List(Of DTO.Product.customProducts)
    Function addCustomProductItem(ByVal product As DTO.Product.customProducts) As Integer
    Function deleteCustomProductItem(ByVal product As DTO.Product.customProducts) As Integer
    ''' <summary>
    ''' getProductCount returns a String, not an Integer, so callers that need arithmetic must parse
    ''' it first.
    ''' </summary>
    Function getProductCount() As String

    Function getQuickCategories(ByVal catPage As Integer) As List(Of DTO.Product.quickCategoriesDTO)
    Function getQuickProducts(ByVal productPage As Integer, ByVal cat As Integer) As List(Of DTO.Product.quickProductsDTO)
    Function getProductByQuick(ByVal cat As Integer, ByVal ID As Integer) As Integer
    Function updateQuickCategory(ByVal category As DTO.Product.quickCategoriesDTO, ByVal ID As Integer) As Integer
    Function updateQuickProduct(ByVal product As DTO.Product.quickProductsDTO, ByVal ID As Integer, ByVal catID As Integer) As Integer

    Function updateProductDescription(ByVal productDescription As String, ByVal productID As Integer) As Integer

    Function isProductDiscounted(ByVal productID As Integer) As Integer

    Function getLastPromotion() As DTO.Product.promotionDTO
    Function createPromotion(ByVal t_every As Integer, ByVal t_category As String, ByVal t_show As Integer) As Integer
    ''' <summary>
    ''' getLastPromotionForCustomer and getCustomerItemsForPromo take startingDate as a String while
    ''' the first returns a Date, so the string format callers build must be one the implementation
    ''' can parse.
    ''' </summary>
    Function getLastPromotionForCustomer(ByVal customerID As Integer, ByVal promotionID As Integer, ByVal startingDate As String) As Date
    Function getCustomerItemsForPromo(ByVal customerID As Integer, ByVal startingDate As String, ByVal t_category As String) As Integer
    Function addPromotionLog(ByVal promotionLog As DTO.Product.promotionLogDTO) As Integer

    Function isProductScale(ByVal productID As Integer) As Integer

    Function getAllAppends() As List(Of DTO.Product.appendDTO)
    Function updateAppend(ByVal theID As Integer, ByVal theAppend As DTO.Product.appendDTO) As Integer

    Function getPrinterForProduct(ByVal productID As Integer, ByVal productName As String) As List(Of Integer)

    ''' <summary>
    ''' duplicateProduct returns an Integer, and the five duplicatePizza methods below each take
    ''' productID and oldID, so both IDs must be known before any of them is called. The interface
    ''' does not say which of the two duplicateProduct returns.
    ''' </summary>
    Function duplicateProduct(ByVal newDescription As String, ByVal productID As Integer, ByVal isPizza As Integer, ByVal theSupplier As String) As Integer
    Function duplicatePizzaAdditional(ByVal productID As Integer, ByVal oldID As Integer) As Integer
    Function duplicatePizzaBase(ByVal productID As Integer, ByVal oldID As Integer) As Integer
    Function duplicatePizzaCondiments(ByVal productID As Integer, ByVal oldID As Integer) As Integer
    Function duplicatePizzaSize(ByVal productID As Integer, ByVal oldID As Integer) As Integer
    Function duplicatePizzaToppings(ByVal productID As Integer, ByVal oldID As Integer) As Integer

    Function increaseHolidayPrices(ByVal byValue As Double, ByVal excluding As String) As Integer

    Function getProductCustomerText(ByVal productID As Integer) As String
    Function updateProductCustomerText(ByVal newDescription As String, ByVal theID As Integer) As Integer

    Function searchByBarcode(ByVal theBarcode As String, ByVal searchHow As Integer) As List(Of DTO.Product.productBarcodeSearch)
    Function getInitialWeight(ByVal productID As Integer) As Double
    Function updateWeight(ByVal productID As Integer, ByVal newWeight As Double) As Integer

    Function wasItemSoldToday(ByVal productID As Integer) As Integer

    Function returnQuickProductID(ByVal productID As Integer, ByVal index As Integer) As List(Of String)
    Function updateHomepageText(ByVal ID As Integer, ByVal t_index As Integer, ByVal t_product As String) As Integer
    Function getHomegeTextFor(ByVal ID As Integer, ByVal category As Integer) As DTO.Product.quickProductsDTO
    Function swapHomepage(ByVal oneDTO As DTO.Product.quickProductsDTO, ByVal ID As Integer, ByVal category As Integer) As Integer
    Function swapCategories(ByVal table1 As Integer, ByVal table2 As Integer) As Integer

    Function getSupplierForProduct(ByVal productID As Integer) As String
    Function getAllSuppliers() As List(Of String)


    Function isWaiterPOSEnabled() As Integer
    ''' <summary>
    ''' The sizes and sizePrices lists, the optionTypes and optionTypeDescription lists, and the
    ''' itemExtra and itemExtraPrice lists are all passed separately. Nothing in the signature ties
    ''' their lengths together, so any pairing by index is kept only by the caller and the
    ''' implementation.
    ''' </summary>
    Function doAddWaiterPOSPopup(ByVal productID As Integer, ByVal sizes As List(Of String), ByVal sizePrices As List(Of Double), _
                                 ByVal optionTypes As List(Of Integer), ByVal optionTypeDescription As List(Of String), _
                                 ByVal itemExtra As List(Of String), ByVal itemExtraPrice As List(Of Double)) As Integer
    Function getWaiterPOSPopup(ByVal productID As Integer) As List(Of DTO.WaiterPOS.waiterPOSPopupDTO)
    Function getWaiterPOSPopupSizes(ByVal productID As Integer) As List(Of DTO.WaiterPOS.waiterPOSPopupDTO)
    Function getWaiterPOSOtherProducts() As List(Of String)

    ''' <summary>
    ''' getProductIDIfExist takes an Integer ID but returns a Double.
    ''' </summary>
    Function getProductIDIfExist(ByVal productID As Integer) As Double

    Function getWaiterPOSPopupMore(ByVal productID As Integer) As List(Of DTO.WaiterPOS.waiterPOSPopupDTO)
    ''' <summary>
    ''' doAddWaiterPOSPopupMore takes the same option and extra lists as doAddWaiterPOSPopup but no
    ''' sizes, and adds a startingID Integer.
    ''' </summary>
    Function doAddWaiterPOSPopupMore(ByVal productID As Integer, ByVal optionTypes As List(Of Integer), ByVal optionTypeDescription As List(Of String), _
                                 ByVal itemExtra As List(Of String), ByVal itemExtraPrice As List(Of Double), ByVal startingID As Integer) As Integer

    Function activateWaiterPOS() As Integer

End Interface
