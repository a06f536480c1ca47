Imports JALRATIX.DTO.Order

Namespace DAO.Order
''' <summary>
''' Orders, their line items, payments, open tables and takeaways, print and delete logs.
''' </summary>
Public Interface orderDAO

    ''' <summary>
    ''' searchQuery goes in as a SQL parameter, but customerID is written into the SQL text;
    ''' unpaidOnly is a flag where 0 means every order.
    ''' </summary>
    Function searchCustomerOrders(ByVal searchQuery As String, ByVal searchOption As String, ByVal customerID As Integer, ByVal unpaidOnly As Integer) As List(Of orderDTO)
    ''' <summary>
    ''' t_date is selected but never copied, so the returned DTOs carry no date.
    ''' </summary>
    Function getLatestOrders() As List(Of orderDTO)
    ''' <summary>
    ''' Any statement the caller builds is run as given, not only stock updates, so the caller owns
    ''' its SQL and must quote any values it embeds.
    ''' </summary>
    Function updateBulkStock(ByVal t_sql As String) As Integer
    ''' <summary>
    ''' Always returns a new DTO, never Nothing. The total is net of discount, and takeaway labels
    ''' in the notes may differ from the stored text.
    ''' </summary>
    Function getOrders(ByVal orderID As Integer) As orderDTO
    ''' <summary>
    ''' startingID is exclusive: passing 40 returns items with IDs 41 and up. getOrderItemsToPrint,
    ''' which reads the temp table, is public on orderDAOImpl but is not a member of this interface.
    ''' </summary>
    Function getOrderItems(ByVal orderID As Integer, ByVal startingID As Integer) As List(Of orderItemsDTO)
    ''' <summary>
    ''' Items of all the given orders come back interleaved in item ID order, not grouped by order,
    ''' so callers that need per-order totals must group by t_orderIDProperty.
    ''' </summary>
    Function getMultiOrderItems(ByVal listOfInvoices As List(Of Integer)) As List(Of orderItemsDTO)
    Function syncGetOrders(ByVal orderID As Integer) As List(Of orderDTO)
    Function syncGetOrderItems(ByVal orderID As Integer) As List(Of orderItemsDTO)
    Function deleteOrder(ByVal orderID As Integer) As Integer
    Function getAllDeletedOrders() As List(Of Integer)
    Function getLastPaymentID() As Integer
    Function getPaymentMethod(ByVal orderID As Integer, ByVal includeDate As Integer) As String
    Function getTotalDiscount(ByVal fromDate As String, ByVal toDate As String, ByVal isOldBar As Integer) As Double
    Function getUnprintedMobileOrders() As Integer
    Function searchUnprintedOrders(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO)
    Function updateUnprintedOrderStatus(ByVal orderID As Integer) As Integer
    Function getLastTakeawayID() As String
    Function getOpenRestaurantOrders() As List(Of openOrders)
    Function getOpenTakeawayOrders() As List(Of openOrders)
    Function getOrderItems_partTwo(ByVal orderID As Integer, ByVal startingID As Integer) As List(Of DTO.Order.orderItemsDTO)
    Function addPartialPay(theIDs As List(Of partialPayDTO)) As Integer
    Function isPartialPayIDExist(theID As Integer) As Integer
    Function addToPrintLog(tableName As String) As Integer
    Function updateOrderIDforCustomer(orderID As Integer, customerID As Integer) As Integer
    Function recordDeleteLog(orderID As Integer, theReason As String) As Integer
    Function getPartialPaymentType(theID As Integer) As Integer
    Function getOpenTakeawayCount() As Integer
    Function getOpenTableCount() As Integer
    Function getTapNameByTable(tableNumber As Integer) As String
    Function getFirstOrderID(tableName As String) As Integer
    Function addOrderDiscountNote(t_orderID As Integer, orderNote As String) As Integer
    Function deletePrintLogs(tableName As String, orderID As Integer) As Integer
    Function returnDiscountNote(invoice As Integer) As String
    Function returnJalmedorUnpaidTables() As List(Of String)
    Function getRestaurantTotalOrderAnyDay(tableName As String, tableOrTakeaway As Integer) As List(Of paymentRestaurantDTO)
    Function getOpenTableCountString() As String
    Function getNextAvailableTakeawayID(theLastID As Integer) As Integer
    Function getOrderItemsByTableFast(tableName As String) As List(Of orderItemsFastDTO)
    Function deleteMiscItemsFromOrder(orderID As Integer, itemName As String) As Integer
    Function checkIfOrderTAorDelivery(orderID As Integer) As Integer
    Function anyOrderWithoutItems() As String
    Function addPayment(ByVal payment As paymentDTO, ByVal voucherID As String) As Integer
    Function getPayments(ByVal t_orderID As Integer) As List(Of paymentDTO)
    Function createOrder(ByVal order As orderDTO) As Integer
    Function createOrderItems(ByVal orderItems As List(Of orderItemsDTO), ByVal orderItemsNew As List(Of orderItemsDTO)) As Integer
    Function searchOrder(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO)
    Function searchUnpaidOrders(ByVal searchQuery As String, ByVal searchOption As String) As List(Of orderDTO)

End Interface
End Namespace
