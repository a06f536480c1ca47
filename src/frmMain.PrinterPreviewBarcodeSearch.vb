' Runs four overlay panels on the main form: online-order logs, a four-slot kitchen printer
' preview, a barcode product search and the start of a discount keypad. Each overlay is shown by
' moving its panel to (147, 68) and disabling xPanel_Main, and hidden by moving it to (5000, 5000)
' and re-enabling xPanel_Main, so every show must be paired with its hide or the main panel stays
' locked. Almost every handler first checks the shared barcodeFlag and ignores the click while it
' is 1. Most state lives in form-level fields (boxID, theIndex_OnlineLogs, theBarcodeProduct, the
' *_Discount fields) that other partial-class code reads.
Imports JALRATIX.Common
Imports JALRATIX.DTO.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Online Logs"

    Private Sub btnReprint_4_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint_4_OnlineLogs.Click
        ' While barcodeFlag is 1 the click is dropped; an error is shown only when enterKeyPressed
        ' reports 1. The same guard opens nearly every handler below, so a click never acts while
        ' the flag is set.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' The logs panel is disabled while the modal confirmation is open and re-enabled after it,
        ' whatever the answer; a returnClick of 2 abandons the reprint.
        xPanel_OnlineLogs.Enabled = False
        frmError.lblError.Text = "You are about to resend this order to the " & lbl_printer_4_OnlineLogs.Text & " Printer." & vbNewLine & "Are you sure?"
        frmError.ShowDialog()
        xPanel_OnlineLogs.Enabled = True
        If frmError.returnClick = 2 Then
            Exit Sub
        End If

        Dim printerID As New Integer
        Dim theLabel As New Label

        ' CInt throws on non-numeric text, so the hidden printer-id label must hold a number
        ' before this button can be used.
        printerID = CInt(lbl_printer_id_4_OnlineLogs.Text)
        theLabel = lbl_4_OnlineLogs

        Dim theList As New List(Of printOrderSmallDTO)
        Dim orderTmp As New printOrderSmallDTO
        orderTmp.ServerByProperty = "Reprinted by: " & theStaffName & ""
        orderTmp.T_notesProperty = "Reprinted: " & Now.ToString("HH:mm tt")
        orderTmp.LineGapProperty = ""
        ' The receipt text is flattened into one string: each real line break becomes the literal
        ' four characters \r\n, each apostrophe is doubled, and a final \r\n closes the block. For
        ' example, "Fish" + newline + "Bob's" becomes "Fish\r\nBob''s\r\n".
        orderTmp.TheLineProperty = theLabel.Text.Replace(vbNewLine, "\r\n").Replace("'", "''") & "\r\n"
        orderTmp.T_dateProperty = note4
        theList.Add(orderTmp)
        ' The list is handed over through a shared property, so it must be assigned before
        ' printReceipt_Kitchen is called; otherwise the kitchen print uses whatever list was set
        ' last.
        Common.doPrint.printReceipt_DTO = theList
        Common.doPrint.printReceipt_Kitchen(printerID)

    End Sub

    Private Sub btnPrint_4_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_4_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' Passes this box's order id to sendSMS and then disables the button, so the same box
        ' cannot trigger it again until other code re-enables it. Boxes 1 to 3 below follow the
        ' same pattern with their own id field.
        sendSMS(idForBox4)
        btnPrint_4_OnlineLogs.Enabled = False
    End Sub

    Private Sub btnPrint_3_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_3_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        sendSMS(idForBox3)
        btnPrint_3_OnlineLogs.Enabled = False
    End Sub

    Private Sub btnPrint_2_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_2_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        sendSMS(idForBox2)
        btnPrint_2_OnlineLogs.Enabled = False
    End Sub

    Private Sub btnPrint_1_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_1_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        sendSMS(idForBox1)
        btnPrint_1_OnlineLogs.Enabled = False
    End Sub

    Private Sub btnPrintOrder_4_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOrder_4_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If


        ' doLoadPayiTakeOut takes no argument, so the shared boxID field is the only shown channel
        ' for which box was picked; it has to be set before the call.
        boxID = idForBox4
        doLoadPayiTakeOut()

    End Sub

    Private Sub btnPrintOrder_3_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOrder_3_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        boxID = idForBox3
        doLoadPayiTakeOut()

    End Sub

    Private Sub btnPrintOrder_2_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOrder_2_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        boxID = idForBox2
        doLoadPayiTakeOut()
    End Sub

    Private Sub btnPrintOrder_1_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOrder_1_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        boxID = idForBox1
        doLoadPayiTakeOut()
    End Sub

    Private Sub btnNext_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' Paging forward is allowed only while the fourth slot's reprint button is enabled, so
        ' whatever code enables that button decides whether Next can move.
        If btnReprint_4_OnlineLogs.Enabled = False Then
            Exit Sub
        End If
        ' The index moves in steps of four, one page of four boxes; from 0 it goes to 4, then 8.
        theIndex_OnlineLogs = theIndex_OnlineLogs + 4
        doRefresh_OnlineLogs()
    End Sub

    Private Sub btnPrevious_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' The index never goes below zero: from 4 it returns to 0, and from 0 it stays at 0,
        ' though the page is still refreshed.
        If theIndex_OnlineLogs >= 4 Then
            theIndex_OnlineLogs = theIndex_OnlineLogs - 4
        End If
        doRefresh_OnlineLogs()
    End Sub

    Private Sub btnFirst_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        theIndex_OnlineLogs = 0
        doRefresh_OnlineLogs()
    End Sub

    Private Sub btnClose_OnlineLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose_OnlineLogs.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        doHideOnlineOrderingLogs()
    End Sub


    Private Sub lnkiTakeOut_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkiTakeOut.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Opens a fixed web page in the default browser through the shell; the next link handler
        ' does the same with another page.
        System.Diagnostics.Process.Start("http://itakeout.com.au/")
    End Sub

    Private Sub lnkiTakeOutSample_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkiTakeOutSample.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        System.Diagnostics.Process.Start("http://itakeout.com.au/order/itakeout-steakhouse-north-sydney/")
    End Sub

    Private Sub btnCloseiTakeOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseiTakeOut.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        doHideOnlineOrderingLogs()
    End Sub

    Public Sub sendSMS(ByVal orderID As Integer)
    End Sub

    Private Sub btnInviteSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInviteSMS.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' Only moves the logs panel off-screen before loading the invite screen; xPanel_Main is
        ' not re-enabled here.
        xPanel_OnlineLogs.Location = New Point(5000, 5000)
        doLoadSMSInvite()
    End Sub
