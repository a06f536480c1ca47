' Shows the online (kitchen) orders panel as four fixed slots, each with an order's header, item
' list, notes and target printer. A refresh clears every slot, loads the orders grouped one list
' of line items per order, and fills slots 1 to 4 from the order at theIndex_OnlineLogs onward.
' Each slot whose order has never been printed is sent to the kitchen printer right away and then
' flagged as printed. A slot's hidden printer-ID label holds the printer index, and its body label
' holds the text that printing and reprinting send, so both must be filled before any print call.
' The reprint buttons send that same text again, after a confirmation dialog.
Imports System.Math
Imports TyroIntegration
Imports System.Data.SqlClient
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order ID shown in slot N, set on each refresh when that slot is filled;
    ''' resetScreen_OnlineLogs does not clear these.
    ''' </summary>
    Dim idForBox1 As Integer
    Dim idForBox2 As Integer
    Dim idForBox3 As Integer
    Dim idForBox4 As Integer
#Region "ONLINE LOGS (KITCHEN) ==========================================================================================================================="
    ''' <summary>
    ''' Rebuilds the four slots from the orders returned by getOnlineOrdersKitchenLogs, where dt(x)
    ''' is the list of line items of one order and its first item carries the order-level fields.
    ''' </summary>
    Public Sub doRefresh_OnlineLogs()
        ' When take-out is off, the panel is only hidden; its slots keep whatever they last
        ' showed.
        If iTakeOut = 0 Then
            If inner_OnlineLogs.Visible = True Then
                inner_OnlineLogs.Visible = False
            End If

        Else
            ' Clearing first means a slot with no order to fill stays blank, not stale.
            resetScreen_OnlineLogs()
            Dim daoObject As New DAO.OnlineOrdering.onlineOrderingDAOImpl
            Dim dt As New List(Of List(Of DTO.OnlineOrdering.onlineKitchenLogDTO))
            dt = daoObject.getOnlineOrdersKitchenLogs()


            ' Only x from theIndex_OnlineLogs to theIndex_OnlineLogs + 3 matches a branch; e.g.
            ' index 0 with six orders fills slots 1-4 from dt(0)-dt(3), and dt(4) and dt(5) pass
            ' through with no effect.
            For x As Integer = theIndex_OnlineLogs To dt.Count - 1
                ' A negative start index shows nothing, leaving all slots as the reset left them.
                If theIndex_OnlineLogs < 0 Then
                    Exit For
                End If

                If x = theIndex_OnlineLogs Then
                    Dim isPrinted As Integer
                    Dim orderList As String = ""
                    Dim theOrderID As String = ""
                    Dim notes As String = String.Empty
                    ' Header fields come from item 0 alone; every item, including item 0, adds its
                    ' own lines to the body.
                    For j As Integer = 0 To dt(x).Count - 1
                        Dim rec As New List(Of DTO.OnlineOrdering.onlineKitchenLogDTO)
                        rec = dt(x)
                        If j = 0 Then
                            lbl_inv_1_OnlineLogs.Text = "Online ID #:" & rec(0).onlineOrderIDProperty
                            ' The body label starts with the ETA and a separator; the item list,
                            ' notes and order ID are appended after the loop.
                            lbl_1_OnlineLogs.Text = rec(0).t_etaProperty & vbNewLine & "=====================" & vbNewLine
                            lbl_sent_by_1_OnlineLogs.Text = rec(0).t_firstnameProperty
                            btnReprint_1_OnlineLogs.Enabled = True
                            lbl_time_1_OnlineLogs.Text = rec(0).t_onlineDateProperty
                            displayPrinter_OnlineLogs(rec(0).t_printerIDProperty, 1)
                            ' The printer ID is shifted down by one here, matching
                            ' displayPrinter_OnlineLogs; printThenSetAsPrinted and the reprint
                            ' buttons read this value back as the printer to use.
                            lbl_printer_id_1_OnlineLogs.Text = rec(0).t_printerIDProperty - 1

                            theOrderID = rec(0).onlineOrderIDProperty
                            isPrinted = rec(0).t_isPrintedProperty
                            idForBox1 = rec(0).onlineOrderIDProperty
                            If rec(0).t_notesProperty <> "" Then
                                ' note1 is set only when the order has notes. The reset clears it
                                ' each refresh, so a slot never shows another order's notes.
                                note1 = "Notes: " & rec(0).t_notesProperty
                                notes = note1 & vbNewLine
                            End If
                        End If
                        ' Each item adds two lines, "qty* product" and then its extras indented by
                        ' six spaces; e.g. quantity 2 gives "2* " and the product name, then the
                        ' extras on the next line.
                        orderList = orderList & rec(j).t_qtyProperty & "* " & rec(j).t_productProperty & vbNewLine & "      " & rec(j).t_productExtrasProperty & vbNewLine

                    Next
                    ' Final body: ETA, separator, items, a blank line, the notes line if any, then
                    ' "Order ID#: " and the ID; this whole text is what gets printed.
                    lbl_1_OnlineLogs.Text = lbl_1_OnlineLogs.Text & orderList & vbNewLine & notes & "Order ID#: " & theOrderID

                    ' Printing only happens after the label is complete, since
                    ' printThenSetAsPrinted prints the label's text.
                    If isPrinted = 0 Then
                        Me.printThenSetAsPrinted(1, theOrderID)
                    End If

                ElseIf x = theIndex_OnlineLogs + 1 Then
                    ' Slot 2 is built the same way as slot 1, from the next order after the start
                    ' index.
                    Dim isPrinted As Integer
                    Dim orderList As String = ""
                    Dim theOrderID As String = ""
                    Dim notes As String = String.Empty
                    For j As Integer = 0 To dt(x).Count - 1
                        Dim rec As New List(Of DTO.OnlineOrdering.onlineKitchenLogDTO)
                        rec = dt(x)
                        If j = 0 Then
                            lbl_inv_2_OnlineLogs.Text = "Online ID #:" & rec(0).onlineOrderIDProperty
                            lbl_2_OnlineLogs.Text = rec(0).t_etaProperty & vbNewLine & "=====================" & vbNewLine
                            lbl_sent_by_2_OnlineLogs.Text = rec(0).t_firstnameProperty
                            btnReprint_2_OnlineLogs.Enabled = True
                            lbl_time_2_OnlineLogs.Text = rec(0).t_onlineDateProperty
                            displayPrinter_OnlineLogs(rec(0).t_printerIDProperty, 2)
                            lbl_printer_id_2_OnlineLogs.Text = rec(0).t_printerIDProperty - 1

                            theOrderID = rec(0).onlineOrderIDProperty
                            isPrinted = rec(0).t_isPrintedProperty
                            idForBox2 = rec(0).onlineOrderIDProperty

                            If rec(0).t_notesProperty <> "" Then
                                note2 = "Notes: " & rec(0).t_notesProperty
                                notes = note2 & vbNewLine
                            End If
                        End If
                        orderList = orderList & rec(j).t_qtyProperty & "* " & rec(j).t_productProperty & vbNewLine & "      " & rec(j).t_productExtrasProperty & vbNewLine

                    Next

                    lbl_2_OnlineLogs.Text = lbl_2_OnlineLogs.Text & orderList & vbNewLine & notes & "Order ID#: " & theOrderID

                    If isPrinted = 0 Then
                        Me.printThenSetAsPrinted(2, theOrderID)
                    End If
                ElseIf x = theIndex_OnlineLogs + 2 Then
                    ' Slot 3, built like slot 1 from the order two past the start index.
                    Dim isPrinted As Integer
                    Dim orderList As String = ""
                    Dim theOrderID As String = ""
                    Dim notes As String = String.Empty
                    For j As Integer = 0 To dt(x).Count - 1
                        Dim rec As New List(Of DTO.OnlineOrdering.onlineKitchenLogDTO)
                        rec = dt(x)
                        If j = 0 Then
                            lbl_inv_3_OnlineLogs.Text = "Online ID #:" & rec(0).onlineOrderIDProperty
                            lbl_3_OnlineLogs.Text = rec(0).t_etaProperty & vbNewLine & "=====================" & vbNewLine
                            lbl_sent_by_3_OnlineLogs.Text = rec(0).t_firstnameProperty
                            btnReprint_3_OnlineLogs.Enabled = True
                            lbl_time_3_OnlineLogs.Text = rec(0).t_onlineDateProperty
                            displayPrinter_OnlineLogs(rec(0).t_printerIDProperty, 3)
                            lbl_printer_id_3_OnlineLogs.Text = rec(0).t_printerIDProperty - 1

                            theOrderID = rec(0).onlineOrderIDProperty
                            isPrinted = rec(0).t_isPrintedProperty
                            idForBox3 = rec(0).onlineOrderIDProperty
                            If rec(0).t_notesProperty <> "" Then
                                note3 = "Notes: " & rec(0).t_notesProperty
                                notes = note3 & vbNewLine
                            End If
                        End If
                        orderList = orderList & rec(j).t_qtyProperty & "* " & rec(j).t_productProperty & vbNewLine & "      " & rec(j).t_productExtrasProperty & vbNewLine

                    Next

                    lbl_3_OnlineLogs.Text = lbl_3_OnlineLogs.Text & orderList & vbNewLine & notes & "Order ID#: " & theOrderID

                    If isPrinted = 0 Then
                        Me.printThenSetAsPrinted(3, theOrderID)
                    End If
                ElseIf x = theIndex_OnlineLogs + 3 Then
                    ' Slot 4, built like slot 1 from the order three past the start index.
                    Dim isPrinted As Integer
                    Dim orderList As String = ""
                    Dim theOrderID As String = ""
                    Dim notes As String = String.Empty
                    For j As Integer = 0 To dt(x).Count - 1
                        Dim rec As New List(Of DTO.OnlineOrdering.onlineKitchenLogDTO)
                        rec = dt(x)
                        If j = 0 Then
                            lbl_inv_4_OnlineLogs.Text = "Online ID #:" & rec(0).onlineOrderIDProperty
                            lbl_4_OnlineLogs.Text = rec(0).t_etaProperty & vbNewLine & "=====================" & vbNewLine
                            lbl_sent_by_4_OnlineLogs.Text = rec(0).t_firstnameProperty
                            btnReprint_4_OnlineLogs.Enabled = True
                            lbl_time_4_OnlineLogs.Text = rec(0).t_onlineDateProperty
                            displayPrinter_OnlineLogs(rec(0).t_printerIDProperty, 4)
                            lbl_printer_id_4_OnlineLogs.Text = rec(0).t_printerIDProperty - 1

                            theOrderID = rec(0).onlineOrderIDProperty
                            isPrinted = rec(0).t_isPrintedProperty
                            idForBox4 = rec(0).onlineOrderIDProperty

                            If rec(0).t_notesProperty <> "" Then
                                note4 = "Notes: " & rec(0).t_notesProperty
                                notes = note4 & vbNewLine
                            End If
                        End If
                        orderList = orderList & rec(j).t_qtyProperty & "* " & rec(j).t_productProperty & vbNewLine & "      " & rec(j).t_productExtrasProperty & vbNewLine

                    Next

                    lbl_4_OnlineLogs.Text = lbl_4_OnlineLogs.Text & orderList & vbNewLine & notes & "Order ID#: " & theOrderID

                    If isPrinted = 0 Then
                        Me.printThenSetAsPrinted(4, theOrderID)
                    End If
                End If

            Next


        End If
    End Sub


    ''' <summary>
    ''' Empties the visible fields of all four slots and disables their reprint buttons; the hidden
    ''' printer-ID labels and idForBox fields are left as they were.
    ''' </summary>
    Public Sub resetScreen_OnlineLogs()

        ' Notes are cleared here so that a slot whose new order has no notes does not keep the old
        ' ones.
        note1 = ""
        note2 = ""
        note3 = ""
        note4 = ""
        lbl_inv_1_OnlineLogs.Text = ""
        lbl_1_OnlineLogs.Text = ""
        lbl_time_1_OnlineLogs.Text = ""
        lbl_sent_by_1_OnlineLogs.Text = ""
        lbl_printer_1_OnlineLogs.Text = ""
        btnReprint_1_OnlineLogs.Enabled = False

        lbl_inv_2_OnlineLogs.Text = ""
        lbl_2_OnlineLogs.Text = ""
        lbl_time_2_OnlineLogs.Text = ""
        lbl_sent_by_2_OnlineLogs.Text = ""
        lbl_printer_2_OnlineLogs.Text = ""
        btnReprint_2_OnlineLogs.Enabled = False

        lbl_inv_3_OnlineLogs.Text = ""
        lbl_3_OnlineLogs.Text = ""
        lbl_time_3_OnlineLogs.Text = ""
        lbl_sent_by_3_OnlineLogs.Text = ""
        lbl_printer_3_OnlineLogs.Text = ""
        btnReprint_3_OnlineLogs.Enabled = False

        lbl_inv_4_OnlineLogs.Text = ""
        lbl_4_OnlineLogs.Text = ""
        lbl_time_4_OnlineLogs.Text = ""
        lbl_sent_by_4_OnlineLogs.Text = ""
        lbl_printer_4_OnlineLogs.Text = ""
        btnReprint_4_OnlineLogs.Enabled = False


    End Sub


    ''' <summary>
    ''' Writes the printer's display name for slot fromBox, looked up from the stored printer index
    ''' minus one.
    ''' </summary>
    Public Sub displayPrinter_OnlineLogs(ByVal printerID As Integer, ByVal fromBox As Integer)
        Dim theLabel As New Label

        ' A fromBox outside 1-4 leaves theLabel as a new Label that is never shown, so nothing on
        ' screen changes.
        If fromBox = 1 Then
            theLabel = lbl_printer_1_OnlineLogs
        ElseIf fromBox = 2 Then
            theLabel = lbl_printer_2_OnlineLogs
        ElseIf fromBox = 3 Then
            theLabel = lbl_printer_3_OnlineLogs
        ElseIf fromBox = 4 Then
            theLabel = lbl_printer_4_OnlineLogs
        End If


        ' printerID is ByVal; the slot's printer-ID label keeps the same shifted ID, which printing
        ' uses (-1, LOCAL, is the default printer).
        printerID = printerID - 1
        ' Worked case: a stored printer ID of 1 becomes 0 and shows the main printer name; 0
        ' becomes -1 and shows LOCAL; 4 becomes 3 and shows printer A. A shifted value below -1 or
        ' above 7 matches no case and leaves the label as the reset left it.
        Select Case printerID
            Case -1
                theLabel.Text = "LOCAL"
            Case 0
                theLabel.Text = optionsDTO.T_printerNameProperty
            Case 1
                theLabel.Text = optionsDTO.T_sentToPrinterBarProperty
            Case 2
                theLabel.Text = optionsDTO.T_sentToPrinterPizzaProperty

            'OTHERS
            Case 3
                ' Indexes 3 to 7 map in order to the extra printers A to E from the options.
                theLabel.Text = optionsDTO.t_printerAProperty
            Case 4
                theLabel.Text = optionsDTO.t_printerBProperty
            Case 5
                theLabel.Text = optionsDTO.t_printerCProperty
            Case 6
                theLabel.Text = optionsDTO.t_printerDProperty
            Case 7
                theLabel.Text = optionsDTO.t_printerEProperty
        End Select

    End Sub

    ''' <summary>
    ''' Prints the body of slot theIndex on that slot's printer, then marks the order as printed so
    ''' the next refresh does not print it again.
    ''' </summary>
    Public Sub printThenSetAsPrinted(ByVal theIndex As Integer, ByVal orderID As Integer)
        Dim daoObject As New DAO.OnlineOrdering.onlineOrderingDAOImpl
        ' Each branch reads its slot's printer-ID label, set by doRefresh_OnlineLogs, and turns
        ' that text back into an Integer.
        If theIndex = 1 Then
            Dim theLabel As New Label
            Dim thePrinterID As Integer = lbl_printer_id_1_OnlineLogs.Text
            theLabel = lbl_1_OnlineLogs

            Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

            Dim r As New DTO.Printing.printOrderSmallDTO
            ' The order ID goes in the ServerBy field, and the print time goes in the notes field.
            r.ServerByProperty = orderID 'Free comment field to use
            ' "HH:mm tt" gives a 24-hour time with an AM/PM marker, e.g. 14:05 PM.
            r.T_notesProperty = "Printed: " & Now.ToString("HH:mm tt")
            r.LineGapProperty = ""
            ' The label's line breaks become the literal two characters \r\n and each single quote
            ' is doubled before the text goes to the print layer.
            r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''")
            r.T_dateProperty = ""
            printList.Add(r)

            ' The list is set on shared print state before printReceipt_Kitchen, which prints from
            ' it; reversing these two steps would print an earlier list.
            Common.doPrint.printReceipt_DTO = printList
            Common.doPrint.printReceipt_Kitchen(thePrinterID)


        ElseIf theIndex = 2 Then
            Dim theLabel As New Label
            Dim thePrinterID As Integer = lbl_printer_id_2_OnlineLogs.Text
            theLabel = lbl_2_OnlineLogs


            Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

            Dim r As New DTO.Printing.printOrderSmallDTO
            r.ServerByProperty = orderID 'Free comment field to use
            r.T_notesProperty = "Printed: " & Now.ToString("HH:mm tt")
            r.LineGapProperty = ""
            r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''")
            r.T_dateProperty = ""
            printList.Add(r)

            Common.doPrint.printReceipt_DTO = printList
            Common.doPrint.printReceipt_Kitchen(thePrinterID)
        ElseIf theIndex = 3 Then
            Dim theLabel As New Label
            Dim thePrinterID As Integer = lbl_printer_id_3_OnlineLogs.Text
            theLabel = lbl_3_OnlineLogs

            Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

            Dim r As New DTO.Printing.printOrderSmallDTO
            r.ServerByProperty = orderID 'Free comment field to use
            r.T_notesProperty = "Printed: " & Now.ToString("HH:mm tt")
            r.LineGapProperty = ""
            r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''")
            r.T_dateProperty = ""
            printList.Add(r)

            Common.doPrint.printReceipt_DTO = printList
            Common.doPrint.printReceipt_Kitchen(thePrinterID)
        ElseIf theIndex = 4 Then
            Dim theLabel As New Label
            Dim thePrinterID As Integer = lbl_printer_id_4_OnlineLogs.Text
            theLabel = lbl_4_OnlineLogs

            Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

            Dim r As New DTO.Printing.printOrderSmallDTO
            r.ServerByProperty = orderID 'Free comment field to use
            r.T_notesProperty = "Printed: " & Now.ToString("HH:mm tt")
            r.LineGapProperty = ""
            r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''")
            r.T_dateProperty = ""
            printList.Add(r)

            Common.doPrint.printReceipt_DTO = printList
            Common.doPrint.printReceipt_Kitchen(thePrinterID)
        End If
        ' Runs after the print call, so if printing throws, the order is not flagged and the next
        ' refresh tries again; a theIndex outside 1-4 prints nothing but still flags the order.
        daoObject.setOrderAsPrinted(orderID)
    End Sub

    ''' <summary>
    ''' Manual refresh: goes back to the first order, fetches new orders, then redraws, so slot 1
    ''' always shows the first entry of the new list.
    ''' </summary>
    Private Sub btnRefresh_OnlineLogs_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh_OnlineLogs.Click
        ' While barcode mode is on, the click does nothing apart from showing the barcode error
        ' when enterKeyPressed returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        theIndex_OnlineLogs = 0

        Dim daoObject As New DAO.OnlineOrdering.onlineOrderingDAOImpl
        'Add the newest
        daoObject.downloadNewOrders()
        Me.doRefresh_OnlineLogs()
    End Sub


    ''' <summary>
    ''' Reprints slot 1 after confirmation. Unlike the automatic print, it records the staff name
    ''' and it does not change the printed flag.
    ''' </summary>
    Private Sub btnReprint_1_OnlineLogs_Click(sender As System.Object, e As System.EventArgs) Handles btnReprint_1_OnlineLogs.Click
        ' Same barcode guard as the refresh button.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' The panel is disabled while the modal confirmation is open and enabled again once it
        ' closes, whatever the answer.
        xPanel_OnlineLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_1_OnlineLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_OnlineLogs.Enabled = True

        ' A returnClick of 2 cancels; any other value goes on to print.
        If frmError.returnClick = 2 Then
            Exit Sub
        End If

        Dim theLabel As New Label
        ' The dialog showed the printer's display name, but the print goes to the shifted ID
        ' stored in the hidden label.
        Dim thePrinterID As Integer = lbl_printer_id_1_OnlineLogs.Text
        theLabel = lbl_1_OnlineLogs

        Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

        Dim r As New DTO.Printing.printOrderSmallDTO
        r.ServerByProperty = "Reprinted by: " & theStaffName & "" 'Free comment field to use
        r.T_notesProperty = "Reprinted: " & Now.ToString("HH:mm tt")
        r.LineGapProperty = ""
        ' Same flattening as the automatic print, plus one more \r\n at the end of the text.
        r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''") & "\r\n"
        ' The notes are already in the label body.
        r.T_dateProperty = ""
        printList.Add(r)

        Common.doPrint.printReceipt_DTO = printList
        Common.doPrint.printReceipt_Kitchen(thePrinterID)
    End Sub
    ''' <summary>
    ''' Same reprint flow as slot 1, using slot 2's label and printer ID.
    ''' </summary>
    Private Sub btnReprint_2_OnlineLogs_Click(sender As System.Object, e As System.EventArgs) Handles btnReprint_2_OnlineLogs.Click
        ' Same guard, confirmation and print steps as slot 1, all using the slot 2 controls.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_OnlineLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_2_OnlineLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_OnlineLogs.Enabled = True

        If frmError.returnClick = 2 Then
            Exit Sub
        End If
        Dim theLabel As New Label
        Dim thePrinterID As Integer = lbl_printer_id_2_OnlineLogs.Text
        theLabel = lbl_2_OnlineLogs

        Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

        Dim r As New DTO.Printing.printOrderSmallDTO
        r.ServerByProperty = "Reprinted by: " & theStaffName & "" 'Free comment field to use
        r.T_notesProperty = "Reprinted: " & Now.ToString("HH:mm tt")
        r.LineGapProperty = ""
        r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''") & "\r\n"
        r.T_dateProperty = ""
        printList.Add(r)

        Common.doPrint.printReceipt_DTO = printList
        Common.doPrint.printReceipt_Kitchen(thePrinterID)
    End Sub
    ''' <summary>
    ''' Same reprint flow as slot 1, using slot 3's label and printer ID.
    ''' </summary>
    Private Sub btnReprint_3_OnlineLogs_Click(sender As System.Object, e As System.EventArgs) Handles btnReprint_3_OnlineLogs.Click
        ' Same guard, confirmation and print steps as slot 1, all using the slot 3 controls.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_OnlineLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_3_OnlineLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_OnlineLogs.Enabled = True

        If frmError.returnClick = 2 Then
            Exit Sub
        End If
        Dim theLabel As New Label
        Dim thePrinterID As Integer = lbl_printer_id_3_OnlineLogs.Text
        theLabel = lbl_3_OnlineLogs

        Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)

        Dim r As New DTO.Printing.printOrderSmallDTO
        r.ServerByProperty = "Reprinted by: " & theStaffName & "" 'Free comment field to use
        r.T_notesProperty = "Reprinted: " & Now.ToString("HH:mm tt")
        r.LineGapProperty = ""
        r.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''") & "\r\n"
        r.T_dateProperty = ""
        printList.Add(r)

        Common.doPrint.printReceipt_DTO = printList
        Common.doPrint.printReceipt_Kitchen(thePrinterID)
    End Sub

#End Region


End Class
