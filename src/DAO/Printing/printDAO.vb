Imports JALRATIX.DTO.Printing

Namespace DAO.Printing
''' <summary>
''' Till, stock, sales, customer and transaction reports.
''' </summary>
Public Interface printDAO

    ''' <summary>
    ''' Reads the till report for a last ID, a starting date, a from ID and a payment ID. It differs
    ''' from printTillReportAdvanced only by the extra OtherTill argument, so each implementation
    ''' supplies both forms.
    ''' </summary>
    Function printTillReport(ByVal lastID As Integer, ByVal startingDate As String, ByVal fromID As Integer, ByVal paymentID As Integer, ByVal OtherTill As Integer) As List(Of printTillBalanceDTO)
    ''' <summary>
    ''' Takes a starting ID and returns one Double. The interface sets no rule for an empty result,
    ''' so each implementation decides what value it returns.
    ''' </summary>
    Function getEatsApp(startinID As Integer) As Double
    ''' <summary>
    ''' Has the same signature as getEatsApp, so a caller can swap one for the other without a
    ''' compile error.
    ''' </summary>
    Function getEatsAppAllSales(startinID As Integer) As Double
    Function printTillReportAdvanced(ByVal lastID As Integer, ByVal startingDate As String, ByVal fromID As Integer, ByVal paymentID As Integer) As List(Of printTillBalanceDTO)
    ''' <summary>
    ''' showAll and showIgnored are Integer flags, not Booleans. The interface does not limit which
    ''' values an implementation accepts.
    ''' </summary>
    Function printStockReport(ByVal fromDate As String, ByVal toDate As String, ByVal showAll As Integer, ByVal showIgnored As Integer) As List(Of printStockReportDTO)
    Function printStockAllReport(ByVal fromDate As String, ByVal toDate As String, ByVal showAll As Integer) As List(Of printStockAllReportDTO)
    Function printSalesReport(ByVal fromDate As String, ByVal toDate As String, ByVal t_option As Integer) As List(Of printSalesReportDTO)
    ''' <summary>
    ''' This overload adds a category string after t_option. Because its fourth argument is a
    ''' String, a call with four arguments always binds here.
    ''' </summary>
    Function printSalesReportByCategory(ByVal fromDate As String, ByVal toDate As String, ByVal t_option As Integer, ByVal t_cat As String) As List(Of printSalesReportDTO)
    Function printPaymentTypeReport(ByVal fromDate As String, ByVal toDate As String) As List(Of printPaymentTypeReportDTO)
    ''' <summary>
    ''' Unlike its neighbours, this returns a single Integer, even though it takes the same two date
    ''' strings.
    ''' </summary>
    Function getNumberOfPeopleBetweenID(ByVal fromDate As String, ByVal toDate As String) As Integer
    Function returnAllNonAccount(ByVal fromDate As String, ByVal toDate As String) As Double
    ''' <summary>
    ''' This second printSalesReportByCategory takes three arguments. Any call with three arguments
    ''' binds here, so the third value is read as isOldBar even if the caller meant t_option.
    ''' </summary>
    Function printSalesReportByCategory(ByVal fromDate As String, ByVal toDate As String, ByVal isOldBar As Integer) As List(Of printSalesReportDTO)
    Function printSalesReportByDriver(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printSalesReportByHour(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printSalesReportForOwner_1(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printSalesReportForOwner_2(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printDiscountNotes(ByVal fromDate As String, ByVal toDate As String) As List(Of printStaffDiscountDTO)
    Function printCustomerSalesReport(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerSalesReportDTO)
    Function printSalesReportGiftVoucher(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printSalesReportByCustomer(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printSalesReportByTips(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printDeletedOrders(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    ''' <summary>
    ''' Takes the year, month and day as separate Integers rather than date strings. It returns the
    ''' same DTO type as the till reports.
    ''' </summary>
    Function printWeeklyReport(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of printTillBalanceDTO)
    Function printPaymentType(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    Function printTillWages(ByVal fromDate As String, ByVal toDate As String) As List(Of printSalesReportDTO)
    ''' <summary>
    ''' Returns the order-level discount total for lastID. A caller that also needs the item-level
    ''' total must call getTotalDiscount_ByItem as well.
    ''' </summary>
    Function getTotalDiscount_ByOrder(ByVal lastID As Integer) As Double
    Function getTotalDiscount_ByItem(ByVal lastID As Integer) As Double
    ''' <summary>
    ''' The _1 and _2 variants share a signature and DTO type, so only the implementation tells them
    ''' apart.
    ''' </summary>
    Function printCustomerLoyaltyReport_1(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerLoyaltyReportDTO)
    Function printCustomerLoyaltyReport_2(ByVal fromDate As String, ByVal toDate As String) As List(Of printCustomerLoyaltyReportDTO)
    ''' <summary>
    ''' This is the only member that returns allTransactionsExcelDTO.
    ''' </summary>
    Function printAllTransactions(ByVal fromDate As String, ByVal toDate As String) As List(Of allTransactionsExcelDTO)
    ''' <summary>
    ''' Takes the same two arguments as getTillReportTotal. This one returns an Integer, the other a
    ''' Double.
    ''' </summary>
    Function getTillReportCovers(ByVal takeawayOrTable As Integer, ByVal paymentID As Integer) As Integer
    Function getTillReportTotal(ByVal takeawayOrTable As Integer, ByVal paymentID As Integer) As Double

End Interface
End Namespace