#End Region

#Region "PRINTER TEMPORARY"
    Public Sub doLoadPrinterPreview()
        xPanel_Main.Enabled = False
        ' Refreshes right after showing the panel, so the four slots are rebuilt from
        ' allDTO_PrinterPreview each time the preview opens.
        xPanel_PrinterPreview.Location = New Point(147, 68)
        doRefresh_PrinterPreview()
    End Sub

    Public Sub doHidePrinterPreview()
        xPanel_PrinterPreview.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    Private Sub btnClose_PrinterPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose_PrinterPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        doHidePrinterPreview()
    End Sub

    Private Sub lbl_1_PrinterPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_1_PrinterPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Tidies the slot text for a message box: a line break followed by a space becomes a
        ' single space, joining continuation lines, and then each pair of line breaks becomes one.
        ' For example, "A" + newline + " B" becomes "A B". The second Replace runs in a single
        ' pass, so three breaks in a row become two. The other three slots do the same.
        MsgBox(lbl_1_PrinterPreview.Text.Replace(vbNewLine & " ", " ").Replace(vbNewLine & vbNewLine, vbNewLine))
    End Sub

    Private Sub lbl_2_PrinterPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_2_PrinterPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        MsgBox(lbl_2_PrinterPreview.Text.Replace(vbNewLine & " ", " ").Replace(vbNewLine & vbNewLine, vbNewLine))
    End Sub

    Private Sub lbl_3_PrinterPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_3_PrinterPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        MsgBox(lbl_3_PrinterPreview.Text.Replace(vbNewLine & " ", " ").Replace(vbNewLine & vbNewLine, vbNewLine))
    End Sub

    Private Sub lbl_4_PrinterPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_4_PrinterPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        MsgBox(lbl_4_PrinterPreview.Text.Replace(vbNewLine & " ", " ").Replace(vbNewLine & vbNewLine, vbNewLine))
    End Sub

    Public Sub doRefresh_PrinterPreview()

        ' Every label is blanked first, so a slot whose order text is empty stays blank rather
        ' than keeping the previous refresh's contents.
        resetScreen_PrinterPreview()

        ' Reads items 0 to 3 directly, so allDTO_PrinterPreview must hold at least four entries or
        ' Item throws.
        If allDTO_PrinterPreview.Item(0).orderItemsProperty <> "" Then
            ' ToUpper also turns the literal \r\n markers into \R\N, which is why the upper-case
            ' form is replaced. For example, "2 x fish\r\nchips" becomes "2 X FISH" and "CHIPS" on
            ' separate lines. The "HH:mm tt" format gives a 24-hour time with an AM/PM marker,
            ' such as "14:05 PM".
            lbl_1_PrinterPreview.Text = allDTO_PrinterPreview.Item(0).tableNameProperty & vbNewLine & "=====================" & vbNewLine & allDTO_PrinterPreview.Item(0).orderItemsProperty.ToUpper.ToString.Replace("\R\N", vbNewLine)
            lbl_inv_1_PrinterPreview.Text = "N/A"
            lbl_time_1_PrinterPreview.Text = allDTO_PrinterPreview.Item(0).dateNowProperty.ToString("HH:mm tt")
            lbl_sent_by_1_PrinterPreview.Text = allDTO_PrinterPreview.Item(0).staffNameProperty
            displayPrinter_PrinterPreview(allDTO_PrinterPreview.Item(0).t_monitorProperty, 1)
            ' The 21-character bar ends in fourteen '=' followed by a line break, so this check
            ' and Replace insert a blank line under the header unless one is already there. For
            ' example, "T5", bar, "2 X FISH" becomes "T5", bar, blank line, "2 X FISH". Any other
            ' run of fourteen or more '=' in the items that ends a line also gets a blank line
            ' after it.
            If lbl_1_PrinterPreview.Text.Contains("==============" & vbNewLine & vbNewLine) = False Then
                lbl_1_PrinterPreview.Text = lbl_1_PrinterPreview.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
            End If
        End If

        If allDTO_PrinterPreview.Item(1).orderItemsProperty <> "" Then
            lbl_2_PrinterPreview.Text = allDTO_PrinterPreview.Item(1).tableNameProperty & vbNewLine & "=====================" & vbNewLine & allDTO_PrinterPreview.Item(1).orderItemsProperty.ToUpper.ToString.Replace("\R\N", vbNewLine)
            lbl_inv_2_PrinterPreview.Text = "N/A"
            lbl_time_2_PrinterPreview.Text = allDTO_PrinterPreview.Item(1).dateNowProperty.ToString("HH:mm tt")
            lbl_sent_by_2_PrinterPreview.Text = allDTO_PrinterPreview.Item(1).staffNameProperty
            displayPrinter_PrinterPreview(allDTO_PrinterPreview.Item(1).t_monitorProperty, 2)
            If lbl_2_PrinterPreview.Text.Contains("==============" & vbNewLine & vbNewLine) = False Then
                lbl_2_PrinterPreview.Text = lbl_2_PrinterPreview.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
            End If
        End If

        If allDTO_PrinterPreview.Item(2).orderItemsProperty <> "" Then
            lbl_3_PrinterPreview.Text = allDTO_PrinterPreview.Item(2).tableNameProperty & vbNewLine & "=====================" & vbNewLine & allDTO_PrinterPreview.Item(2).orderItemsProperty.ToUpper.ToString.Replace("\R\N", vbNewLine)
            lbl_inv_3_PrinterPreview.Text = "N/A"
            lbl_time_3_PrinterPreview.Text = allDTO_PrinterPreview.Item(2).dateNowProperty.ToString("HH:mm tt")
            lbl_sent_by_3_PrinterPreview.Text = allDTO_PrinterPreview.Item(2).staffNameProperty
            displayPrinter_PrinterPreview(allDTO_PrinterPreview.Item(2).t_monitorProperty, 3)
            If lbl_3_PrinterPreview.Text.Contains("==============" & vbNewLine & vbNewLine) = False Then
                lbl_3_PrinterPreview.Text = lbl_3_PrinterPreview.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
            End If
        End If

        If allDTO_PrinterPreview.Item(3).orderItemsProperty <> "" Then
            lbl_4_PrinterPreview.Text = allDTO_PrinterPreview.Item(3).tableNameProperty & vbNewLine & "=====================" & vbNewLine & allDTO_PrinterPreview.Item(3).orderItemsProperty.ToUpper.ToString.Replace("\R\N", vbNewLine)
            lbl_inv_4_PrinterPreview.Text = "N/A"
            lbl_time_4_PrinterPreview.Text = allDTO_PrinterPreview.Item(3).dateNowProperty.ToString("HH:mm tt")
            lbl_sent_by_4_PrinterPreview.Text = allDTO_PrinterPreview.Item(3).staffNameProperty
            displayPrinter_PrinterPreview(allDTO_PrinterPreview.Item(3).t_monitorProperty, 4)
            If lbl_4_PrinterPreview.Text.Contains("==============" & vbNewLine & vbNewLine) = False Then
                lbl_4_PrinterPreview.Text = lbl_4_PrinterPreview.Text.Replace("==============" & vbNewLine, "==============" & vbNewLine & vbNewLine)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears all five labels of each of the four slots, including the printer-name labels that
    ''' displayPrinter_PrinterPreview fills.
    ''' </summary>
    Public Sub resetScreen_PrinterPreview()
        lbl_inv_1_PrinterPreview.Text = ""
        lbl_1_PrinterPreview.Text = ""
        lbl_time_1_PrinterPreview.Text = ""
        lbl_sent_by_1_PrinterPreview.Text = ""
        lbl_printer_1_PrinterPreview.Text = ""

        lbl_inv_2_PrinterPreview.Text = ""
        lbl_2_PrinterPreview.Text = ""
        lbl_time_2_PrinterPreview.Text = ""
        lbl_sent_by_2_PrinterPreview.Text = ""
        lbl_printer_2_PrinterPreview.Text = ""

        lbl_inv_3_PrinterPreview.Text = ""
        lbl_3_PrinterPreview.Text = ""
        lbl_time_3_PrinterPreview.Text = ""
        lbl_sent_by_3_PrinterPreview.Text = ""
        lbl_printer_3_PrinterPreview.Text = ""

        lbl_inv_4_PrinterPreview.Text = ""
        lbl_4_PrinterPreview.Text = ""
        lbl_time_4_PrinterPreview.Text = ""
        lbl_sent_by_4_PrinterPreview.Text = ""
        lbl_printer_4_PrinterPreview.Text = ""
    End Sub

    Public Sub displayPrinter_PrinterPreview(ByVal printerID As Integer, ByVal fromBox As Integer)

        ' If fromBox is not 1 to 4, themsg stays a new Label that is not on the form, so the text
        ' set below goes nowhere.
        Dim themsg As New Label
        If fromBox = 1 Then
            themsg = lbl_printer_1_PrinterPreview
        ElseIf fromBox = 2 Then
            themsg = lbl_printer_2_PrinterPreview
        ElseIf fromBox = 3 Then
            themsg = lbl_printer_3_PrinterPreview
        ElseIf fromBox = 4 Then
            themsg = lbl_printer_4_PrinterPreview
        End If

        ' Only printer ids 0 to 3 are mapped to names from Constants.printerNames; any other id
        ' leaves the label as it was, which is blank after a reset.
        Select Case printerID
            Case 0
                themsg.Text = Constants.printerNames(0).ToString
            Case 1
                themsg.Text = Constants.printerNames(1).ToString
            Case 2
                themsg.Text = Constants.printerNames(2).ToString
            Case 3
                themsg.Text = Constants.printerNames(3).ToString
        End Select

    End Sub
