' Builds the data for one kitchen or bar docket for a single order and returns it to a report
' layer as a list holding at most one printOrderSmallDTO. The order header and two item lists are
' read through orderDAOImpl, and the second list's routing flags are merged into the first by
' product ID. The items are then filtered for the requested printer, reshaped, grouped, and
' wrapped into a text column and a parallel quantity column. After that the method fills in the
' header, the time and status banner, the table or delivery notes and an optional offer message.
' Shared state drives much of the output: Constants.invoiceDTO's business name,
' Constants.printerNames, Constants.otherSettings, Constants.isCarWash and frmMain.cartDTO.
Imports JALRATIX.BLL.Product
Imports JALRATIX.DTO.Product
Imports JALRATIX.DTO.Staff
Imports JALRATIX.BLL.Staff
Imports JALRATIX.DTO.Order
Imports JALRATIX.BLL.Order
Imports JALRATIX.DTO.SimplyTouchForTakeaway
Imports TyroIntegration
Imports System.Data.SqlClient
Imports JALRATIX.DTO.Reports
Imports CrystalDecisions.CrystalReports.Engine

Imports JALRATIX.DTO
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports JALRATIX.BLL.SimplyTouchForTakeaway
Imports JALRATIX.DAO
Imports JALRATIX.BLL
Imports System.Management
Imports CrystalDecisions.ReportSource
Imports JALRATIX.DTO.Printing

Namespace Common
    Partial Public Class mainFunctions

