Imports System.Drawing.Printing
Imports ADODB
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits Form

#Region "Manager Login"

    ''' <summary>
    ''' Runs once a payment is complete. It prints the customer receipt and opens the drawer, prints
    ''' the driver copy, sends item tickets to up to eight printers and the kitchen display, offers
    ''' usuals, shows the change, then starts a new order or reopens the table. Every step sits
    ''' inside one Try with an empty Catch, so any exception silently skips all later steps,
    ''' including starting a new order.
    ''' </summary>
    Public Sub openMeLogin()

        ' Steps with their own inner Try (the customer receipt, each printer slot, the total
        ' label) absorb their errors and let the method go on. Steps without one, such as the
        ' driver copy, the usuals check, the placeholder removal and the change dialog, fall
        ' through to this outer Try.
        Try

            ' The method sets control text and shows modal dialogs, so it is re-run on the UI
            ' thread. Invoke waits until that run finishes. Exit Sub stops the calling thread from
            ' doing the work a second time.
            If Me.InvokeRequired = True Then
                Me.Invoke(New delOpenMeLogin(AddressOf openMeLogin))
                Exit Sub
            End If

            'This sub is called to print all the sections and possible change etc
            Dim isanyEftpos As Integer = 0
            ' lengthCount counts tickets that go to paper: printers whose isPrinterDisplay flag is
            ' 0 and whose first line is not empty. It is the "OF m" total stamped on each paper
            ' ticket.
            Dim lengthCount As Integer
            ' countEftpos is not used until the second pass. There it is the running ticket number
            ' n of the "n OF m" suffix, while lengthCount supplies m.
            Dim countEftpos As Integer

            ' total adds the paymentTotalProperty of every payment line, Account lines included,
            ' and is only shown later in lblLastOrderTotal; it decides nothing about printing. For
            ' example, one line of 20 and one of 15.5 give 35.5.
            Dim total As Double = 0

            ' With no payment lines the loop body never runs, so total stays 0 and isanyEftpos
            ' stays 0, and the customer receipt, drawer and change steps still run.
            For i = 0 To eftposDTO.Count - 1
                total += eftposDTO(i).paymentTotalProperty

                ' Only a payment line whose type is exactly "Account" (case-sensitive) sets the
                ' flag. When it is set, the customer receipt, the drawer and the change amount are
                ' all skipped below.
                If eftposDTO(i).paymentTypeProperty = "Account" Then
                    ' The loop does not stop at the first Account line, so total still includes
                    ' every later line, and several Account lines leave the flag at 1.
                    isanyEftpos = 1
                End If
            Next

            ' One DAO instance serves both payment-text lookups below and the removal of
            ' placeholder lines near the end of the method.
            Dim orderDAO As New JALRATIX.DAO.Order.orderDAOImpl


            ' This step runs only when no payment line is "Account". When it is skipped, the
            ' driver copy and the item tickets below still follow.
            If isanyEftpos = 0 Then

                ' The empty list is replaced by the result of printSmallReceipt further down, so
                ' it only gives the variable a typed starting value.
                Dim t_printReceipt_DTO As New List(Of DTO.Printing.printOrderSmallDTO)

                ' The returned text, plus the terminal details when present, is passed to
                ' printSmallReceipt as the receipt's extra text. Its type is inferred from what
                ' getPaymentMethod returns.
                Dim lineToPrint = orderDAO.getPaymentMethod(theNewOrderID, 1)

                Dim countExtra As Integer = 0

                ' The terminal details are added to the receipt text and then cleared, so they
                ' print on this receipt only and cannot carry over to the next order.
                If EFTPOSDetails <> "" Then
                    ' The three newlines after the payment text leave two blank lines. The details
                    ' then follow under a heading and a row of asterisks, with two more newlines
                    ' after them.
                    lineToPrint &= vbNewLine & vbNewLine & vbNewLine & "EFTPOS TRANS. DETAILS" & vbNewLine & "********************************" & vbNewLine & EFTPOSDetails & vbNewLine & vbNewLine
                    EFTPOSDetails = ""
                    ' countExtra is 1 only when terminal details were printed. For business names
                    ' that contain the text tested below, the drawer then stays shut.
                    countExtra = 1
                End If

                ' The last three arguments, an empty string and two zeros, match those of the
                ' driver copy below. So the two receipts are built the same way and differ only in
                ' the extra text.
                t_printReceipt_DTO = mainFunctions.printSmallReceipt(theNewOrderID, lineToPrint, "", 0, 0)


                ' printReceipt takes no arguments and reads this shared property. It must
                ' therefore be assigned before printReceipt runs below.
                JALRATIX.Common.doPrint.printReceipt_DTO = t_printReceipt_DTO

                ' Only errors from the drawer and the receipt print are absorbed here. Anything
                ' thrown earlier, in getPaymentMethod or printSmallReceipt, goes to the outer
                ' Catch and ends the method.
                Try
                    ' When alwaysPrintProperty is 1, the drawer opens and then the receipt prints.
                    ' With any other value only the drawer logic runs and no customer receipt
                    ' prints. Drawer or print errors are swallowed, so the steps after this still
                    ' run.
                    If JALRATIX.Common.Constants.optionsDTO.alwaysPrintProperty = 1 Then

                        ' ToUpper makes the match case-insensitive, so any casing of the tested
                        ' text in the business name counts. If the business name is Nothing,
                        ' ToUpper throws and the inner Catch skips both the drawer and the
                        ' receipt. Example: a matching name with countExtra 1 keeps the drawer
                        ' shut but still prints the receipt.
                        If JALRATIX.Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("APCO") Then
                            If countExtra = 0 Then
                                mainFunctions.opendrawer()
                            End If
                        Else
                            ' Every business name without the tested text opens the drawer,
                            ' whether or not terminal details were printed.
                            mainFunctions.opendrawer()
                        End If

                        ' The receipt prints after the drawer command. If opendrawer throws, the
                        ' inner Catch is reached first and this receipt does not print for the
                        ' order.
                        JALRATIX.Common.doPrint.printReceipt()
                    Else
                        ' This branch repeats the drawer rule exactly, so the drawer acts the same
                        ' whatever alwaysPrintProperty holds. Only the paper receipt depends on
                        ' that option.
                        If JALRATIX.Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("APCO") Then
                            If countExtra = 0 Then
                                mainFunctions.opendrawer()
                            End If
                        Else
                            mainFunctions.opendrawer()
                        End If

                    End If
                Catch
                End Try

            End If

            'Print receipt to driver printer
            If theDriver > 0 Then

                ' The driver copy prints whatever isanyEftpos and alwaysPrintProperty hold, and it
                ' opens no drawer. Unlike the customer receipt it has no inner Try. A failure here
                ' goes to the outer Catch, which skips the item tickets, the change dialog and the
                ' new order.
                Dim t_printReceipt_DTO As New List(Of DTO.Printing.printOrderSmallDTO)

                ' The payment text is fetched again and is not given the terminal details. The
                ' driver copy therefore shows only the payment text, even when the customer
                ' receipt carried the terminal block.
                Dim lineToPrint = orderDAO.getPaymentMethod(theNewOrderID, 1)

                t_printReceipt_DTO = mainFunctions.printSmallReceipt(theNewOrderID, lineToPrint, "", 0, 0)


                ' This replaces whatever the customer-receipt step left in the shared property, so
                ' printReceipt below prints the driver copy.
                JALRATIX.Common.doPrint.printReceipt_DTO = t_printReceipt_DTO

                JALRATIX.Common.doPrint.printReceipt()
            End If


            ' All tickets are built in a first pass, before any is printed. That way lengthCount
            ' holds the total number of paper tickets before the "n OF m" suffix is written onto
            ' the first one.
            Dim tPrintReceipt_DTO_0 As New List(Of DTO.Printing.printOrderSmallDTO)
            ' Lists 1 to 7 pair with slots 1 to 7 the same way list 0 pairs with slot 0: the
            ' number at the end of each name is the slot number. A slot that is skipped or fails
            ' in the first pass keeps its empty list.
            Dim tPrintReceipt_DTO_1 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_2 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_3 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_4 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_5 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_6 As New List(Of DTO.Printing.printOrderSmallDTO)
            Dim tPrintReceipt_DTO_7 As New List(Of DTO.Printing.printOrderSmallDTO)

            ' Each printer has its own Try. An exception while building one ticket, such as
            ' givenProperty not converting with CDbl or an empty list being indexed, skips that
            ' printer only. Its list then stays empty.
            Try


                ' Ticket slots are fixed by position: this printer is 0, bar 1, pizza 2, and
                ' printers A to E are 3 to 7. The same number must be used in
                ' printSmallReceiptNetwork, isPrinterDisplay, printReceipt_Kitchen, addLog and
                ' printToZebra, and the second pass below must keep the same order.
                If JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty.Trim.Length > 0 Then

                    ' Must use the same ZEBRA test as the matching block in the second pass.
                    ' Otherwise a list left empty here would be indexed there.
                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        ' The amount shown is the amount given by the customer, not the order
                        ' total. Both append IDs are passed to every printer, and
                        ' appendOrderItemsLastID is cleared only after all eight tickets are
                        ' built.
                        tPrintReceipt_DTO_0 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(0, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        ' isPrinterDisplay(0) only decides whether this ticket counts toward the
                        ' paper total m. The ticket list itself is built for paper and display
                        ' slots alike.
                        If JALRATIX.Common.Constants.isPrinterDisplay(0) = 0 Then
                            ' Indexing (0) assumes printSmallReceiptNetwork returns at least one
                            ' line. An empty list throws here and skips this printer.
                            If tPrintReceipt_DTO_0(0).TheLineProperty <> "" Then
                                ' A first line holding only spaces still counts here, because this
                                ' test does not trim. The display-record test in the second pass
                                ' does trim.
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            ' If building the bar ticket fails here, tPrintReceipt_DTO_1 stays empty, but the
            ' remaining slots are still built.
            Try


                ' A bar printer name that is empty or only spaces means slot 1 is skipped in both
                ' passes and adds nothing to lengthCount. If the option is Nothing, Trim throws
                ' and this Try skips the slot.
                If JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty.Trim.Length > 0 Then

                    ' UCase already returns the name upper-cased, so the ToString call returns it
                    ' unchanged, and the test matches the printer-name text in any casing.
                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        ' Every slot receives the same paid-amount text. CDbl converts
                        ' givenProperty using the current culture, and {0:C} writes it as
                        ' currency, so 12.5 becomes "$12.50" under a dollar culture.
                        tPrintReceipt_DTO_1 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(1, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(1) = 0 Then
                            If tPrintReceipt_DTO_1(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            ' Slot 2 follows the slot 0 rules using the pizza printer option. Only the option, the
            ' list and the slot number change.
            Try

                If JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        tPrintReceipt_DTO_2 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(2, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(2) = 0 Then
                            If tPrintReceipt_DTO_2(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            ' Printer A is slot 3, the first of the lettered printers. It still uses the two-part
            ' name test, like slots 0 to 2.
            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerAProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerAProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.t_printerAProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        tPrintReceipt_DTO_3 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(3, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        ' When slot 3 is a display slot, its ticket is still built but is left out
                        ' of m. If the kitchen and printer A both have items but A is
                        ' display-only, the kitchen ticket reads (1 OF 1).
                        If JALRATIX.Common.Constants.isPrinterDisplay(3) = 0 Then
                            If tPrintReceipt_DTO_3(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerBProperty.Trim.Length > 0 Then

                    ' Printers B to E test only for ZEBRA. Any name containing ZEBRA1 also
                    ' contains ZEBRA, so this routes the same way as the four printers above.
                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerBProperty).ToString.Trim.Contains("ZEBRA")) Then
                        ' Slots 4 to 7 repeat the givenProperty conversion. If that value cannot
                        ' be converted, CDbl throws in every slot that builds a ticket, so all
                        ' those lists stay empty. Only slots whose names pass the printer-name
                        ' test still print, through printToZebra in the second pass.
                        tPrintReceipt_DTO_4 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(4, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(4) = 0 Then
                            If tPrintReceipt_DTO_4(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerCProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerCProperty).ToString.Trim.Contains("ZEBRA")) Then
                        tPrintReceipt_DTO_5 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(5, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(5) = 0 Then
                            If tPrintReceipt_DTO_5(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerDProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerDProperty).ToString.Trim.Contains("ZEBRA")) Then
                        tPrintReceipt_DTO_6 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(6, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(6) = 0 Then
                            If tPrintReceipt_DTO_6(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If

            Catch ex As Exception
            End Try

            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerEProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerEProperty).ToString.Trim.Contains("ZEBRA")) Then
                        ' Slot 7 is built last, so lengthCount holds its final value when this Try
                        ' ends. It does not change during the second pass.
                        tPrintReceipt_DTO_7 = JALRATIX.Common.mainFunctions.printSmallReceiptNetwork(7, theNewOrderID, "Customer Paid: " & String.Format("{0:C}", CDbl(givenProperty)), "", appendOrderItemsLastID, appendOrderItemsLastID_2)
                        If JALRATIX.Common.Constants.isPrinterDisplay(7) = 0 Then
                            If tPrintReceipt_DTO_7(0).TheLineProperty <> "" Then
                                lengthCount += 1
                            End If
                        End If
                    End If

                End If



            Catch ex As Exception
            End Try

            ' The page number starts at 1 and goes up after each paper ticket with a non-empty
            ' line. For example, if the kitchen, bar and printer A all have items, their dates end
            ' in "(1 OF 3)", "(2 OF 3)" and "(3 OF 3)".
            countEftpos = 1

            ' tStrip is reused by every slot below. Each time it is pointed at the first line of
            ' the list whose date is being stamped.
            Dim tStrip As DTO.Printing.printOrderSmallDTO
            ' If slot 0's list is empty because its build failed, the first (0) index below
            ' throws, and the slot gets neither a paper ticket nor a display record.
            Try
                ' This blank-name test must match the first pass. Otherwise this block would send
                ' a list that was never built.
                If JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty.Trim.Length > 0 Then

                    ' Any name containing ZEBRA, in any case, goes to printToZebra and no ticket
                    ' is built for it in the first pass. The ZEBRA1 test is already covered by the
                    ' ZEBRA test.
                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        ' doPrint holds a single shared printReceipt_DTO. It must be set to this
                        ' printer's list right before printReceipt_Kitchen runs, or the previous
                        ' printer's ticket would be printed again.
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_0

                        ' For a display slot, the shared property is still set above, but no
                        ' suffix is written and printReceipt_Kitchen is not called.
                        If JALRATIX.Common.Constants.isPrinterDisplay(0) = 0 Then
                            ' The suffix is added to T_dateProperty on the first line only. The
                            ' kitchen display record below then reads T_dateProperty from that
                            ' same line.
                            tStrip = tPrintReceipt_DTO_0(0)
                            With tStrip
                                ' Example: with countEftpos 1 and lengthCount 3, a date value d
                                ' becomes "d | (1 OF 3)".
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            ' The number goes up only for a non-empty first line, as in the
                            ' first-pass count. A ticket with an empty first line still gets a
                            ' suffix, carrying the same number the next ticket will get.
                            If tPrintReceipt_DTO_0(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            ' Paper printing happens only when isPrinterDisplay is 0 for this
                            ' slot. Any other value means the ticket reaches the kitchen display
                            ' alone.
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(0)
                        End If

                        'Save kitchen Display
                        Try
                            ' This record is written for paper and display slots alike. Because
                            ' the test trims, a first line of only spaces is printed and counted
                            ' but gets no display record.
                            If tPrintReceipt_DTO_0(0).TheLineProperty.Trim <> "" Then
                                ' A new DAO and a new record are made for each slot, so no field
                                ' carries over from one printer's record to the next.
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    ' For paper slots the date already carries the "n OF m" suffix
                                    ' written above. Display-only slots store the date unchanged.
                                    .dateSentProperty = tPrintReceipt_DTO_0(0).T_dateProperty
                                    ' The record's table name is taken from the notes field of the
                                    ' ticket's first line.
                                    .tableNameProperty = tPrintReceipt_DTO_0(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_0(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                ' The second argument is the slot number, so display entries stay
                                ' tied to the printer that produced them.
                                aDAO.addLog(kDTO, 0)
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        ' Slots whose names pass the printer-name test get no ticket list, no page
                        ' number and no display record in this method. printToZebra receives only
                        ' the slot number.
                        printToZebra(0)
                    End If

                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 1 (bar). It takes the same steps as slot 0 using
            ' list 1, and its name test must stay the same as in the first pass.
            Try

                If JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterBarProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_1

                        If JALRATIX.Common.Constants.isPrinterDisplay(1) = 0 Then
                            tStrip = tPrintReceipt_DTO_1(0)
                            With tStrip
                                ' The bar ticket's number depends on slot 0. If the kitchen ticket
                                ' had a non-empty first line, this reads (2 OF m), otherwise (1 OF
                                ' m).
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_1(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(1)
                        End If

                        'Save kitchen Display
                        Try
                            ' If the bar list is empty, this index throws, and the inner Catch
                            ' skips only the display record.
                            If tPrintReceipt_DTO_1(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_1(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_1(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_1(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 1)
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        ' Slot 1 goes to printToZebra only when its name passes the same test that
                        ' kept the first pass from building its list.
                        printToZebra(1)
                    End If


                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 2 (pizza), with the same steps and rules as slot 0
            ' using list 2.
            Try

                If JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_2

                        If JALRATIX.Common.Constants.isPrinterDisplay(2) = 0 Then
                            tStrip = tPrintReceipt_DTO_2(0)
                            With tStrip
                                ' Example: if the kitchen has items and the bar's first line is
                                ' empty, the bar ticket reads (2 OF m) and the pizza ticket also
                                ' reads (2 OF m). The bar ticket did not move the counter on.
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_2(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(2)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_2(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_2(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_2(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_2(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 2)
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        ' Slot 2 goes to printToZebra under the same name test used when its list
                        ' was skipped in the first pass.
                        printToZebra(2)
                    End If

                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 3 (printer A), the last slot that uses the two-part
            ' name test.
            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerAProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerAProperty).ToString.Trim.Contains("ZEBRA") Or UCase(JALRATIX.Common.Constants.optionsDTO.t_printerAProperty).ToString.Trim.Contains("ZEBRA1")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_3

                        If JALRATIX.Common.Constants.isPrinterDisplay(3) = 0 Then
                            tStrip = tPrintReceipt_DTO_3(0)
                            With tStrip
                                ' Printer A's number counts every earlier paper slot with a
                                ' non-empty first line. With the kitchen and pizza printing and
                                ' the bar empty, A reads (3 OF m).
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_3(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(3)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_3(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_3(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_3(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_3(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 3)
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        printToZebra(3)
                    End If


                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 4 (printer B). It uses the single-part name test
            ' from its first pass, so both passes agree on which slots have lists.
            Try


                If JALRATIX.Common.Constants.optionsDTO.t_printerBProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerBProperty).ToString.Trim.Contains("ZEBRA")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_4

                        If JALRATIX.Common.Constants.isPrinterDisplay(4) = 0 Then
                            tStrip = tPrintReceipt_DTO_4(0)
                            With tStrip
                                ' Slots 4 to 7 are stamped in letter order B to E, after slots 0
                                ' to 3, so their numbers are always higher than those of any
                                ' earlier paper ticket.
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_4(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(4)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_4(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_4(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_4(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_4(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 4)
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        ' Slot 4 goes to printToZebra under the same single-part test as in its
                        ' first pass.
                        printToZebra(4)
                    End If
                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 5 (printer C), with the same steps and rules as
            ' slot 4 using list 5.
            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerCProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerCProperty).ToString.Trim.Contains("ZEBRA")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_5

                        If JALRATIX.Common.Constants.isPrinterDisplay(5) = 0 Then
                            tStrip = tPrintReceipt_DTO_5(0)
                            With tStrip
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_5(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(5)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_5(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_5(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_5(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_5(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 5)
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        ' Slot 5 goes to printToZebra under the same single-part test.
                        printToZebra(5)
                    End If
                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 6 (printer D), with the same steps and rules as
            ' slot 4 using list 6.
            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerDProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerDProperty).ToString.Trim.Contains("ZEBRA")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_6

                        If JALRATIX.Common.Constants.isPrinterDisplay(6) = 0 Then
                            tStrip = tPrintReceipt_DTO_6(0)
                            With tStrip
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_6(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(6)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_6(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_6(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_6(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_6(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 6)
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        ' Slot 6 goes to printToZebra under the same single-part test.
                        printToZebra(6)
                    End If
                End If

            Catch ex As Exception
            End Try

            ' This is the second pass for slot 7 (printer E), the last slot. Once it is done,
            ' countEftpos is one more than the number of paper tickets stamped with a non-empty
            ' first line.
            Try

                If JALRATIX.Common.Constants.optionsDTO.t_printerEProperty.Trim.Length > 0 Then

                    If Not (UCase(JALRATIX.Common.Constants.optionsDTO.t_printerEProperty).ToString.Trim.Contains("ZEBRA")) Then
                        JALRATIX.Common.doPrint.printReceipt_DTO = tPrintReceipt_DTO_7

                        If JALRATIX.Common.Constants.isPrinterDisplay(7) = 0 Then
                            tStrip = tPrintReceipt_DTO_7(0)
                            With tStrip
                                ' In the last paper slot, n equals m when every counted ticket had
                                ' a non-empty first line. For example, three counted tickets end
                                ' with (3 OF 3).
                                .T_dateProperty = tStrip.T_dateProperty & " | (" & countEftpos & " OF " & lengthCount & ")"
                            End With
                            If tPrintReceipt_DTO_7(0).TheLineProperty <> "" Then
                                countEftpos += 1
                            End If
                            JALRATIX.Common.doPrint.printReceipt_Kitchen(7)
                        End If

                        'Save kitchen Display
                        Try
                            If tPrintReceipt_DTO_7(0).TheLineProperty.Trim <> "" Then
                                Dim aDAO As New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl
                                Dim kDTO As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO
                                With kDTO
                                    .dateSentProperty = tPrintReceipt_DTO_7(0).T_dateProperty
                                    .tableNameProperty = tPrintReceipt_DTO_7(0).T_notesProperty
                                    .orderItemsProperty = tPrintReceipt_DTO_7(0).TheLineProperty
                                    .orderIDProperty = theNewOrderID
                                    .staffNameProperty = theStaffName
                                End With
                                aDAO.addLog(kDTO, 7)
                            End If
                        Catch ex As Exception
                        End Try
                    Else
                        ' Slot 7 goes to printToZebra under the same single-part test.
                        printToZebra(7)
                    End If
                End If

            Catch ex As Exception

            End Try



            ' Usuals are offered only when isServer is 0, customerID is above 1001, isUsual is 0
            ' and the customer DAO reports usuals. The name, ID and order are stored before
            ' doLoadUsuals, which reads them.
            If JALRATIX.Common.Constants.isServer = 0 Then
                ' And evaluates both sides. A customerID of 1001 or less, including 0, never gets
                ' usuals, while 1002 with isUsual 0 does if the DAO reports any.
                If customerID > 1001 And isUsual = 0 Then
                    'Does customer want usuals?
                    Dim cDAO As New JALRATIX.DAO.Customer.CustomerDAOImpl
                    ' Only a result above 0 goes on to load usuals. A result of 0 or less skips
                    ' them.
                    If cDAO.anyUsuals > 0 Then
                        ' The customer name is read from the button's caption, so whatever text
                        ' that button shows is what the usuals step receives.
                        customerName_Usuals = btnMyCustomer.Text
                        customerID_Usuals = customerID
                        orderID_Usuals = theNewOrderID
                        ' doLoadUsuals runs before the change dialog and before startNewOrder,
                        ' while customerID and theNewOrderID still hold this sale's values.
                        doLoadUsuals()
                    End If
                End If
            End If

            ' This Try guards only the label and the reset. If setting the label throws,
            ' appendOrderItemsLastID is not reset either.
            Try


                ' The label shows the sum of the payment lines, not the change. For example, 35.5
                ' shows as "$35.50" under a dollar culture.
                lblLastOrderTotal.Text = String.Format("{0:C}", total)
                ' Cleared only after every ticket has used it. Clearing it earlier would send 0 to
                ' the printers built after that point.
                appendOrderItemsLastID = 0

            Catch ex As Exception
            End Try


            ' Placeholder lines named "** ALL TOGETHER **" and "** HOLD **" are removed from the
            ' stored order only after all tickets are built. Ticket building therefore sees the
            ' order with these lines still in it. The comparison is on the upper-cased name.
            For i = 0 To cartDTO.Count - 1
                ' ToUpper on the product name makes "** hold **" match as well. If
                ' t_productProperty is Nothing, ToUpper throws and the outer Catch ends the method
                ' before the change dialog and the new order.
                If cartDTO(i).t_productProperty.ToUpper = "** ALL TOGETHER **" Or cartDTO(i).t_productProperty.ToUpper = "** HOLD **" Then
                    ' The upper-cased name is passed on, so the DAO receives the same casing
                    ' whatever the cart line held. A placeholder that appears twice in the cart
                    ' leads to two calls with the same name.
                    orderDAO.deleteMiscItemsFromOrder(theNewOrderID, cartDTO(i).t_productProperty.ToUpper)
                End If
            Next

            If isanyEftpos = 0 Then
                ' orderID is set even when alwaysPrintProperty is 1 and the change is 0, in which
                ' case the dialog is not shown.
                frmChangeSimple.orderID = theNewOrderID

                ' With alwaysPrintProperty set to 1, the change dialog opens only when the change
                ' is not zero. With any other value it always opens, even for zero change.
                If JALRATIX.Common.Constants.optionsDTO.alwaysPrintProperty = 1 Then
                    ' The text is converted for the comparison with 0, so "0" and "0.00" both
                    ' count as no change. Text that cannot be converted throws to the outer Catch,
                    ' which skips the new order and the table handling.
                    If Not txtChange.Text = 0 Then
                        lblChange.Text = txtChange.Text
                        ' The argument is a String, so the currency format has no effect and the
                        ' dialog shows the same text as txtChange. For example, "4.50" stays
                        ' "4.50".
                        frmChangeSimple.lblChange.Text = String.Format("{0:C}", lblChange.Text)
                        ' ShowDialog blocks until the dialog closes, so starting the new order and
                        ' reopening the table wait for the operator.
                        frmChangeSimple.ShowDialog()
                    End If
                Else
                    lblChange.Text = txtChange.Text
                    frmChangeSimple.lblChange.Text = String.Format("{0:C}", lblChange.Text)
                    ' With alwaysPrintProperty other than 1, the dialog opens even for zero
                    ' change, showing whatever text txtChange holds.
                    frmChangeSimple.ShowDialog()
                End If
            Else
                ' With an Account payment there is no change. The dialog opens with $0.00 only
                ' when the table number is from 51 to 100, and for other tables nothing is shown.
                If TableTakeawaySelected > 50 And TableTakeawaySelected < 101 Then
                    frmChangeSimple.orderID = theNewOrderID
                    ' This branch uses a fixed dollar text, not the txtChange value used in the
                    ' branch above.
                    lblChange.Text = "$0.00"
                    frmChangeSimple.lblChange.Text = "$0.00"

                    frmChangeSimple.ShowDialog()
                End If
            End If

            ' Tables 51 to 100 end here. When reLogoutProperty is 1, a new order is started and
            ' the form closes; otherwise only a new order is started. The discount note is hidden
            ' only if it sits exactly at (147, 68).
            If TableTakeawaySelected > 50 And TableTakeawaySelected < 101 Then
                If JALRATIX.Common.Constants.optionsDTO.reLogoutProperty = 1 Then
                    ' startNewOrder runs before Close, so the form is reset even though it is
                    ' about to close.
                    Call startNewOrder()
                    If xPanel_DiscoutNote.Location = New Point(147, 68) Then
                        Call doHideDiscountNote()
                    End If
                    Me.Close()
                Else
                    Call startNewOrder()
                End If
            Else
                ' The table number is saved before startNewOrder, so the table reopened below is
                ' the one just paid, whatever startNewOrder does to TableTakeawaySelected.
                Dim whatTableToLoadToWards As Integer = TableTakeawaySelected
                ' startNewOrder runs before showFloorMap, so the floor map is drawn after the
                ' order has been reset.
                Call startNewOrder()
                showFloorMap()

                ' The paid table is reopened and the pay button clicked again only when
                ' sendOrderThenPay is 1. Otherwise the method ends with the floor map shown.
                If sendOrderThenPay = 1 Then
                    ' The flag is cleared before the clicks below, so any code those clicks reach
                    ' sees 0.
                    sendOrderThenPay = 0
                    ' b starts as a new Button that is not one of the table buttons. A saved table
                    ' number of 0, a negative number or a number above 150 matches no branch below
                    ' and leaves b as that Button.
                    Dim b As New Button
                    ' Table numbers map to buttons in three blocks: 1 to 50 go to tbl1 to tbl50,
                    ' 51 to 100 go to tbl151 to tbl200, and 101 to 150 go to tbl101 to tbl150. For
                    ' example, 57 maps to tbl157 and 120 to tbl120.
                    If whatTableToLoadToWards = 1 Then
                        b = tbl1
                    ElseIf whatTableToLoadToWards = 2 Then
                        b = tbl2
                    ElseIf whatTableToLoadToWards = 3 Then
                        b = tbl3
                    ElseIf whatTableToLoadToWards = 4 Then
                        b = tbl4
                    ElseIf whatTableToLoadToWards = 5 Then
                        b = tbl5
                    ElseIf whatTableToLoadToWards = 6 Then
                        b = tbl6
                    ElseIf whatTableToLoadToWards = 7 Then
                        b = tbl7
                    ElseIf whatTableToLoadToWards = 8 Then
                        b = tbl8
                    ElseIf whatTableToLoadToWards = 9 Then
                        b = tbl9
                    ElseIf whatTableToLoadToWards = 10 Then
                        b = tbl10
                    ElseIf whatTableToLoadToWards = 11 Then
                        b = tbl11
                    ElseIf whatTableToLoadToWards = 12 Then
                        b = tbl12
                    ElseIf whatTableToLoadToWards = 13 Then
                        b = tbl13
                    ElseIf whatTableToLoadToWards = 14 Then
                        b = tbl14
                    ElseIf whatTableToLoadToWards = 15 Then
                        b = tbl15
                    ElseIf whatTableToLoadToWards = 16 Then
                        b = tbl16
                    ElseIf whatTableToLoadToWards = 17 Then
                        b = tbl17
                    ElseIf whatTableToLoadToWards = 18 Then
                        b = tbl18
                    ElseIf whatTableToLoadToWards = 19 Then
                        b = tbl19
                    ElseIf whatTableToLoadToWards = 20 Then
                        b = tbl20
                    ElseIf whatTableToLoadToWards = 21 Then
                        b = tbl21
                    ElseIf whatTableToLoadToWards = 22 Then
                        b = tbl22
                    ElseIf whatTableToLoadToWards = 23 Then
                        b = tbl23
                    ElseIf whatTableToLoadToWards = 24 Then
                        b = tbl24
                    ElseIf whatTableToLoadToWards = 25 Then
                        b = tbl25
                    ElseIf whatTableToLoadToWards = 26 Then
                        b = tbl26
                    ElseIf whatTableToLoadToWards = 27 Then
                        b = tbl27
                    ElseIf whatTableToLoadToWards = 28 Then
                        b = tbl28
                    ElseIf whatTableToLoadToWards = 29 Then
                        b = tbl29
                    ElseIf whatTableToLoadToWards = 30 Then
                        b = tbl30
                    ElseIf whatTableToLoadToWards = 31 Then
                        b = tbl31
                    ElseIf whatTableToLoadToWards = 32 Then
                        b = tbl32
                    ElseIf whatTableToLoadToWards = 33 Then
                        b = tbl33
                    ElseIf whatTableToLoadToWards = 34 Then
                        b = tbl34
                    ElseIf whatTableToLoadToWards = 35 Then
                        b = tbl35
                    ElseIf whatTableToLoadToWards = 36 Then
                        b = tbl36
                    ElseIf whatTableToLoadToWards = 37 Then
                        b = tbl37
                    ElseIf whatTableToLoadToWards = 38 Then
                        b = tbl38
                    ElseIf whatTableToLoadToWards = 39 Then
                        b = tbl39
                    ElseIf whatTableToLoadToWards = 40 Then
                        b = tbl40
                    ElseIf whatTableToLoadToWards = 41 Then
                        b = tbl41
                    ElseIf whatTableToLoadToWards = 42 Then
                        b = tbl42
                    ElseIf whatTableToLoadToWards = 43 Then
                        b = tbl43
                    ElseIf whatTableToLoadToWards = 44 Then
                        b = tbl44
                    ElseIf whatTableToLoadToWards = 45 Then
                        b = tbl45
                    ElseIf whatTableToLoadToWards = 46 Then
                        b = tbl46
                    ElseIf whatTableToLoadToWards = 47 Then
                        b = tbl47
                    ElseIf whatTableToLoadToWards = 48 Then
                        b = tbl48
                    ElseIf whatTableToLoadToWards = 49 Then
                        b = tbl49
                    ElseIf whatTableToLoadToWards = 50 Then
                        b = tbl50
                    ElseIf whatTableToLoadToWards = 51 Then
                        b = tbl151
                    ElseIf whatTableToLoadToWards = 52 Then
                        b = tbl152
                    ElseIf whatTableToLoadToWards = 53 Then
                        b = tbl153
                    ElseIf whatTableToLoadToWards = 54 Then
                        b = tbl154
                    ElseIf whatTableToLoadToWards = 55 Then
                        b = tbl155
                    ElseIf whatTableToLoadToWards = 56 Then
                        b = tbl156
                    ElseIf whatTableToLoadToWards = 57 Then
                        b = tbl157
                    ElseIf whatTableToLoadToWards = 58 Then
                        b = tbl158
                    ElseIf whatTableToLoadToWards = 59 Then
                        b = tbl159
                    ElseIf whatTableToLoadToWards = 60 Then
                        b = tbl160
                    ElseIf whatTableToLoadToWards = 61 Then
                        b = tbl161
                    ElseIf whatTableToLoadToWards = 62 Then
                        b = tbl162
                    ElseIf whatTableToLoadToWards = 63 Then
                        b = tbl163
                    ElseIf whatTableToLoadToWards = 64 Then
                        b = tbl164
                    ElseIf whatTableToLoadToWards = 65 Then
                        b = tbl165
                    ElseIf whatTableToLoadToWards = 66 Then
                        b = tbl166
                    ElseIf whatTableToLoadToWards = 67 Then
                        b = tbl167
                    ElseIf whatTableToLoadToWards = 68 Then
                        b = tbl168
                    ElseIf whatTableToLoadToWards = 69 Then
                        b = tbl169
                    ElseIf whatTableToLoadToWards = 70 Then
                        b = tbl170
                    ElseIf whatTableToLoadToWards = 71 Then
                        b = tbl171
                    ElseIf whatTableToLoadToWards = 72 Then
                        b = tbl172
                    ElseIf whatTableToLoadToWards = 73 Then
                        b = tbl173
                    ElseIf whatTableToLoadToWards = 74 Then
                        b = tbl174
                    ElseIf whatTableToLoadToWards = 75 Then
                        b = tbl175
                    ElseIf whatTableToLoadToWards = 76 Then
                        b = tbl176
                    ElseIf whatTableToLoadToWards = 77 Then
                        b = tbl177
                    ElseIf whatTableToLoadToWards = 78 Then
                        b = tbl178
                    ElseIf whatTableToLoadToWards = 79 Then
                        b = tbl179
                    ElseIf whatTableToLoadToWards = 80 Then
                        b = tbl180
                    ElseIf whatTableToLoadToWards = 81 Then
                        b = tbl181
                    ElseIf whatTableToLoadToWards = 82 Then
                        b = tbl182
                    ElseIf whatTableToLoadToWards = 83 Then
                        b = tbl183
                    ElseIf whatTableToLoadToWards = 84 Then
                        b = tbl184
                    ElseIf whatTableToLoadToWards = 85 Then
                        b = tbl185
                    ElseIf whatTableToLoadToWards = 86 Then
                        b = tbl186
                    ElseIf whatTableToLoadToWards = 87 Then
                        b = tbl187
                    ElseIf whatTableToLoadToWards = 88 Then
                        b = tbl188
                    ElseIf whatTableToLoadToWards = 89 Then
                        b = tbl189
                    ElseIf whatTableToLoadToWards = 90 Then
                        b = tbl190
                    ElseIf whatTableToLoadToWards = 91 Then
                        b = tbl191
                    ElseIf whatTableToLoadToWards = 92 Then
                        b = tbl192
                    ElseIf whatTableToLoadToWards = 93 Then
                        b = tbl193
                    ElseIf whatTableToLoadToWards = 94 Then
                        b = tbl194
                    ElseIf whatTableToLoadToWards = 95 Then
                        b = tbl195
                    ElseIf whatTableToLoadToWards = 96 Then
                        b = tbl196
                    ElseIf whatTableToLoadToWards = 97 Then
                        b = tbl197
                    ElseIf whatTableToLoadToWards = 98 Then
                        b = tbl198
                    ElseIf whatTableToLoadToWards = 99 Then
                        b = tbl199
                    ElseIf whatTableToLoadToWards = 100 Then
                        b = tbl200
                    ElseIf whatTableToLoadToWards = 101 Then
                        b = tbl101
                    ElseIf whatTableToLoadToWards = 102 Then
                        b = tbl102
                    ElseIf whatTableToLoadToWards = 103 Then
                        b = tbl103
                    ElseIf whatTableToLoadToWards = 104 Then
                        b = tbl104
                    ElseIf whatTableToLoadToWards = 105 Then
                        b = tbl105
                    ElseIf whatTableToLoadToWards = 106 Then
                        b = tbl106
                    ElseIf whatTableToLoadToWards = 107 Then
                        b = tbl107
                    ElseIf whatTableToLoadToWards = 108 Then
                        b = tbl108
                    ElseIf whatTableToLoadToWards = 109 Then
                        b = tbl109
                    ElseIf whatTableToLoadToWards = 110 Then
                        b = tbl110
                    ElseIf whatTableToLoadToWards = 111 Then
                        b = tbl111
                    ElseIf whatTableToLoadToWards = 112 Then
                        b = tbl112
                    ElseIf whatTableToLoadToWards = 113 Then
                        b = tbl113
                    ElseIf whatTableToLoadToWards = 114 Then
                        b = tbl114
                    ElseIf whatTableToLoadToWards = 115 Then
                        b = tbl115
                    ElseIf whatTableToLoadToWards = 116 Then
                        b = tbl116
                    ElseIf whatTableToLoadToWards = 117 Then
                        b = tbl117
                    ElseIf whatTableToLoadToWards = 118 Then
                        b = tbl118
                    ElseIf whatTableToLoadToWards = 119 Then
                        b = tbl119
                    ElseIf whatTableToLoadToWards = 120 Then
                        b = tbl120
                    ElseIf whatTableToLoadToWards = 121 Then
                        b = tbl121
                    ElseIf whatTableToLoadToWards = 122 Then
                        b = tbl122
                    ElseIf whatTableToLoadToWards = 123 Then
                        b = tbl123
                    ElseIf whatTableToLoadToWards = 124 Then
                        b = tbl124
                    ElseIf whatTableToLoadToWards = 125 Then
                        b = tbl125
                    ElseIf whatTableToLoadToWards = 126 Then
                        b = tbl126
                    ElseIf whatTableToLoadToWards = 127 Then
                        b = tbl127
                    ElseIf whatTableToLoadToWards = 128 Then
                        b = tbl128
                    ElseIf whatTableToLoadToWards = 129 Then
                        b = tbl129
                    ElseIf whatTableToLoadToWards = 130 Then
                        b = tbl130
                    ElseIf whatTableToLoadToWards = 131 Then
                        b = tbl131
                    ElseIf whatTableToLoadToWards = 132 Then
                        b = tbl132
                    ElseIf whatTableToLoadToWards = 133 Then
                        b = tbl133
                    ElseIf whatTableToLoadToWards = 134 Then
                        b = tbl134
                    ElseIf whatTableToLoadToWards = 135 Then
                        b = tbl135
                    ElseIf whatTableToLoadToWards = 136 Then
                        b = tbl136
                    ElseIf whatTableToLoadToWards = 137 Then
                        b = tbl137
                    ElseIf whatTableToLoadToWards = 138 Then
                        b = tbl138
                    ElseIf whatTableToLoadToWards = 139 Then
                        b = tbl139
                    ElseIf whatTableToLoadToWards = 140 Then
                        b = tbl140
                    ElseIf whatTableToLoadToWards = 141 Then
                        b = tbl141
                    ElseIf whatTableToLoadToWards = 142 Then
                        b = tbl142
                    ElseIf whatTableToLoadToWards = 143 Then
                        b = tbl143
                    ElseIf whatTableToLoadToWards = 144 Then
                        b = tbl144
                    ElseIf whatTableToLoadToWards = 145 Then
                        b = tbl145
                    ElseIf whatTableToLoadToWards = 146 Then
                        b = tbl146
                    ElseIf whatTableToLoadToWards = 147 Then
                        b = tbl147
                    ElseIf whatTableToLoadToWards = 148 Then
                        b = tbl148
                    ElseIf whatTableToLoadToWards = 149 Then
                        b = tbl149
                    ElseIf whatTableToLoadToWards = 150 Then
                        b = tbl150
                    End If
                    ' Clicking the table button before the pay button loads that table into the
                    ' form. The pay click then works on the reopened table.
                    b.Focus()
                    ' PerformClick raises the button's Click event at once on this thread, so the
                    ' table is loaded before the pay click below runs.
                    b.PerformClick()
                    ' dontAskForLoginAgain is 1 only while the pay button's click runs, and
                    ' PerformClick runs that handler synchronously. It is reset straight after, so
                    ' later clicks behave as usual.
                    dontAskForLoginAgain = 1
                    btnPayTableOrder.PerformClick()
                    dontAskForLoginAgain = 0
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub


#End Region

End Class