#End Region

#Region "Bar Code Search"
    Public Sub doLoadBarcodeSearch()
        ' The skip button stays hidden until a search returns rows. Focus moves to the barcode box
        ' so input goes straight into it.
        btnSkip_BarcodeSearch.Visible = False
        t_barcode_BarcodeSearch.Select()
        xPanel_Main.Enabled = False
        xPanel_BarcodeSearch.Location = New Point(147, 68)
    End Sub
    Public Sub doHideBarcodeSearch()
        xPanel_BarcodeSearch.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    Private Sub t_barcode_BarcodeSearch_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_barcode_BarcodeSearch.GotFocus
        t_barcode_BarcodeSearch.BackColor = Color.FromArgb(0, 173, 238)
        ' Selecting all text on focus makes the next typed or scanned value replace the old one
        ' rather than append to it.
        t_barcode_BarcodeSearch.SelectAll()
    End Sub

    Private Sub t_barcode_BarcodeSearch_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_barcode_BarcodeSearch.LostFocus
        t_barcode_BarcodeSearch.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Public Sub doSearch_BarcodeSearch()
        Dim theList As New List(Of DTO.Product.productBarcodeSearch)
        ' An empty list is bound first, so the grid is cleared even when the box is empty or the
        ' search finds nothing.
        dg_BarcodeSearch.DataSource = theList
        btnSkip_BarcodeSearch.Visible = False

        If t_barcode_BarcodeSearch.Text.Length > 0 Then
            Dim theDAO As New DAO.Product.ProductDAOImpl
            ' The checkbox picks the second argument to searchByBarcode: 1 when checked, 0 when
            ' not.
            If cboProduct_BarcodeSearch.Checked Then
                theList = theDAO.searchByBarcode(t_barcode_BarcodeSearch.Text, 1)
            Else
                theList = theDAO.searchByBarcode(t_barcode_BarcodeSearch.Text, 0)
            End If
            If theList.Count > 0 Then
                dg_BarcodeSearch.DataSource = theList
                dg_BarcodeSearch.ClearSelection()
                ' Column 0 is hidden but still holds the value the skip handler reads as the
                ' selected product id.
                dg_BarcodeSearch.Columns(0).Visible = False
                dg_BarcodeSearch.Columns(1).Width = CInt("100")
                ' The description column is 468 wide for up to seven rows and 17 narrower, 451,
                ' from eight rows on. ClearSelection above leaves no row chosen until the user
                ' picks one.
                If theList.Count < 8 Then
                    dg_BarcodeSearch.Columns(2).Width = CInt("468")
                Else
                    dg_BarcodeSearch.Columns(2).Width = CInt("451")
                End If
                btnSkip_BarcodeSearch.Visible = True
            End If
        End If
    End Sub

    Private Sub btnSkip_BarcodeSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip_BarcodeSearch.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        Try
            ' With no selected row, SelectedRows.Item(0) throws, and the catch leaves without
            ' hiding the panel, so the user can still pick a row.
            theBarcodeProduct = CInt(dg_BarcodeSearch.SelectedRows.Item(0).Cells(0).Value)
        Catch ex As Exception
            Exit Sub
        End Try

        ' Only a positive id is added to the cart, but the search panel is hidden afterwards
        ' either way.
        If theBarcodeProduct > 0 Then
            updateCart(theBarcodeProduct, "", 0.0)
        End If

        doHideBarcodeSearch()
    End Sub

    Private Sub btnCancel_BarcodeSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_BarcodeSearch.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        doHideBarcodeSearch()
    End Sub

    Private Sub t_barcode_BarcodeSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_barcode_BarcodeSearch.TextChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Runs a full search through the DAO on every text change, so each typed or scanned
        ' character triggers a query.
        doSearch_BarcodeSearch()
    End Sub

    Private Sub cboProduct_BarcodeSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct_BarcodeSearch.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Focus returns to the barcode box first; ticking the box then opens frmKeyboard modally
        ' with theForm set to 6, while unticking only refocuses.
        t_barcode_BarcodeSearch.Select()
        If cboProduct_BarcodeSearch.Checked Then
            frmKeyboard.theForm = 6
            frmKeyboard.ShowDialog()
        End If
    End Sub