#Region "Printing Order Small (Receipt only)"

        ''' <summary>
        ''' printerID chooses the routing flag that an item must carry: 0 uses the "all" flag, 1
        ''' bar, 2 pizza, and 3–7 printers A–E. Any other value drops every product line.
        ''' startingFromOrderItemID and startingFromOrderItemID_2 bound the two item reads, so only
        ''' items from those ids on take part. Line breaks in the output text are written as the
        ''' literal four-character marker \r\n, because VB string literals have no escapes. On an
        ''' unhandled error the method logs it and returns an empty list instead of throwing.
        ''' </summary>
        Public Shared Function printSmallReceiptNetwork(ByVal printerID As Integer, ByVal orderID As Integer, ByVal payMethod As String, ByVal payAccountRemaining As String, ByVal startingFromOrderItemID As Integer, ByVal startingFromOrderItemID_2 As Integer) As List(Of JALRATIX.DTO.Printing.printOrderSmallDTO)
            ' This instance serves solely to record the error message in the final Catch when the
            ' main body fails.
            Dim simplyTouchDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            Dim printOrderSmallDTO1 As JALRATIX.DTO.Printing.printOrderSmallDTO
            Dim orderDAO As New JALRATIX.DAO.Order.orderDAOImpl
            Dim discountInTotal As Double
            Dim orderDTO As New orderDTO
            ' The order header supplies the notes, staff text, date, total, delivery fields and
            ' covers read by later steps, so all header text depends on this single read.
            orderDTO = orderDAO.getOrders(orderID)

            Dim orderItemsDTO As New List(Of orderItemsDTO)
            ' Each item list is read from its own starting item id.
            orderItemsDTO = orderDAO.getOrderItemsToPrint(orderID, startingFromOrderItemID)
            Dim orderItemsDTO_2 As New List(Of orderItemsDTO)
            ' This second list is where routing flags come from. The merge loop below copies them
            ' onto the items that are actually printed.
            orderItemsDTO_2 = orderDAO.getOrderItems_partTwo(orderID, startingFromOrderItemID_2)
            Try
                ' Categories are copied from the main form's cart by position, and only when both
                ' lists have the same length. This assumes the cart and the fetched items are in
                ' the same order. Any exception is swallowed, which leaves the database categories
                ' in place.
                If orderItemsDTO.Count = frmMain.cartDTO.Count Then
                    For i = 0 To frmMain.cartDTO.Count - 1
                        orderItemsDTO(i).t_itemCategoryProperty = frmMain.cartDTO(i).t_itemCategoryProperty
                    Next
                End If
            Catch ex As Exception
            End Try


            Try
                ' For a takeaway order at one particular business, every part-two item is flagged
                ' for the bar printer. The merge loop then carries that flag onto matching printed
                ' items, so the bar docket receives the whole takeaway order. Failures, such as
                ' missing notes, are ignored.
                If orderDTO.t_orderNotesProperty.Contains("TAKEAWAY: ") Then
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DOLCINI") Then
                        For f = 0 To orderItemsDTO_2.Count - 1
                            orderItemsDTO_2(f).T_sentToPrinterBarProperty = 1

                        Next

                    End If
                End If
            Catch ex As Exception
            End Try


            ' For each printed item, the first part-two item with the same product ID supplies
            ' every routing flag, and Exit For stops at that first match. Items with no match keep
            ' their own flags. A category is filled in only when it is still 0. For example, if
            ' part two holds two rows for product 15 with different bar flags, every printed row
            ' of product 15 takes the first row's flags.
            For i = 0 To orderItemsDTO.Count - 1
                For f = 0 To orderItemsDTO_2.Count - 1
                    If orderItemsDTO(i).t_productIDProperty = orderItemsDTO_2(f).t_productIDProperty Then
                        orderItemsDTO(i).t_sendToPrinterProperty = orderItemsDTO_2(f).t_sendToPrinterProperty
                        orderItemsDTO(i).T_sentToPrinterBarProperty = orderItemsDTO_2(f).T_sentToPrinterBarProperty
                        orderItemsDTO(i).T_sentToPrinterPizzaProperty = orderItemsDTO_2(f).T_sentToPrinterPizzaProperty
                        orderItemsDTO(i).t_printerAProperty = orderItemsDTO_2(f).t_printerAProperty
                        orderItemsDTO(i).t_printerBProperty = orderItemsDTO_2(f).t_printerBProperty
                        orderItemsDTO(i).t_printerCProperty = orderItemsDTO_2(f).t_printerCProperty
                        orderItemsDTO(i).t_printerDProperty = orderItemsDTO_2(f).t_printerDProperty
                        orderItemsDTO(i).t_printerEProperty = orderItemsDTO_2(f).t_printerEProperty
                        If orderItemsDTO(i).t_itemCategoryProperty = 0 Then
                            orderItemsDTO(i).t_itemCategoryProperty = orderItemsDTO_2(f).t_itemCategoryProperty
                        End If
                        Exit For
                    End If
                Next
            Next

            ' The result list receives this method's single DTO only when the main Try completes.
            Dim listPrintOrderSmallDTO As New List(Of JALRATIX.DTO.Printing.printOrderSmallDTO)

            Dim printOrderSmallDTO As New JALRATIX.DTO.Printing.printOrderSmallDTO
            ' theCartDTO collects the lines chosen for this printer, in item order, before any
            ' reshaping or grouping.
            Dim theCartDTO As New List(Of JALRATIX.DTO.Product.cartDTO)
            Try
                For i = 0 To orderItemsDTO.Count - 1
                    Dim cartDTO As New JALRATIX.DTO.Product.cartDTO
                    ' These fixed star-framed texts are separator or instruction lines that staff
                    ' insert in place of products. They are routed by the rules below instead of
                    ' by routing flags.
                    If orderItemsDTO(i).t_dscaProperty = "***************" Or _
                    orderItemsDTO(i).t_dscaProperty = "****** ENTREE ******" Or _
                    orderItemsDTO(i).t_dscaProperty = "******* MAIN *******" Or _
                    orderItemsDTO(i).t_dscaProperty = "****** DESSERTS ******" Or orderItemsDTO(i).t_dscaProperty = "********* SHARE ********" Or orderItemsDTO(i).t_dscaProperty = "********* TA ********" Or orderItemsDTO(i).t_dscaProperty = "******* CONTINUE ******" Or orderItemsDTO(i).t_dscaProperty = "******* SIDES *******" Or orderItemsDTO(i).t_dscaProperty = "******* MTF *******" Or orderItemsDTO(i).t_dscaProperty = "******* HOLD *******" Or orderItemsDTO(i).t_dscaProperty = "******* TBC *******" Or orderItemsDTO(i).t_dscaProperty = "**** TBC Coffees ***" Or orderItemsDTO(i).t_dscaProperty = "**** No Entrees ****" Or orderItemsDTO(i).t_dscaProperty = "**** Hold Beverages ****" Or orderItemsDTO(i).t_dscaProperty = "****** Hold Kitchen ******" Or orderItemsDTO(i).t_dscaProperty = "*** Ignore Beverages ***" Or orderItemsDTO(i).t_dscaProperty = "**** Ignore Kitchen ****" Or orderItemsDTO(i).t_dscaProperty = "****** Hurry Please ******" Then 'IF STAFF INSERTED A LINE INSTEAD OF A PRODUCT:

                        ' This condition describes a kitchen-type printer: printerID 0, printerID
                        ' paired with certain business-name substrings, or printers 1–7 whose
                        ' configured name contains " (K)". The same idea is written out again at
                        ' two later points, and the three versions differ slightly, so a change
                        ' here needs checking against those as well.
                        If printerID = 0 Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HILLTOP'S")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DISTILLERY WOODFIRE")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("PITCHFORK")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO")) Or _
                            (printerID = 4 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SAMARA")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("MARE SOLE")) Or _
                            (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SPICE ROUTE")) Or _
                            (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("TROVATA")) Or _
                            (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) Or _
                            (printerID = 3 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) Or _
                            (printerID = 1 And Constants.printerNames.Item(1).ToString.ToUpper.Contains(" (K)")) Or _
                            (printerID = 2 And Constants.printerNames.Item(2).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                            (printerID = 3 And Constants.printerNames.Item(3).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                            (printerID = 4 And Constants.printerNames.Item(4).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                            (printerID = 5 And Constants.printerNames.Item(5).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                            (printerID = 6 And Constants.printerNames.Item(6).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                            (printerID = 7 And Constants.printerNames.Item(7).ToString.ToUpper.Trim.Contains(" (K)")) Then
                            ' Kitchen-type printers receive every inserted line except the two
                            ' beverage hold/ignore lines. Single quotes are doubled in the copied
                            ' text.
                            If Not orderItemsDTO(i).t_dscaProperty = "**** Hold Beverages ****" And Not orderItemsDTO(i).t_dscaProperty = "*** Ignore Beverages ***" Then
                                cartDTO.t_productProperty = orderItemsDTO(i).t_dscaProperty.Replace("'", "''")

                                cartDTO.t_qtyProperty = orderItemsDTO(i).t_qanaProperty
                                theCartDTO.Add(cartDTO)
                            End If
                        Else
                            ' A bar printer that is not kitchen-type receives only the two
                            ' beverage hold/ignore lines. All other printers receive no inserted
                            ' lines at all.
                            If printerID = 1 Then
                                If orderItemsDTO(i).t_dscaProperty = "**** Hold Beverages ****" Or orderItemsDTO(i).t_dscaProperty = "*** Ignore Beverages ***" Then
                                    cartDTO.t_productProperty = orderItemsDTO(i).t_dscaProperty.Replace("'", "''")
                                    cartDTO.t_qtyProperty = orderItemsDTO(i).t_qanaProperty
                                    theCartDTO.Add(cartDTO)
                                End If
                            End If
                        End If

                    Else 'IF STAFF DIDN'T INSERT ANY LINES:
                        ' The twenty flags P1–P20 mark a product as having a per-table breakdown.
                        ' Any flag equal to 1 switches to the longer text built below.
                        If orderItemsDTO(i).P1_Property = 1 Or orderItemsDTO(i).P2_Property = 1 Or orderItemsDTO(i).P3_Property = 1 Or orderItemsDTO(i).P4_Property = 1 Or orderItemsDTO(i).P5_Property = 1 Or orderItemsDTO(i).P6_Property = 1 Or orderItemsDTO(i).P7_Property = 1 Or orderItemsDTO(i).P8_Property = 1 Or orderItemsDTO(i).P9_Property = 1 Or orderItemsDTO(i).P10_Property = 1 Or orderItemsDTO(i).P11_Property = 1 Or orderItemsDTO(i).P12_Property = 1 Or orderItemsDTO(i).P13_Property = 1 Or orderItemsDTO(i).P14_Property = 1 Or orderItemsDTO(i).P15_Property = 1 Or orderItemsDTO(i).P16_Property = 1 Or orderItemsDTO(i).P17_Property = 1 Or orderItemsDTO(i).P18_Property = 1 Or orderItemsDTO(i).P19_Property = 1 Or orderItemsDTO(i).P20_Property = 1 Then 'ptable is filled:
                            ' All twenty values are passed in order to returnCompletePtable. Its
                            ' text is appended after a real CRLF, which step one later splits into
                            ' separate rows.
                            Dim listTables As New List(Of Integer)
                            listTables.Add(orderItemsDTO(i).P1_Property)
                            listTables.Add(orderItemsDTO(i).P2_Property)
                            listTables.Add(orderItemsDTO(i).P3_Property)
                            listTables.Add(orderItemsDTO(i).P4_Property)
                            listTables.Add(orderItemsDTO(i).P5_Property)
                            listTables.Add(orderItemsDTO(i).P6_Property)
                            listTables.Add(orderItemsDTO(i).P7_Property)
                            listTables.Add(orderItemsDTO(i).P8_Property)
                            listTables.Add(orderItemsDTO(i).P9_Property)
                            listTables.Add(orderItemsDTO(i).P10_Property)
                            listTables.Add(orderItemsDTO(i).P11_Property)
                            listTables.Add(orderItemsDTO(i).P12_Property)
                            listTables.Add(orderItemsDTO(i).P13_Property)
                            listTables.Add(orderItemsDTO(i).P14_Property)
                            listTables.Add(orderItemsDTO(i).P15_Property)
                            listTables.Add(orderItemsDTO(i).P16_Property)
                            listTables.Add(orderItemsDTO(i).P17_Property)
                            listTables.Add(orderItemsDTO(i).P18_Property)
                            listTables.Add(orderItemsDTO(i).P19_Property)
                            listTables.Add(orderItemsDTO(i).P20_Property)
                            cartDTO.t_itemCategoryProperty = orderItemsDTO(i).t_itemCategoryProperty
                            ' Here the category is carried so that formatKitchenPrinter and
                            ' groupItems can use it.
                            cartDTO.t_productProperty = orderItemsDTO(i).t_dscaProperty.Replace("'", "''") & vbCrLf & returnCompletePtable(listTables)

                        Else 'it is only normally filled:
                            cartDTO.t_itemCategoryProperty = orderItemsDTO(i).t_itemCategoryProperty
                            ' The promotion tag is stripped so that free items print under their
                            ' plain product text.
                            cartDTO.t_productProperty = orderItemsDTO(i).t_dscaProperty.Replace("'", "''").Replace("(Promotion: 1 Free!)", "")
                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Then
                                ' For one business, the product's price from getProductPrice is
                                ' appended in parentheses after a dollar sign.
                                cartDTO.t_productProperty = cartDTO.t_productProperty & " ($" & getProductPrice(orderItemsDTO(i).t_productIDProperty) & ")"
                            End If
                        End If
                        ' The quantity is set for both text paths before routing, so every kept
                        ' product carries it.
                        cartDTO.t_qtyProperty = orderItemsDTO(i).t_qanaProperty

                        ' The printer's routing flag must equal exactly 1 for the product to be
                        ' kept. A missing flag, meaning 0, leaves it off this docket.
                        If printerID = 0 Then 'ALL
                            If orderItemsDTO(i).t_sendToPrinterProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 1 Then 'BAR
                            If orderItemsDTO(i).T_sentToPrinterBarProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 2 Then 'PIZZA
                            If orderItemsDTO(i).T_sentToPrinterPizzaProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 3 Then 'Printer A
                            If orderItemsDTO(i).t_printerAProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 4 Then 'Printer B
                            If orderItemsDTO(i).t_printerBProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 5 Then 'Printer C
                            If orderItemsDTO(i).t_printerCProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 6 Then 'Printer D
                            If orderItemsDTO(i).t_printerDProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        ElseIf printerID = 7 Then 'Printer E
                            If orderItemsDTO(i).t_printerEProperty = 1 Then
                                theCartDTO.Add(cartDTO)
                            End If
                        End If
                    End If


                Next


                ' orderTotal is read later as the threshold input for the docket offer.
                discountInTotal = orderDTO.t_discountProperty
                Dim orderTotal As Double = orderDTO.t_orderTotalProperty
                ' The receipt header fields are cleared so the docket shows no business address.
                ' The printer's name replaces the business name below.
                printOrderSmallDTO.T_businessNameProperty = ""
                printOrderSmallDTO.T_addressProperty = ""
                printOrderSmallDTO.T_phoneProperty = ""
                ' The header becomes the printerNames entry at index printerID, but only when the
                ' list holds exactly 8 entries. Otherwise it stays empty, and so does a printerID
                ' outside 0–7.
                If printerID = 0 Then 'ALL
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(0).ToString
                    End If
                ElseIf printerID = 1 Then 'BAR
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(1).ToString
                    End If
                ElseIf printerID = 2 Then 'PIZZA
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(2).ToString
                    End If
                ElseIf printerID = 3 Then 'Printer A
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(3).ToString
                    End If
                ElseIf printerID = 4 Then 'Printer B
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(4).ToString
                    End If
                ElseIf printerID = 5 Then 'Printer C
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(5).ToString
                    End If
                ElseIf printerID = 6 Then 'Printer D
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(6).ToString
                    End If
                ElseIf printerID = 7 Then 'Printer E
                    If Constants.printerNames.Count = 8 Then
                        printOrderSmallDTO.T_businessNameProperty = Constants.printerNames.Item(7).ToString
                    End If
                End If


                ' As an example, orderID 1234 produces "Order by: " plus the staff text plus ",
                ' Inv #1234".
                printOrderSmallDTO.ServerByProperty = "Order by: " & orderDTO.t_staffStringProperty & ", Inv #" & orderID
                ' This is a fixed separator line for the layout.
                printOrderSmallDTO.LineGapProperty = "======================================="
                ' theLine accumulates the item text column and theLine2 the quantity/spacing
                ' column. Each gets one marker per output row so the two stay aligned.
                Dim theLine As String = ""
                Dim styllishCarbu As String = ""
                Dim styllishCarbu_QTY As String = ""
                Dim theLine2 As String = ""

                Dim theCartDTO_new As New List(Of cartDTO)
                ' This is the same kitchen-type test as above, with one more business/bar pairing
                ' that has two name parts. Matching printers have their list passed through
                ' formatKitchenPrinter.
                If printerID = 0 _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HILLTOP'S")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DISTILLERY WOODFIRE")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("PITCHFORK")) _
                    Or (printerID = 4 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SAMARA")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("MARE SOLE")) _
                    Or (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOUR") And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("BISTRO")) _
                    Or (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SPICE ROUTE")) _
                    Or (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("TROVATA")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) _
                    Or (printerID = 3 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) _
                    Or (printerID = 1 And Constants.printerNames.Item(1).ToString.ToUpper.Contains(" (K)")) _
                    Or (printerID = 2 And Constants.printerNames.Item(2).ToString.ToUpper.Trim.Contains(" (K)")) _
                    Or (printerID = 3 And Constants.printerNames.Item(3).ToString.ToUpper.Trim.Contains(" (K)")) _
                    Or (printerID = 4 And Constants.printerNames.Item(4).ToString.ToUpper.Trim.Contains(" (K)")) _
                    Or (printerID = 5 And Constants.printerNames.Item(5).ToString.ToUpper.Trim.Contains(" (K)")) _
                    Or (printerID = 6 And Constants.printerNames.Item(6).ToString.ToUpper.Trim.Contains(" (K)")) _
                    Or (printerID = 7 And Constants.printerNames.Item(7).ToString.ToUpper.Trim.Contains(" (K)")) Then

                    ' The original list is handed to formatKitchenPrinter and theCartDTO is
                    ' replaced by the list it returns.
                    Dim theCartDTO1 As List(Of cartDTO)
                    theCartDTO1 = theCartDTO
                    theCartDTO = New List(Of cartDTO)
                    theCartDTO = formatKitchenPrinter(theCartDTO1)

                End If
                ' The Then branch is empty on purpose: for the listed businesses lines stay
                ' ungrouped. Everywhere else groupItems merges the list.
                If Constants.invoiceDTO.t_businessNameProperty.ToLower.Trim.Contains("north fitzroy social") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Trim.Contains("NEPTUNE ") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Trim.Contains("PUNJABI") Then
                Else
                    Dim theCartDTO1 As New List(Of cartDTO)
                    theCartDTO1 = theCartDTO
                    theCartDTO = New List(Of cartDTO)
                    theCartDTO = groupItems(theCartDTO1)
                End If


                ' A flag of 1 means no separator keyword was found. This keyword set leaves out
                ' the beverage hold/ignore lines and the lunch line, so those alone do not stop
                ' the markers below.
                Dim justCheckIfThereAreKeyWords As Integer = 1
                Dim counter_n55 As Integer
                For counter_n55 = 0 To theCartDTO.Count - 1
                    If theCartDTO.Item(counter_n55).t_productProperty = "***************" Or _
                    theCartDTO.Item(counter_n55).t_productProperty = "****** ENTREE ******" Or _
                    theCartDTO.Item(counter_n55).t_productProperty = "******* MAIN *******" Or _
                    theCartDTO.Item(counter_n55).t_productProperty = "****** DESSERTS ******" Or theCartDTO.Item(counter_n55).t_productProperty = "********* SHARE ********" Or theCartDTO.Item(counter_n55).t_productProperty = "********* TA ********" Or theCartDTO.Item(counter_n55).t_productProperty = "******* CONTINUE ******" Or theCartDTO.Item(counter_n55).t_productProperty = "******* SIDES *******" Or theCartDTO.Item(counter_n55).t_productProperty = "******* MTF *******" Or theCartDTO.Item(counter_n55).t_productProperty = "******* HOLD *******" Or theCartDTO.Item(counter_n55).t_productProperty = "******* TBC *******" Or theCartDTO.Item(counter_n55).t_productProperty = "**** TBC Coffees ***" Or theCartDTO.Item(counter_n55).t_productProperty = "**** No Entrees ****" Or theCartDTO.Item(counter_n55).t_productProperty = "****** Hold Kitchen ******" Or theCartDTO.Item(counter_n55).t_productProperty = "**** Ignore Kitchen ****" Or theCartDTO.Item(counter_n55).t_productProperty = "****** Hurry Please ******" Then
                        justCheckIfThereAreKeyWords = 0
                        Exit For
                    End If
                Next
                ' With no separator lines present, each item's text gets a trailing literal
                ' marker. Step one does not split on it, so it stays inside that item's last row.
                If justCheckIfThereAreKeyWords = 1 Then
                    For i As Integer = 0 To theCartDTO.Count - 1
                        Dim theCartItem As JALRATIX.DTO.Product.cartDTO
                        theCartItem = theCartDTO.Item(i)
                        theCartItem.t_productProperty = theCartItem.t_productProperty & "\r\n"
                    Next
                End If
                'hold beverage out
                Try
                    ' This drop applies to kitchen-type printers other than printerID 0, so the
                    ' all-items docket is never emptied here. Any exception leaves the list
                    ' unchanged.
                    If printerID = 2 And (Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HILLTOP'S") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DISTILLERY WOODFIRE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("PITCHFORK") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SAMARA") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("MARE SOLE")) _
                    Or (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SPICE ROUTE")) _
                    Or (printerID = 1 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("TROVATA")) _
                    Or (printerID = 2 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) _
                    Or (printerID = 3 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ITZA")) _
                    Or (printerID = 1 And Constants.printerNames.Item(1).ToString.ToUpper.Contains(" (K)")) _
                    Or (printerID = 4 And Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("VOLCANO")) _
                    Or (printerID = 2 And Constants.printerNames.Item(2).ToString.ToUpper.Trim.Contains(" (K)")) Or (printerID = 3 And Constants.printerNames.Item(3).ToString.ToUpper.Trim.Contains(" (K)")) Or (printerID = 4 And Constants.printerNames.Item(4).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                    (printerID = 5 And Constants.printerNames.Item(5).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                    (printerID = 6 And Constants.printerNames.Item(6).ToString.ToUpper.Trim.Contains(" (K)")) Or _
                    (printerID = 7 And Constants.printerNames.Item(7).ToString.ToUpper.Trim.Contains(" (K)")) Then
                        'for the kitchen printers: drop the docket when it holds no food, only key lines
                        Dim checkForIfTheComesAtLeastOneFoodForThePizzaPrinter As Integer = 0 '0=FALSE. 1=TRUE
                        ' Any line that is not one of the keyword texts counts as food and sets
                        ' the flag. This list does include the beverage hold/ignore lines.
                        For x As Integer = 0 To theCartDTO.Count - 1
                            If Not theCartDTO.Item(x).t_productProperty = "***************" And Not theCartDTO.Item(x).t_productProperty = "****** ENTREE ******" And Not theCartDTO.Item(x).t_productProperty = "******* MAIN *******" And Not theCartDTO.Item(x).t_productProperty = "****** DESSERTS ******" And Not theCartDTO.Item(x).t_productProperty = "********* SHARE ********" And Not theCartDTO.Item(x).t_productProperty = "********* TA ********" And Not theCartDTO.Item(x).t_productProperty = "******* CONTINUE ******" And Not theCartDTO.Item(x).t_productProperty = "******* SIDES *******" And Not theCartDTO.Item(x).t_productProperty = "******* MTF *******" And Not theCartDTO.Item(x).t_productProperty = "******* HOLD *******" And Not theCartDTO.Item(x).t_productProperty = "******* TBC *******" And Not theCartDTO.Item(x).t_productProperty = "**** TBC Coffees ***" And Not theCartDTO.Item(x).t_productProperty = "**** No Entrees ****" And Not theCartDTO.Item(x).t_productProperty = "**** Hold Beverages ****" And Not theCartDTO.Item(x).t_productProperty = "****** Hold Kitchen ******" And Not theCartDTO.Item(x).t_productProperty = "*** Ignore Beverages ***" And Not theCartDTO.Item(x).t_productProperty = "**** Ignore Kitchen ****" And Not theCartDTO.Item(x).t_productProperty = "****** Hurry Please ******" Then
                                checkForIfTheComesAtLeastOneFoodForThePizzaPrinter = 1
                            End If
                        Next
                        If Not checkForIfTheComesAtLeastOneFoodForThePizzaPrinter = 0 Then
                            'do nothing
                        Else
                            ' With no food found, the list is emptied. The DTO is still returned
                            ' with its header, notes and time, but with empty item text.
                            theCartDTO = New List(Of cartDTO)
                        End If
                    End If
                Catch ex As Exception
                End Try

                ' Each kept line becomes one or more rows in both columns through steps one to
                ' three.
                For g As Integer = 0 To theCartDTO.Count - 1
                    Dim theFormatedKeywordSoWeCanFormatColor As String = ""
                    ' Keyword lines are printed without a quantity and are preceded by a marker,
                    ' which sets them apart from the item above.
                    If theCartDTO.Item(g).t_productProperty = "***************" Or theCartDTO.Item(g).t_productProperty = "****** ENTREE ******" Or theCartDTO.Item(g).t_productProperty = "******* MAIN *******" Or theCartDTO.Item(g).t_productProperty = "****** DESSERTS ******" Or theCartDTO.Item(g).t_productProperty = "********* SHARE ********" Or theCartDTO.Item(g).t_productProperty = "********* TA ********" Or theCartDTO.Item(g).t_productProperty = "******* CONTINUE ******" Or theCartDTO.Item(g).t_productProperty = "******* SIDES *******" Or theCartDTO.Item(g).t_productProperty = "******* MTF *******" Or theCartDTO.Item(g).t_productProperty = "******* HOLD *******" Or theCartDTO.Item(g).t_productProperty = "******* TBC *******" Or theCartDTO.Item(g).t_productProperty = "**** TBC Coffees ***" Or theCartDTO.Item(g).t_productProperty = "**** No Entrees ****" Or theCartDTO.Item(g).t_productProperty = "**** Hold Beverages ****" Or theCartDTO.Item(g).t_productProperty = "****** Hold Kitchen ******" Or theCartDTO.Item(g).t_productProperty = "*** Ignore Beverages ***" Or theCartDTO.Item(g).t_productProperty = "**** Ignore Kitchen ****" Or theCartDTO.Item(g).t_productProperty = "****** Hurry Please ******" Or theCartDTO.Item(g).t_productProperty = "******* LUNCH *******" Then
                        theFormatedKeywordSoWeCanFormatColor = "\r\n" & theCartDTO.Item(g).t_productProperty
                    Else
                        ' These comparisons include the trailing marker text, so the plain
                        ' versions of these notes fall through to the quantity branch instead.
                        If (theCartDTO.Item(g).t_productProperty) = "All together\r\n" _
                                Or (theCartDTO.Item(g).t_productProperty) = "= = = = = = =\r\n" _
                                Or (theCartDTO.Item(g).t_productProperty) = "@@@@@@@\r\n" _
                                Or (theCartDTO.Item(g).t_productProperty) = "= = = = Automatic = = = =\r\n" _
                                Or (theCartDTO.Item(g).t_productProperty) = "HOLD\r\n" _
                                Or (theCartDTO.Item(g).t_productProperty) = "Halal meal only\r\n" Then
                            ' For example, "HOLD\r\n" becomes "*** HOLD ***\r\n". ToUpper turns
                            ' the marker into "\R\N", which is why the Replace looks for the
                            ' uppercase form.
                            theFormatedKeywordSoWeCanFormatColor = "*** " & theCartDTO.Item(g).t_productProperty.ToUpper.Replace("\R\N", "") & " ***\r\n"
                        Else
                            ' Ordinary products print as quantity, then "x ", then text, for
                            ' example "2x Chips".
                            theFormatedKeywordSoWeCanFormatColor = theCartDTO.Item(g).t_qtyProperty & "x " & theCartDTO.Item(g).t_productProperty
                        End If
                    End If

                    'STEP ONE:
                    Dim arrayFinal_STEP_ONE As New List(Of String)
                    ' Step one splits the text on real line feeds and drops the character before
                    ' each one, which is the CR of a CRLF. The last segment is added when the
                    ' final index is reached. For example, "2x Pizza" & vbCrLf & "no olives" gives
                    ' two entries. Empty text adds no entries, so that item yields no rows.
                    Dim carbuLine As String = ""
                    For f = 0 To theFormatedKeywordSoWeCanFormatColor.Length - 1
                        If theFormatedKeywordSoWeCanFormatColor.Substring(f, 1) = vbLf Then
                            If Not carbuLine = "" Then
                                arrayFinal_STEP_ONE.Add(carbuLine.Substring(0, carbuLine.Count - 1))
                            End If
                            carbuLine = ""
                        Else
                            carbuLine = carbuLine & theFormatedKeywordSoWeCanFormatColor.Substring(f, 1)
                        End If
                        If f = theFormatedKeywordSoWeCanFormatColor.Length - 1 Then
                            arrayFinal_STEP_ONE.Add(carbuLine)
                            Exit For
                        End If
                    Next


                    'STEP TWO: SHRINK THE LABEL
                    Dim arrayFinal_STEP_TWO As New List(Of String)
                    Dim justCureentItem As String = ""
                    ' Step two runs shrinkLabelKitchen on each row and splits its result the same
                    ' way, so one shortened row can become several.
                    For s = 0 To arrayFinal_STEP_ONE.Count - 1
                        carbuLine = ""
                        justCureentItem = shrinkLabelKitchen(arrayFinal_STEP_ONE.Item(s).ToString)
                        For f = 0 To justCureentItem.Count - 1
                            If justCureentItem.Substring(f, 1) = vbLf Then
                                If Not carbuLine = "" Then
                                    arrayFinal_STEP_TWO.Add(carbuLine.Substring(0, carbuLine.Count - 1))
                                End If
                                carbuLine = ""
                            Else
                                carbuLine = carbuLine & justCureentItem.Substring(f, 1)
                            End If
                            If f = justCureentItem.Length - 1 Then
                                arrayFinal_STEP_TWO.Add(carbuLine)
                                Exit For
                            End If
                        Next
                    Next


                    'THIRD STEP, CHECK FOR THE LENGTH! THE ITEM LINE CAN'T BE LONGER THAN 36
                    For x As Integer = 0 To arrayFinal_STEP_TWO.Count - 1
                        ' Rows are trimmed first, so the length checks below count only visible
                        ' text. Up to 36 characters fit on one row.
                        Dim line_STEP_3 As String = arrayFinal_STEP_TWO.Item(x).ToString.Trim
                        If line_STEP_3.Length <= 36 Then
                            ' The first row of an item starts flush left and later rows are
                            ' indented five spaces. The quantity column gets "" for the first row
                            ' and " " for the others.
                            If x = 0 Then ' this is the first line, so the pre-space must not be there:
                                styllishCarbu = Trim(line_STEP_3)
                                styllishCarbu_QTY = ""
                            Else
                                styllishCarbu = "     " & Trim(line_STEP_3)
                                styllishCarbu_QTY = " "
                            End If
                        Else
                            ' Longer rows are cut into 31-character chunks. The loop ends only
                            ' once the trimmed remainder is under 31 characters. Each extra chunk
                            ' adds a marker to both columns so they stay level. For example, a
                            ' 70-character row becomes 31, 31 and 8 characters across three rows.
                            Dim checkForIfTheCarbuSmallerThen48 As Integer = 0
                            Dim counterfirstFirst As Integer = 0
                            Do While checkForIfTheCarbuSmallerThen48 = 0
                                If counterfirstFirst = 0 Then
                                    If x = 0 Then 'if the product is the first one:
                                        ' The first chunk of an item's first row has no indent.
                                        ' Cutting 31 characters from a row longer than 36 always
                                        ' leaves at least 6.
                                        styllishCarbu = Trim(line_STEP_3).Substring(0, 31)
                                        line_STEP_3 = line_STEP_3.Substring(31, line_STEP_3.Length - 31)
                                        styllishCarbu_QTY = ""

                                    Else

                                        ' A wrapped row that is not the item's first gets a
                                        ' two-space indent, shorter than the five spaces used for
                                        ' short continuation rows.
                                        styllishCarbu = "  " & Trim(line_STEP_3).Substring(0, 31)
                                        line_STEP_3 = line_STEP_3.Substring(31, line_STEP_3.Length - 31)
                                        styllishCarbu_QTY = " "

                                    End If
                                    counterfirstFirst = 1
                                Else

                                    Dim carbuLine_2 As String = ""
                                    If line_STEP_3.Trim.Length < 31 Then
                                        carbuLine_2 = Trim(line_STEP_3)

                                        ' Substring with the remainder's full trimmed length takes
                                        ' the whole final piece.
                                        styllishCarbu = styllishCarbu & "\r\n" & "  " & Trim(carbuLine_2).Substring(0, line_STEP_3.Trim.Length)
                                        styllishCarbu_QTY = styllishCarbu_QTY & "\r\n"
                                        checkForIfTheCarbuSmallerThen48 = 1
                                    Else
                                        styllishCarbu_QTY = styllishCarbu_QTY & "\r\n"
                                        ' The remainder is trimmed before each cut, so a chunk
                                        ' never starts with the space left where the last cut was
                                        ' made.
                                        line_STEP_3 = Trim(line_STEP_3)
                                        carbuLine_2 = line_STEP_3
                                        styllishCarbu = styllishCarbu & "\r\n" & "  " & Trim(carbuLine_2).Substring(0, 31)
                                        line_STEP_3 = line_STEP_3.Substring(31, line_STEP_3.Length - 31)

                                    End If
                                End If

                            Loop
                        End If

                        ' Both columns receive one marker per row here, on top of the markers
                        ' added for wrapped chunks.
                        theLine = theLine & styllishCarbu & "\r\n"
                        theLine2 = theLine2 & styllishCarbu_QTY & "\r\n"
                    Next

                Next

                ' Item text is uppercased except for one business. Because ToUpper also turns
                ' markers into "\R\N", the Replace restores them. If reading the business name
                ' fails, the uppercase form is used.
                Try
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE HOUSE OF") Then
                        printOrderSmallDTO.TheLineProperty = theLine
                    Else
                        printOrderSmallDTO.TheLineProperty = theLine.ToUpper.Replace("\R\N", "\r\n")
                    End If
                Catch ex As Exception
                    printOrderSmallDTO.TheLineProperty = theLine.ToUpper.Replace("\R\N", "\r\n")
                End Try
                ' The quantity/spacing column is passed in a separate field so the layout can
                ' place it beside the item text.
                printOrderSmallDTO.TheLinePriceProperty = theLine2
                ' All money fields are blanked, so the docket prints no totals, tax, payment or
                ' change.
                printOrderSmallDTO.t_subtotalProperty = ""
                printOrderSmallDTO.LineGap1Property = ""
                printOrderSmallDTO.T_totalProperty = ""
                printOrderSmallDTO.LineGap2Property = ""
                printOrderSmallDTO.T_paymentProperty = ""
                printOrderSmallDTO.T_changeDueProperty = ""

                ' A takeaway order is recognised by "TAKEAWAY: " in the notes. Every branch then
                ' ends with "@ " and the order time in the short time pattern of the current
                ' culture.
                If orderDTO.t_orderNotesProperty.Contains("TAKEAWAY: ") Then
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DOLCINI") Then
                        ' For one business, takeaway dockets get a TAKEAWAY banner and two blank
                        ' lines above the time.
                        printOrderSmallDTO.T_dateProperty = "_______ TAKEAWAY _______" & vbCrLf & vbCrLf
                        printOrderSmallDTO.T_dateProperty = printOrderSmallDTO.T_dateProperty & "@ " & orderDTO.t_dateProperty.ToString("t")
                    Else
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("YOUNG MANDARIN") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("TUCKER BOX") Then
                            ' For two businesses, the banner reports payment status: PAID when
                            ' isTakeawayPaid returns more than 0, otherwise N/P.
                            If orderDAO.isTakeawayPaid(orderID) > 0 Then
                                printOrderSmallDTO.T_dateProperty = "_______ PAID _______" & vbCrLf & vbCrLf
                                printOrderSmallDTO.T_dateProperty = printOrderSmallDTO.T_dateProperty & "@ " & orderDTO.t_dateProperty.ToString("t")
                            Else
                                printOrderSmallDTO.T_dateProperty = "_______ N/P _______" & vbCrLf & vbCrLf
                                printOrderSmallDTO.T_dateProperty = printOrderSmallDTO.T_dateProperty & "@ " & orderDTO.t_dateProperty.ToString("t")
                            End If
                        Else
                            printOrderSmallDTO.T_dateProperty = "@ " & orderDTO.t_dateProperty.ToString("t")
                        End If

                    End If
                Else
                    ' A dine-in order counts as running when an open order's table name equals the
                    ' whole notes text and that order's minute difference is above 0.
                    Dim isItRunningOrder As Integer = 0
                    Try
                        Dim openOrders As New List(Of openOrders)
                        openOrders = orderDAO.getOpenRestaurantOrders
                        For i = 0 To openOrders.Count - 1
                            If openOrders.Item(i).TableNameProperty = orderDTO.t_orderNotesProperty Then
                                If openOrders.Item(i).MinuteDifferenceProperty > 0 Then
                                    isItRunningOrder = 1
                                    Exit For
                                End If
                            End If
                        Next

                    Catch ex As Exception
                        ' If the open-order lookup fails, the order is treated as not running, so
                        ' no banner is printed.
                        isItRunningOrder = 0
                    End Try
                    If isItRunningOrder = 1 Then
                        ' These businesses suppress the RUNNING ORDER banner while still getting
                        ' the time.
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GALINHA") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CHICKEN EMPIRE") Or
                        Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CHATPATA") Then 'ON DEMAND
                            printOrderSmallDTO.T_dateProperty = ""
                        Else
                            printOrderSmallDTO.T_dateProperty = "___ RUNNING ORDER ___" & vbCrLf & vbCrLf
                        End If

                    Else
                        printOrderSmallDTO.T_dateProperty = ""
                    End If
                    printOrderSmallDTO.T_dateProperty = printOrderSmallDTO.T_dateProperty & "@ " & orderDTO.t_dateProperty.ToString("t")
                End If


                printOrderSmallDTO.T_gstProperty = ""
                printOrderSmallDTO.T_adjustmentProperty = ""
                ' Blank or whitespace-only notes produce empty notes, and none of the table or
                ' delivery formatting below is applied.
                If Trim(orderDTO.t_orderNotesProperty) = "" Then
                    printOrderSmallDTO.T_notesProperty = ""
                Else
                    ' Notes of the form "TABLE: " plus three characters have a trimmed length of
                    ' 10, for example "TABLE: 012".
                    If orderDTO.t_orderNotesProperty.Contains("TABLE: ") And orderDTO.t_orderNotesProperty.Trim.Length = 10 Then
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DISTILLERY WOODFIRE") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                            ' For these businesses the table text is followed by a covers count
                            ' from getCoversByTable.
                            printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty & " [ Covers: " & orderDAO.getCoversByTable(orderDTO.t_orderNotesProperty) & " ]"
                        Else
                            Try
                                Dim tableNumber As Integer
                                ' Substring(7, 3) takes the three characters after "TABLE: ", and
                                ' implicit conversion turns "012" into 12. Non-numeric text throws
                                ' and falls back to the raw notes.
                                tableNumber = orderDTO.t_orderNotesProperty.Substring(7, 3)


                                ' Other businesses print "TAB: " followed by the name that
                                ' getTapNameByTable returns for the table number.
                                printOrderSmallDTO.T_notesProperty = "TAB: " & orderDAO.getTapNameByTable(tableNumber)

                            Catch ex As Exception
                                printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                            End Try

                        End If


                    Else
                        ' This test omits the trailing space, so it also catches takeaway notes
                        ' that the earlier test for "TAKEAWAY: " missed.
                        If orderDTO.t_orderNotesProperty.Contains("TAKEAWAY:") Then
                            Try
                                ' A non-empty second delivery field selects the delivery layout.
                                ' Otherwise the third field decides the label.
                                If Not orderDTO.t_deliveredTo2Property.Trim = "" Then
                                    ' In car wash mode, notes become the first field in
                                    ' parentheses, a line break, the second field, and then the
                                    ' third field after a comma when it is not blank.
                                    If Constants.isCarWash = 1 Then
                                        printOrderSmallDTO.T_notesProperty = "(" & orderDTO.t_deliveredTo1Property & ")" & vbCrLf
                                        Try
                                            printOrderSmallDTO.T_notesProperty &= orderDTO.t_deliveredTo2Property.Trim
                                            If Not orderDTO.t_deliveredTo3Property.Trim = "" Then
                                                printOrderSmallDTO.T_notesProperty &= ", " & orderDTO.t_deliveredTo3Property
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    Else

                                        Try
                                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("ROSEHILL") Then
                                                ' For one business, the text before the first "- "
                                                ' in the first field is added to the server line,
                                                ' and notes become "DEL. " plus the second and third
                                                ' fields joined by "-".
                                                printOrderSmallDTO.ServerByProperty &= "- " & orderDTO.t_deliveredTo1Property.Substring(0, orderDTO.t_deliveredTo1Property.IndexOf("- "))
                                                printOrderSmallDTO.T_notesProperty = "DEL. " & orderDTO.t_deliveredTo2Property & "-" & orderDTO.t_deliveredTo3Property

                                            Else
                                                ' Other businesses print "DEL. ", the text before "-
                                                ' " in the first field, "-" and the third field.
                                                ' Without "- ", IndexOf returns -1, Substring
                                                ' throws, and the Catch prints "DELIVERY: (" plus
                                                ' the first field.
                                                printOrderSmallDTO.T_notesProperty = "DEL. " & orderDTO.t_deliveredTo1Property.Substring(0, orderDTO.t_deliveredTo1Property.IndexOf("- ")) & "-" & orderDTO.t_deliveredTo3Property
                                            End If
                                        Catch ex As Exception
                                            printOrderSmallDTO.T_notesProperty = "DELIVERY: (" & orderDTO.t_deliveredTo1Property & ") "
                                        End Try

                                        Try
                                        Catch ex As Exception
                                        End Try
                                    End If

                                Else

                                    ' "PICK UP" and "TAKEAWAY" in the third field select their
                                    ' labels. Any other non-empty value sets no notes in this
                                    ' branch.
                                    If Not orderDTO.t_deliveredTo3Property.Trim = "" Then
                                        If orderDTO.t_deliveredTo3Property.Trim = "PICK UP" Then
                                            printOrderSmallDTO.T_notesProperty = "PICK UP: (" & orderDTO.t_deliveredTo1Property & ") "
                                        ElseIf orderDTO.t_deliveredTo3Property.Trim = "TAKEAWAY" Then
                                            printOrderSmallDTO.T_notesProperty = "Takeaway: (" & orderDTO.t_deliveredTo1Property & ") "
                                        End If
                                    Else

                                        Try
                                            ' A setting of 0 renames the label, so "TAKEAWAY: 15"
                                            ' prints as "ORDER NO: 15". If the settings cannot be
                                            ' read, the notes print unchanged.
                                            If Constants.otherSettings.t_orderOrTakeawayProperty = 0 Then
                                                printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty.Replace("TAKEAWAY", "ORDER NO")
                                            Else
                                                printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                                            End If
                                        Catch ex As Exception
                                            printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                                        End Try

                                    End If

                                End If
                            Catch ex As Exception

                            End Try
                        Else
                            ' For dine-in notes that do not match the table pattern, a stored
                            ' covers count of 0 triggers a lookup by table. A failed lookup prints
                            ' the bare notes.
                            If orderDTO.NumberOfPeopleProperty = 0 Then
                                Try
                                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DOLCINI") Then
                                        printOrderSmallDTO.T_notesProperty = "DINE-IN [ " & orderDTO.t_orderNotesProperty & " ]"
                                    Else
                                        printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty & " [ Covers: " & orderDAO.getCoversByTable(orderDTO.t_orderNotesProperty) & " ]"
                                    End If

                                Catch ex As Exception
                                    printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty
                                End Try
                            Else
                                ' One business wraps dine-in notes as "DINE-IN [ ... ]" in place
                                ' of showing covers.
                                If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("DOLCINI") Then
                                    printOrderSmallDTO.T_notesProperty = "DINE-IN [ " & orderDTO.t_orderNotesProperty & " ]"
                                Else
                                    printOrderSmallDTO.T_notesProperty = orderDTO.t_orderNotesProperty & " [ Covers: " & orderDTO.NumberOfPeopleProperty & " ]"
                                End If
                            End If

                        End If


                    End If
                End If
                ' This builds the optional offer message. Any failure here is swallowed, so the
                ' docket is still returned.
                Try
                    Dim docketOffersDTO As New JALRATIX.DTO.SimplyTouchForTakeaway.docketOffersDTO
                    Dim docketOffersDAO As New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
                    ' Defaults are set before the lookup: a hidden line and empty text.
                    printOrderSmallDTO.t_lineVisibleProperty = 0 '0=invisible
                    printOrderSmallDTO.t_docketInformationProperty = ""
                    docketOffersDTO = docketOffersDAO.getDocketInformation
                    Dim theDocketInformation As String
                    If docketOffersDTO.isEnabledProperty = 1 Then
                        ' Only a total strictly above the configured value shows the offer, so a
                        ' total equal to it gets nothing.
                        If orderTotal > docketOffersDTO.t_valueProperty Then
                            printOrderSmallDTO.t_lineVisibleProperty = 1
                            theDocketInformation = docketOffersDTO.t_messageProperty
                            ' Expiry codes 1–9 add 1, 7, 14, 21, 28, 30, 60, 178 or 365 days to
                            ' the order date, printed as a long date. For example, code 3 gives
                            ' the order date plus 14 days. A positive code outside 1–9 adds only
                            ' the two blank lines.
                            If docketOffersDTO.t_expiryProperty > 0 Then
                                theDocketInformation = theDocketInformation & vbCrLf & vbCrLf
                                Dim futureDate = orderDTO.t_dateProperty
                                If docketOffersDTO.t_expiryProperty = 1 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(1), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 2 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(7), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 3 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(14), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 4 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(21), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 5 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(28), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 6 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(30), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 7 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(60), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 8 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(178), DateFormat.LongDate)
                                ElseIf docketOffersDTO.t_expiryProperty = 9 Then
                                    theDocketInformation = theDocketInformation & "Expires on: " & FormatDateTime(futureDate.AddDays(365), DateFormat.LongDate)
                                End If
                            End If
                            ' Real CRLFs become the literal marker, so the offer text follows the
                            ' same row convention as the item columns.
                            printOrderSmallDTO.t_docketInformationProperty = theDocketInformation.Replace(vbCrLf, "\r\n")
                        End If
                    End If
                Catch ex As Exception

                End Try


                ' The DTO is added only after every step above has finished without an unhandled
                ' exception.
                listPrintOrderSmallDTO.Add(printOrderSmallDTO)
            Catch ex As Exception
                ' Errors are recorded with the "F1 " prefix. The partly built DTO is discarded and
                ' the caller receives an empty list.
                simplyTouchDAO.insertError("F1 " & ex.Message)
            End Try

            ' The returned list holds either zero entries or exactly one.
            Return listPrintOrderSmallDTO

        End Function

#End Region

    End Class

End Namespace
