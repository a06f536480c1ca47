Imports System.IO
Imports JALRATIX.Common
Imports JALRATIX.DTO.Printing

<CollectionDefinition("Print spool", DisableParallelization:=True)>
Public Class PrintSpoolCollection
End Class

<Collection("Print spool")>
Public Class PrintingTests
    Private ReadOnly spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-test-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Constants.invoiceDTO.t_businessNameProperty = "TEST CAFE"
    End Sub

    Private Function jobLines(ByVal printer As String) As String()
        Dim job As String = Assert.Single(Directory.GetFiles(spool, printer & "_*.txt"))
        Return File.ReadAllLines(job)
    End Function

    <Fact>
    Public Sub ReceiptPrintsEachItemOnItsOwnRowWithItsPrice()
        ' Shaped as mainFunctions.printSmallReceipt builds it: rows end in the \r\n marker, apostrophes doubled.
        Dim receipt As New printOrderSmallDTO With {.T_businessNameProperty = "TEST CAFE", .T_notesProperty = "TABLE: 4",
            .TheLineProperty = "1 x Fish ''n Chips\r\n2 x Coke\r\n", .TheLinePriceProperty = "$10.00\r\n$5.00\r\n",
            .t_subtotalProperty = "$15.00", .T_totalProperty = "TOTAL: $15.00", .t_docketInformationProperty = "", .t_lineVisibleProperty = 0}
        doPrint.printReceipt_DTO = New List(Of printOrderSmallDTO) From {receipt}
        doPrint.printReceipt()

        Dim lines As String() = jobLines("Default")
        Assert.Contains(lines, Function(l) l.StartsWith("1 x Fish 'n Chips") AndAlso l.EndsWith("$10.00"))
        Assert.Contains(lines, Function(l) l.StartsWith("2 x Coke") AndAlso l.EndsWith("$5.00"))
        Assert.Contains("Subtotal: $15.00", lines)
        Assert.Contains("TOTAL: $15.00", lines)
    End Sub

    <Fact>
    Public Sub BarDocketGoesToTheBarPrinter()
        Constants.restType = 0
        Constants.optionsDTO.T_sentToPrinterBarProperty = "Bar Printer"
        Dim docket As New printOrderSmallDTO With {.T_businessNameProperty = "BAR", .T_notesProperty = "TABLE: 7", .TheLineProperty = "2 x Pale Ale\r\n1 x Lemonade\r\n"}
        doPrint.printReceipt_DTO = New List(Of printOrderSmallDTO) From {docket}
        doPrint.printReceipt_Kitchen(1)

        Dim lines As String() = jobLines("Bar Printer")
        Assert.Equal({"BAR", "TABLE: 7", "2 x Pale Ale", "1 x Lemonade"}, lines.Where(Function(l) l <> ""))
    End Sub

    <Fact>
    Public Sub TillSlipPrintsTheLinesOfTheLoadedReport()
        printController.receiptToPrintTill = New List(Of String) From {"TEST CAFE", "Till 1", "Cash: $10.00", "Card: $5.00", "Total: $15.00", "Session 1", "Expenses\r\nWages: $0.00", "Thank you"}
        printController.formNumber = 8
        Using slip As New printController
            slip.Show()
        End Using

        Assert.Equal({"TEST CAFE", "Till 1", "Cash: $10.00", "Card: $5.00", "Total: $15.00", "Session 1", "Expenses", "Wages: $0.00", "Thank you"}, jobLines("Default"))
    End Sub
End Class
