' Shows the kitchen print log in four fixed slots and lets staff reprint any one slot to the
' printer it was first sent to, with a separate pair of routines that open and close the
' online-ordering panel. doRefresh_PrinterLogs fetches records from the kitchen display DAO,
' starting from theIndex_PrinterLogs, after resetScreen_PrinterLogs has blanked the slots. It
' fills each slot's text, invoice, time and staff labels, a printer-name label (via
' displayPrinter_PrinterLogs) and a hidden printer-id label. The reprint handlers later read that
' printer-id label back, so a slot must be filled before its reprint button is enabled. Every
' click handler first checks barcodeFlag and does nothing else while it is 1.
Imports JALRATIX.UI
Imports JALRATIX.DAO
Imports JALRATIX.DAO.KitchenDisplay
Imports JALRATIX.Common
Imports JALRATIX.DTO
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.Printing
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable"

    'List
    Dim theIndex_OnlineLogs As Integer

#End Region

#Region "Controls"

#End Region

#Region "PrinterLogs"

    Private Sub btnRefresh_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh_PrinterLogs.Click
        ' While barcodeFlag is 1 the click is swallowed; the barcode error is shown only when
        ' enterKeyPressed() also returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Passing 0 asks the DAO for the starting page; the refresh then overwrites the index with
        ' the first record's ID.
        theIndex_PrinterLogs = 0 'reset the list counter
        doRefresh_PrinterLogs()
    End Sub
    ''' <summary>
    ''' Fills up to four slots from one DAO call; any records beyond the fourth are ignored, and
    ''' with an empty result every slot stays blank and every reprint button stays disabled.
    ''' </summary>
    Public Sub doRefresh_PrinterLogs()
        lblTimeNow_PrinterLogs.Text = Now.ToString("HH:mm tt")
        resetScreen_PrinterLogs()
        Dim kitchenDAO As New kitchenDisplayDAOImpl
        Dim data As New List(Of kitchenDisplayGetDTO)
        ' The index is read here and then replaced inside the loop, so the paging buttons always
        ' work relative to the ID of the record shown in slot 1.
        data = kitchenDAO.getKitchenDisplay(theIndex_PrinterLogs, "")
        For i = 1 To data.Count
            If i = 1 Then
                ' Only slot 1 updates the paging index, e.g. a first record with ID 120 leaves
                ' theIndex_PrinterLogs at 120 for the Next/Previous arithmetic.
                theIndex_PrinterLogs = data(i - 1).IDProperty
                ' The stored order items hold literal "\r\n" text rather than real line breaks, so
                ' they are expanded to vbNewLine for display; the reprint handlers convert them
                ' back.
                lbl_1_PrinterLogs.Text = data(i - 1).tableNameProperty & vbNewLine & _
                                        "=====================" & vbNewLine & _
                                        data(i - 1).orderItemsProperty.ToString.Replace("\r\n", vbNewLine) & vbNewLine & _
                                        data(i - 1).dateSentProperty
                lbl_inv_1_PrinterLogs.Text = "#" & data(i - 1).orderIDProperty
                lbl_time_1_PrinterLogs.Text = data(i - 1).dateNowProperty.ToString("HH:mm tt")
                lbl_sent_by_1_PrinterLogs.Text = data(i - 1).staffNameProperty
                ' Chooses the printer-name label for slot 1 and maps the kitchen number to a
                ' configured printer name.
                displayPrinter_PrinterLogs(data(i - 1).kitchenNumberProperty, 1)
                btnReprint_1_PrinterLogs.Enabled = True

                ' The raw kitchen number kept here, not the display name, is what the reprint
                ' button sends to the printer.
                lbl_printer_id_1_PrinterLogs.Text = data(i - 1).kitchenNumberProperty

                'reformat lbl_1_PrinterLogs
                If Not lbl_1_PrinterLogs.Text.Contains("==============" & vbNewLine & vbNewLine) Then
                    ' The 21-character separator ends in the 14-'=' pattern, so this inserts one
                    ' blank line after it, e.g. "=====================\r\n2x Soup" becomes
                    ' "=====================\r\n\r\n2x Soup"; the Contains check stops a second
                    ' blank line being added if the text already has one.
                    lbl_1_PrinterLogs.Text = lbl_1_PrinterLogs.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
                End If
            ElseIf i = 2 Then
                ' Slots 2 to 4 repeat the slot 1 layout but leave the paging index untouched.
                lbl_2_PrinterLogs.Text = data(i - 1).tableNameProperty & vbNewLine & _
                                        "=====================" & vbNewLine & _
                                        data(i - 1).orderItemsProperty.ToString.Replace("\r\n", vbNewLine) & vbNewLine & _
                                        data(i - 1).dateSentProperty
                lbl_inv_2_PrinterLogs.Text = "#" & data(i - 1).orderIDProperty
                lbl_time_2_PrinterLogs.Text = data(i - 1).dateNowProperty.ToString("HH:mm tt")
                lbl_sent_by_2_PrinterLogs.Text = data(i - 1).staffNameProperty
                displayPrinter_PrinterLogs(data(i - 1).kitchenNumberProperty, 2)
                btnReprint_2_PrinterLogs.Enabled = True

                lbl_printer_id_2_PrinterLogs.Text = data(i - 1).kitchenNumberProperty

                'reformat lbl_2_PrinterLogs
                If Not lbl_2_PrinterLogs.Text.Contains("==============" & vbNewLine & vbNewLine) Then
                    lbl_2_PrinterLogs.Text = lbl_2_PrinterLogs.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
                End If
            ElseIf i = 3 Then
                lbl_3_PrinterLogs.Text = data(i - 1).tableNameProperty & vbNewLine & _
                                        "=====================" & vbNewLine & _
                                        data(i - 1).orderItemsProperty.ToString.Replace("\r\n", vbNewLine) & vbNewLine & _
                                        data(i - 1).dateSentProperty
                lbl_inv_3_PrinterLogs.Text = "#" & data(i - 1).orderIDProperty
                lbl_time_3_PrinterLogs.Text = data(i - 1).dateNowProperty.ToString("HH:mm tt")
                lbl_sent_by_3_PrinterLogs.Text = data(i - 1).staffNameProperty
                displayPrinter_PrinterLogs(data(i - 1).kitchenNumberProperty, 3)
                btnReprint_3_PrinterLogs.Enabled = True

                lbl_printer_id_3_PrinterLogs.Text = data(i - 1).kitchenNumberProperty

                'reformat lbl_3_PrinterLogs
                If Not lbl_3_PrinterLogs.Text.Contains("==============" & vbNewLine & vbNewLine) Then
                    lbl_3_PrinterLogs.Text = lbl_3_PrinterLogs.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
                End If
            ElseIf i = 4 Then
                lbl_4_PrinterLogs.Text = data(i - 1).tableNameProperty & vbNewLine & _
                                        "=====================" & vbNewLine & _
                                        data(i - 1).orderItemsProperty.ToString.Replace("\r\n", vbNewLine) & vbNewLine & _
                                        data(i - 1).dateSentProperty
                lbl_inv_4_PrinterLogs.Text = "#" & data(i - 1).orderIDProperty
                lbl_time_4_PrinterLogs.Text = data(i - 1).dateNowProperty.ToString("HH:mm tt")
                lbl_sent_by_4_PrinterLogs.Text = data(i - 1).staffNameProperty
                displayPrinter_PrinterLogs(data(i - 1).kitchenNumberProperty, 4)
                btnReprint_4_PrinterLogs.Enabled = True

                lbl_printer_id_4_PrinterLogs.Text = data(i - 1).kitchenNumberProperty

                'reformat lbl_4_PrinterLogs
                If Not lbl_4_PrinterLogs.Text.Contains("==============" & vbNewLine & vbNewLine) Then
                    lbl_4_PrinterLogs.Text = lbl_4_PrinterLogs.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Blanks every visible label in the four slots and disables their reprint buttons, so slots
    ''' with no record after a refresh show nothing and cannot be reprinted.
    ''' </summary>
    Public Sub resetScreen_PrinterLogs()
        lbl_inv_1_PrinterLogs.Text = ""
        lbl_1_PrinterLogs.Text = ""
        lbl_time_1_PrinterLogs.Text = ""
        lbl_sent_by_1_PrinterLogs.Text = ""
        lbl_printer_1_PrinterLogs.Text = ""
        btnReprint_1_PrinterLogs.Enabled = False

        lbl_inv_2_PrinterLogs.Text = ""
        lbl_2_PrinterLogs.Text = ""
        lbl_time_2_PrinterLogs.Text = ""
        lbl_sent_by_2_PrinterLogs.Text = ""
        lbl_printer_2_PrinterLogs.Text = ""
        btnReprint_2_PrinterLogs.Enabled = False

        lbl_inv_3_PrinterLogs.Text = ""
        lbl_3_PrinterLogs.Text = ""
        lbl_time_3_PrinterLogs.Text = ""
        lbl_sent_by_3_PrinterLogs.Text = ""
        lbl_printer_3_PrinterLogs.Text = ""
        btnReprint_3_PrinterLogs.Enabled = False

        lbl_inv_4_PrinterLogs.Text = ""
        lbl_4_PrinterLogs.Text = ""
        lbl_time_4_PrinterLogs.Text = ""
        lbl_sent_by_4_PrinterLogs.Text = ""
        lbl_printer_4_PrinterLogs.Text = ""
        btnReprint_4_PrinterLogs.Enabled = False
    End Sub
    ''' <summary>
    ''' printerID is the kitchen number from the log record (0 to 7); fromBox picks which slot's
    ''' printer label receives the name.
    ''' </summary>
    Public Sub displayPrinter_PrinterLogs(ByVal printerID As Integer, ByVal fromBox As Integer)
        ' If fromBox is outside 1 to 4, the text goes to this new label, which is on no form, so
        ' nothing visible changes.
        Dim printerLabel As New Label
        If fromBox = 1 Then
            printerLabel = lbl_printer_1_PrinterLogs
        ElseIf fromBox = 2 Then
            printerLabel = lbl_printer_2_PrinterLogs
        ElseIf fromBox = 3 Then
            printerLabel = lbl_printer_3_PrinterLogs
        ElseIf fromBox = 4 Then
            printerLabel = lbl_printer_4_PrinterLogs
        End If

        ' Kitchen numbers outside 0 to 7 match no case and leave the label as
        ' resetScreen_PrinterLogs left it, empty.
        Select Case printerID
            Case 0
                printerLabel.Text = optionsDTO.T_printerNameProperty
            Case 1
                printerLabel.Text = optionsDTO.T_sentToPrinterBarProperty
            Case 2
                printerLabel.Text = optionsDTO.T_sentToPrinterPizzaProperty
            Case 3
                printerLabel.Text = optionsDTO.t_printerAProperty
            Case 4
                printerLabel.Text = optionsDTO.t_printerBProperty
            Case 5
                printerLabel.Text = optionsDTO.t_printerCProperty
            Case 6
                printerLabel.Text = optionsDTO.t_printerDProperty
            Case 7
                printerLabel.Text = optionsDTO.t_printerEProperty
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds a one-entry print job from the slot's displayed text and sends it to the slot's
    ''' original kitchen printer after the user confirms.
    ''' </summary>
    Private Sub btnReprint_1_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint_1_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' The panel is disabled while the modal confirmation is open and re-enabled once it
        ' closes, whatever the user chose.
        xPanel_PrinterLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_1_PrinterLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_PrinterLogs.Enabled = True

        ' A returnClick of 2 means the user declined, so nothing is printed.
        If frmError.returnClick = 2 Then Exit Sub

        Dim toPrinterID As Integer
        Dim theLabelPrint As New Label
        ' The hidden label's text is converted implicitly to Integer here; it holds the kitchen
        ' number written during the refresh.
        toPrinterID = lbl_printer_id_1_PrinterLogs.Text
        theLabelPrint = lbl_1_PrinterLogs

        Dim printKitchenList As New List(Of printOrderSmallDTO)
        Dim aKitchenOrder As New printOrderSmallDTO
        aKitchenOrder.ServerByProperty = "Reprinted by: " & theStaffName & ""
        aKitchenOrder.T_notesProperty = "Reprinted @: " & Now.ToString("HH:mm tt")
        aKitchenOrder.LineGapProperty = ""
        ' Turns real line breaks back into literal "\r\n" text, the same form the log stores,
        ' including the blank line added after the separator.
        aKitchenOrder.TheLineProperty = theLabelPrint.Text.Replace(vbNewLine, "\r\n")
        aKitchenOrder.T_dateProperty = ""
        printKitchenList.Add(aKitchenOrder)
        ' Common.doPrint is shared state: the DTO list must be assigned before
        ' printReceipt_Kitchen is called, because the call takes no job argument.
        Common.doPrint.printReceipt_DTO = printKitchenList
        Common.doPrint.printReceipt_Kitchen(toPrinterID)
    End Sub
    ''' <summary>
    ''' Same reprint flow as slot 1, reading slot 2's labels.
    ''' </summary>
    Private Sub btnReprint_2_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint_2_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_PrinterLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_2_PrinterLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_PrinterLogs.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim toPrinterID As Integer
        Dim theLabelPrint As New Label
        toPrinterID = lbl_printer_id_2_PrinterLogs.Text
        theLabelPrint = lbl_2_PrinterLogs

        Dim printKitchenList As New List(Of printOrderSmallDTO)
        Dim aKitchenOrder As New printOrderSmallDTO
        aKitchenOrder.ServerByProperty = "Reprinted by: " & theStaffName & ""
        aKitchenOrder.T_notesProperty = "Reprinted @: " & Now.ToString("HH:mm tt")
        aKitchenOrder.LineGapProperty = ""
        aKitchenOrder.TheLineProperty = theLabelPrint.Text.Replace(vbNewLine, "\r\n")
        aKitchenOrder.T_dateProperty = ""
        printKitchenList.Add(aKitchenOrder)
        Common.doPrint.printReceipt_DTO = printKitchenList
        Common.doPrint.printReceipt_Kitchen(toPrinterID)
    End Sub
    ''' <summary>
    ''' Same reprint flow as slot 1, reading slot 3's labels.
    ''' </summary>
    Private Sub btnReprint_3_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint_3_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_PrinterLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_3_PrinterLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_PrinterLogs.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim toPrinterID As Integer
        Dim theLabelPrint As New Label
        toPrinterID = lbl_printer_id_3_PrinterLogs.Text
        theLabelPrint = lbl_3_PrinterLogs

        Dim printKitchenList As New List(Of printOrderSmallDTO)
        Dim aKitchenOrder As New printOrderSmallDTO
        aKitchenOrder.ServerByProperty = "Reprinted by: " & theStaffName & ""
        aKitchenOrder.T_notesProperty = "Reprinted @: " & Now.ToString("HH:mm tt")
        aKitchenOrder.LineGapProperty = ""
        aKitchenOrder.TheLineProperty = theLabelPrint.Text.Replace(vbNewLine, "\r\n")
        aKitchenOrder.T_dateProperty = ""
        printKitchenList.Add(aKitchenOrder)
        Common.doPrint.printReceipt_DTO = printKitchenList
        Common.doPrint.printReceipt_Kitchen(toPrinterID)
    End Sub
    ''' <summary>
    ''' Same reprint flow as slot 1, reading slot 4's labels.
    ''' </summary>
    Private Sub btnReprint_4_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint_4_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_PrinterLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_4_PrinterLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_PrinterLogs.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim toPrinterID As Integer
        Dim theLabelPrint As New Label
        toPrinterID = lbl_printer_id_4_PrinterLogs.Text
        theLabelPrint = lbl_4_PrinterLogs

        Dim printKitchenList As New List(Of printOrderSmallDTO)
        Dim aKitchenOrder As New printOrderSmallDTO
        aKitchenOrder.ServerByProperty = "Reprinted by: " & theStaffName & ""
        aKitchenOrder.T_notesProperty = "Reprinted @: " & Now.ToString("HH:mm tt")
        aKitchenOrder.LineGapProperty = ""
        aKitchenOrder.TheLineProperty = theLabelPrint.Text.Replace(vbNewLine, "\r\n")
        aKitchenOrder.T_dateProperty = ""
        printKitchenList.Add(aKitchenOrder)
        Common.doPrint.printReceipt_DTO = printKitchenList
        Common.doPrint.printReceipt_Kitchen(toPrinterID)
    End Sub

    ''' <summary>
    ''' Moves the paging index down by 3 from the ID shown in slot 1, e.g. 120 becomes 117, then
    ''' refetches.
    ''' </summary>
    Private Sub btnNext_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' An empty slot 4 means the current page had fewer than four records, so paging forward is
        ' refused.
        If btnReprint_4_PrinterLogs.Enabled = False Then Exit Sub

        theIndex_PrinterLogs = theIndex_PrinterLogs - 3
        doRefresh_PrinterLogs()
    End Sub
    ''' <summary>
    ''' Moves the paging index up by 4 from the slot 1 ID, e.g. 120 becomes 124, then refetches.
    ''' </summary>
    Private Sub btnPrevious_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        theIndex_PrinterLogs = theIndex_PrinterLogs + 4
        doRefresh_PrinterLogs()
    End Sub
    ''' <summary>
    ''' Returns to the same starting page as the Refresh button by resetting the index to 0.
    ''' </summary>
    Private Sub btnFirst_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        theIndex_PrinterLogs = 0
        doRefresh_PrinterLogs()
    End Sub

    ''' <summary>
    ''' Closes the printer-log panel through doHidePrinterLogs, subject to the same barcode guard as
    ''' the other buttons.
    ''' </summary>
    Private Sub btnClose_PrinterLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose_PrinterLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        doHidePrinterLogs()
    End Sub

#End Region

#Region "Online Ordering"

    ''' <summary>
    ''' Opens the online-ordering log as a modal-like overlay: the main panel is locked until
    ''' doHideOnlineOrderingLogs runs.
    ''' </summary>
    Public Sub doLoadOnlineOrdering()
        xPanel_Main.Enabled = False
        ' The panel is shown and hidden by moving it, so this on-screen position must pair with
        ' the off-screen one used when hiding.
        xPanel_OnlineLogs.Location = New Point(147, 68)

        theIndex_OnlineLogs = 0 'reset the list counter
        doRefresh_OnlineLogs()
    End Sub
    ''' <summary>
    ''' Undoes doLoadOnlineOrdering by unlocking the main panel and moving the online log out of
    ''' view.
    ''' </summary>
    Public Sub doHideOnlineOrderingLogs()
        xPanel_Main.Enabled = True
        ' Moving the panel to (5000, 5000) puts it far outside the form, which hides it while
        ' keeping it loaded.
        xPanel_OnlineLogs.Location = New Point(5000, 5000)

        xPanel_Main.Enabled = True
    End Sub

#End Region

End Class