#End Region

#Region "Discount"
    Public Sub doLoadDiscount()

        orderTotal_Discount = orderTotal
        ' The total from getOrderTotalWithoutDiscount_Discount replaces the value just copied from
        ' orderTotal.
        orderTotal_Discount = getOrderTotalWithoutDiscount_Discount()

        ' Entry state is reset on every load: no decimal point, empty typed text and a zero
        ' amount. makeDouble_Discount then runs, as it also does after each digit.
        DotEntered_Discount = 0
        theLabel_Discount = ""
        theAmount_Discount = 0.0

        makeDouble_Discount()
        btnOK_Discount.Select()

        ' Starts with the minus button highlighted red and the plus button grey.
        btnMinus_Discount.BackColor = Color.FromArgb(243, 73, 74)
        btnPlus_Discount.BackColor = Color.DimGray

        ' The business name is compared in upper case against a fixed substring. Only for matching
        ' businesses are all digit and preset buttons first enabled and then disabled again for
        ' Staff users; for other businesses their Enabled state is left as it was.
        If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("FOYS") Then

            btn_Dot_Discount.Enabled = True
            btn_0_Discount.Enabled = True
            btn_1_Discount.Enabled = True
            btn_2_Discount.Enabled = True
            btn_3_Discount.Enabled = True
            btn_4_Discount.Enabled = True
            btn_5_Discount.Enabled = True
            btn_6_Discount.Enabled = True
            btn_7_Discount.Enabled = True
            btn_8_Discount.Enabled = True
            btn_9_Discount.Enabled = True

            btn10_Discount.Enabled = True
            btn35_Discount.Enabled = True
            btn1_Discount.Enabled = True
            btn25_Discount.Enabled = True
            btn15_Discount.Enabled = True
            btn20_Discount.Enabled = True
            btn30_Discount.Enabled = True
            btn40_Discount.Enabled = True
            btn50_Discount.Enabled = True

            If Constants.isAdmin = Common.Enums.User.Staff Then

                btn_Dot_Discount.Enabled = False
                btn_0_Discount.Enabled = False
                btn_1_Discount.Enabled = False
                btn_2_Discount.Enabled = False
                btn_3_Discount.Enabled = False
                btn_4_Discount.Enabled = False
                btn_5_Discount.Enabled = False
                btn_6_Discount.Enabled = False
                btn_7_Discount.Enabled = False
                btn_8_Discount.Enabled = False
                btn_9_Discount.Enabled = False

                btn10_Discount.Enabled = False
                btn35_Discount.Enabled = False
                btn1_Discount.Enabled = False
                btn25_Discount.Enabled = False
                btn15_Discount.Enabled = False
                btn20_Discount.Enabled = False
                btn30_Discount.Enabled = False
                btn40_Discount.Enabled = False
                btn50_Discount.Enabled = False

            End If


        End If

        ' The panel is shown only after the keypad state is set up.
        xPanel_Main.Enabled = False
        xPanel_Discount.Location = New Point(147, 68)
    End Sub
    Public Sub doHideDiscount()
        xPanel_Discount.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub


    Private Sub btn_1_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Each digit is appended to the typed text and the whole text is parsed again, so "1" then
        ' "2" gives "12" and an amount of 12.0. CDbl uses the current culture's number format. The
        ' digit handlers below differ only in the digit they append.
        theLabel_Discount = theLabel_Discount & "1"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_2_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "2"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_3_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "3"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_4_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "4"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_5_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "5"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_6_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "6"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_7_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "7"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_8_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        theLabel_Discount = theLabel_Discount & "8"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub

    Private Sub btn_9_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9_Discount.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' No length limit is applied, so repeated presses keep growing the amount; five presses of
        ' 9 give 99999.
        theLabel_Discount = theLabel_Discount & "9"
        theAmount_Discount = CDbl(theLabel_Discount)
        makeDouble_Discount()
    End Sub
#End Region

End Class
