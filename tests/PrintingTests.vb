Imports System.Windows.Forms
Imports System.IO
Imports JALRATIX.Common
Imports JALRATIX.DTO.Printing

''' <summary>
''' Every test class in the "Print spool" collection runs one test at a time, never in parallel with
''' the others.
''' </summary>
<CollectionDefinition("Print spool", DisableParallelization:=True)>
Public Class PrintSpoolCollection
End Class

<Collection("Print spool")>
Public Class PrintingTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own spool folder, so jobLines finds only this test's jobs.
    ''' </summary>
    Private ReadOnly spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-test-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        ' The business name is set before the database set-up; prints made from stored orders
        ' carry this name.
        Constants.invoiceDTO.t_businessNameProperty = "TEST CAFE"
        UseProgramDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(spool) Then Directory.Delete(spool, True)
    End Sub

    Private Function jobLines(ByVal printer As String) As String()
        ' Job files are named after the printer followed by an underscore. Assert.Single fails if
        ' that printer got no job, or more than one.
        Dim job As String = Assert.Single(Directory.GetFiles(spool, printer & "_*.txt"))
        Return File.ReadAllLines(job)
    End Function

    <Fact>
    Public Sub ReceiptPrintsEachItemOnItsOwnRowWithItsPrice()
        ' Shaped as mainFunctions.printSmallReceipt builds it: rows end in the \r\n marker, apostrophes doubled.
        Dim receipt As New printOrderSmallDTO With {.T_businessNameProperty = "TEST CAFE", .T_notesProperty = "TABLE: 4",
            .TheLineProperty = "1 x Fish ''n Chips\r\n2 x Coke\r\n", .TheLinePriceProperty = "$10.00\r\n$5.00\r\n",
            .t_subtotalProperty = "$15.00", .T_totalProperty = "TOTAL: $15.00", .t_docketInformationProperty = "", .t_lineVisibleProperty = 0}
        ' The printer reads its rows from the shared printReceipt_DTO list. The list must be set
        ' before printReceipt is called.
        doPrint.printReceipt_DTO = New List(Of printOrderSmallDTO) From {receipt}
        doPrint.printReceipt()

        Dim lines As String() = jobLines("Default")
        ' Each item's name and its price end up on the same row, with the doubled apostrophe
        ' printed as one.
        Assert.Contains(lines, Function(l) l.StartsWith("1 x Fish 'n Chips") AndAlso l.EndsWith("$10.00"))
        Assert.Contains(lines, Function(l) l.StartsWith("2 x Coke") AndAlso l.EndsWith("$5.00"))
        Assert.Contains("Subtotal: $15.00", lines)
        Assert.Contains("TOTAL: $15.00", lines)
    End Sub

    <Fact>
    Public Sub BarDocketGoesToTheBarPrinter()
        ' These settings are made before printReceipt_Kitchen(1). The job is expected under the
        ' "Bar Printer" name.
        Constants.restType = 0
        Constants.optionsDTO.T_sentToPrinterBarProperty = "Bar Printer"
        Dim docket As New printOrderSmallDTO With {.T_businessNameProperty = "BAR", .T_notesProperty = "TABLE: 7", .TheLineProperty = "2 x Pale Ale\r\n1 x Lemonade\r\n"}
        doPrint.printReceipt_DTO = New List(Of printOrderSmallDTO) From {docket}
        doPrint.printReceipt_Kitchen(1)

        Dim lines As String() = jobLines("Bar Printer")
        ' Blank rows are dropped, leaving the heading, the notes and one row for each item, in
        ' order.
        Assert.Equal({"BAR", "TABLE: 7", "2 x Pale Ale", "1 x Lemonade"}, lines.Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub TillSlipPrintsTheLinesOfTheLoadedReport()
        ' The "\r\n" inside "Expenses\r\nWages: $0.00" is expected to split it into two printed
        ' rows.
        printController.receiptToPrintTill = New List(Of String) From {"TEST CAFE", "Till 1", "Cash: $10.00", "Card: $5.00", "Total: $15.00", "Session 1", "Expenses\r\nWages: $0.00", "Thank you"}
        printController.formNumber = 8
        ' The job is expected to be written while Show runs; Using then disposes the form.
        Using slip As New printController
            slip.Show()
        End Using

        Assert.Equal({"TEST CAFE", "Till 1", "Cash: $10.00", "Card: $5.00", "Total: $15.00", "Session 1", "Expenses", "Wages: $0.00", "Thank you"}, jobLines("Default"))
    End Sub
    ' An order of a burger and a coffee (19.50) stored through the program's DAO.
    Private Function storedOrder(ByVal orders As DAO.Order.orderDAOImpl) As Integer
        ' Settings are loaded first, and setAllSettings must report 1 before the order is stored.
        Assert.Equal(1, New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().setAllSettings())
        Dim id As Integer = orders.createOrder(New DTO.Order.orderDTO With {.t_customerProperty = "Cash Sale", .t_staffStringProperty = "Admin", .t_soldTo1Property = "", .t_soldTo2Property = "",
            .t_soldTo3Property = "", .t_deliveredTo1Property = "", .t_deliveredTo2Property = "", .t_deliveredTo3Property = "", .t_orderNotesProperty = "TABLE: 5", .t_orderTotalProperty = 19.5, .t_customerIDProperty = 1000})
        Assert.True(id > 0)
        Dim items As New List(Of DTO.Order.orderItemsDTO) From {
            New DTO.Order.orderItemsDTO With {.t_orderIDProperty = id, .t_productIDProperty = 3, .t_dscaProperty = "Burger", .t_qanaProperty = 1, .t_amtaProperty = 13.6364, .t_coprProperty = 13.6364, .t_taxProperty = 10},
            New DTO.Order.orderItemsDTO With {.t_orderIDProperty = id, .t_productIDProperty = 1, .t_dscaProperty = "Coffee", .t_qanaProperty = 1, .t_amtaProperty = 4.0909, .t_coprProperty = 4.0909, .t_taxProperty = 10}}
        orders.createOrderItems(items, items)
        Return id
    End Function

    <Fact>
    Public Sub StoredOrderReceiptListsItsItemsAndPayment()
        Dim orders As New DAO.Order.orderDAOImpl
        Dim id As Integer = storedOrder(orders)
        ' A cash payment of the whole 19.50 is stored before the receipt is built, so the receipt
        ' can show it.
        orders.addPayment(New DTO.Order.paymentDTO With {.t_orderIDProperty = id, .t_paymentMethodProperty = "Cash", .paidProperty = 19.5, .t_datePaidProperty = Now}, "")

        ' The receipt for a stored order is expected as a single DTO. It prints items as "1x
        ' Burger", unlike the hand-built rows above.
        doPrint.printReceipt_DTO = mainFunctions.printSmallReceipt(id, orders.getPaymentMethod(id, 1), "", 0, 0)
        Assert.Single(doPrint.printReceipt_DTO)
        doPrint.printReceipt()

        Dim lines As String() = jobLines("Default")
        Assert.Contains(lines, Function(l) l.StartsWith("1x Burger") AndAlso l.EndsWith("15.00"))
        Assert.Contains(lines, Function(l) l.StartsWith("1x Coffee") AndAlso l.EndsWith("4.50"))
        Assert.Contains(lines, Function(l) l.StartsWith("Cash: ") AndAlso l.Contains("19.50"))
    End Sub

    ' Opens the pay screen on the order, as frmMain would (culture as at start, frmMain.LoadAndSubscription.vb:75), and clicks a card button.
    Private Sub payByCard(ByVal pay As frmPayOrder, ByVal id As Integer, ByVal button As String)
        ' The culture is saved, then set to the program's default. It is restored in Finally, so a
        ' failing click leaves later tests on their own culture.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(Constants.defaultCulture, False)
        Try
            ' The pay screen reads the order from shared fields, so these must be set before Show.
            frmPayOrder.orderID = id
            frmPayOrder.isMulti = 0
            frmPayOrder.orderTotal = 19.5
            frmPayOrder.orderRemaining = 19.5
            pay.Show()
            CType(pay.Controls.Find(button, True)(0), Button).PerformClick()
            ' A completed card payment is expected to close and dispose the pay screen.
            Assert.True(pay.IsDisposed)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub TyroCardPaymentIsRecordedAndPrinted()
        Dim orders As New DAO.Order.orderDAOImpl
        Dim id As Integer = storedOrder(orders)
        Constants.optionsDTO.isPCEftposProperty = 0
        Constants.optionsDTO.isTyroProperty = 1
        ' The receipt printer is named "Receipt". Besides the Default job, a second job under that
        ' name is expected to hold exactly the five bytes asserted below.
        Constants.optionsDTO.T_printerNameProperty = "Receipt"
        payByCard(New frmPayOrder, id, "btnEftpos")

        Dim paid As DTO.Order.paymentDTO = Assert.Single(orders.getPayments(id))
        Assert.Equal("Eftpos", paid.t_paymentMethodProperty)
        Assert.Equal(19.5, paid.paidProperty)
        Dim lines As String() = jobLines("Default")
        Assert.Contains(lines, Function(l) l.StartsWith("Eftpos: ") AndAlso l.Contains("19.50"))
        Assert.Contains("EFTPOS TRANS. DETAILS", lines)
        Assert.Contains("PURCHASE  AUD 19.50", lines)
        ' The whole file is compared byte by byte as integers.
        Assert.Equal({27, 112, 0, 25, 250}, File.ReadAllBytes(Assert.Single(Directory.GetFiles(spool, "Receipt_*.txt"))).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub PcEftposCardPaymentIsRecordedByThePayScreenThatStartedIt()
        Dim orders As New DAO.Order.orderDAOImpl
        Dim id As Integer = storedOrder(orders)
        Constants.optionsDTO.isPCEftposProperty = 1
        ' pcEftpos hands the result to the pay screen's default instance.
        Dim forms As Object = GetType(frmPayOrder).Assembly.GetType("JALRATIX.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        payByCard(forms.frmPayOrder, id, "btnVisa")

        Dim paid As DTO.Order.paymentDTO = Assert.Single(orders.getPayments(id))
        Assert.Equal("Visa", paid.t_paymentMethodProperty)
        Assert.Equal(19.5, paid.paidProperty)
    End Sub
End Class
