' Drives the order search panel on the main form. doSearch_Search fills dg_Search from
' orderDAOImpl according to the shared isOrder mode, then sizes and hides grid columns and toggles
' the select and delete buttons. doSelect_Search and the button handlers act on the order id in
' cell 0 of the first selected row: printing a receipt, merging the order into a table, reprinting
' a group of invoices, or deleting the order with kitchen notices and a log entry. Every click
' handler first does nothing while barcodeFlag is 1. The information and pizza panels are shown by
' moving them onto the form and disabling xPanel_Main, and hidden by moving them to 5000,5000.
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order
Imports JALRATIX.Common
Imports JALRATIX.DTO.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Search"
#Region "Search Actions"
    ''' <summary>
    ''' Loads dg_Search for the current isOrder mode and then lays out the grid. Modes 1, 3 and 4
    ''' list orders, mode 5 lists orders for customerID, and any other value lists reprint records
    ''' from searchReprint. The callers must set isOrder before calling, because both the query and
    ''' the column layout depend on it.
    ''' </summary>
    Sub doSearch_Search()
        ' Set to 1 only when the query returned at least one row; it decides whether the grid and
        ' buttons are shown at all.
        Dim matchFound As Integer = 0
        ' Set to 1 when more than 16 rows came back, which narrows the last visible column from 99
        ' to 82.
        Dim isScroll As Integer = 0

        '------------------------------------------------------------
        '---------------ADMIN SEARCH FUNCTIONS-----------------------
        '------------------------------------------------------------
        If isOrder = 1 Or isOrder = 3 Or isOrder = 4 Then 'THIS GETS THE LIST OF ALL RECORDS
            ' Shift managers and the staff, staff-with-rights and no-sale roles see only the "Show
            ' All Today" list in modes 1 and 3. Every other role in those modes, and every user in
            ' mode 4, gets the unfiltered "Show All" list.
            If (isOrder = 3 Or isOrder = 1) And (isShiftManager = 1 Or isAdmin = Common.Enums.User.Staff Or isAdmin = Common.Enums.User.StaffWithAllowRights Or isAdmin = Common.Enums.User.NoSale) Then
                Dim searchDAO As New orderDAOImpl
                Dim searchResult As New List(Of orderDTO)

                searchResult = searchDAO.searchOrder("", "Show All Today")

                If searchResult.Count > 0 Then
                    matchFound = 1
                    ' The grid is rebound only when rows exist; on an empty result the old
                    ' DataSource stays bound but the grid is hidden further down.
                    dg_Search.DataSource = searchResult
                End If

                If searchResult.Count > 16 Then
                    isScroll = 1
                End If
            Else
                Dim searchDAO As New orderDAOImpl
                Dim searchResult As New List(Of orderDTO)

                searchResult = searchDAO.searchOrder("", "Show All")

                If searchResult.Count > 0 Then
                    matchFound = 1
                    dg_Search.DataSource = searchResult
                End If

                If searchResult.Count > 16 Then
                    isScroll = 1
                End If
            End If

        ElseIf isOrder = 5 Then
            Dim searchDAO As New orderDAOImpl
            Dim searchResult As New List(Of orderDTO)

            ' The trailing 0 is passed unchanged to the DAO together with the customerID held by
            ' the form.
            searchResult = searchDAO.searchCustomerOrders("", "Show All", customerID, 0)

            If searchResult.Count > 0 Then
                matchFound = 1
                dg_Search.DataSource = searchResult
            End If

            If searchResult.Count > 16 Then
                isScroll = 1
            End If

        Else
            Dim searchDAO As New orderDAOImpl
            Dim searchResult As New List(Of rePrintDTO)

            ' Reprint records use a different DTO type, so this branch has its own column layout
            ' below.
            searchResult = searchDAO.searchReprint()

            If searchResult.Count > 0 Then
                matchFound = 1
                dg_Search.DataSource = searchResult
            End If

            If searchResult.Count > 16 Then
                isScroll = 1
            End If

        End If

        If matchFound = 1 Then
            dg_Search.Visible = True
            ' Column indexes follow the bound DTO's generated column order. The order layouts
            ' expect at least 25 columns, because indexes up to 24 are touched.
            If isOrder = 1 Or isOrder = 3 Or isOrder = 4 Then
                ' Visible widths add up to 748 (99+150+170+230+99), or 731 when isScroll narrows
                ' the last column to 82.
                dg_Search.Columns(0).Width = "99"
                dg_Search.Columns(1).Width = "150"
                dg_Search.Columns(2).Width = "170"
                dg_Search.Columns(3).Width = "230"
                If isScroll = 1 Then
                    dg_Search.Columns(4).Width = "82"
                Else
                    dg_Search.Columns(4).Width = "99"
                End If

                dg_Search.Columns(0).Visible = True
                dg_Search.Columns(1).Visible = True
                dg_Search.Columns(2).Visible = True
                dg_Search.Columns(3).Visible = True
                dg_Search.Columns(4).Visible = True

                ' Only columns 0 to 4 stay on screen; the remaining DTO fields are hidden rather
                ' than removed.
                dg_Search.Columns(5).Visible = False
                dg_Search.Columns(6).Visible = False
                dg_Search.Columns(7).Visible = False
                dg_Search.Columns(8).Visible = False
                dg_Search.Columns(9).Visible = False
                dg_Search.Columns(10).Visible = False
                dg_Search.Columns(11).Visible = False
                dg_Search.Columns(12).Visible = False
                dg_Search.Columns(13).Visible = False
                dg_Search.Columns(14).Visible = False
                dg_Search.Columns(15).Visible = False
                dg_Search.Columns(16).Visible = False
                dg_Search.Columns(17).Visible = False
                dg_Search.Columns(18).Visible = False
                dg_Search.Columns(19).Visible = False
                dg_Search.Columns(20).Visible = False
                dg_Search.Columns(21).Visible = False
                dg_Search.Columns(22).Visible = False
                dg_Search.Columns(23).Visible = False
                dg_Search.Columns(24).Visible = False

                btnSelect_Search.Visible = True
            ElseIf isOrder = 5 Then
                ' In customer-order mode column 2 is skipped and columns 0, 1, 3, 4 and 5 are
                ' shown, so the widths shift to those indexes.
                dg_Search.Columns(0).Width = "99"
                dg_Search.Columns(1).Width = "150"
                dg_Search.Columns(3).Width = "170"
                dg_Search.Columns(4).Width = "230"
                If isScroll = 1 Then
                    dg_Search.Columns(5).Width = "82"
                Else
                    dg_Search.Columns(5).Width = "99"
                End If

                dg_Search.Columns(0).Visible = True
                dg_Search.Columns(1).Visible = True
                dg_Search.Columns(5).Visible = True
                dg_Search.Columns(3).Visible = True
                dg_Search.Columns(4).Visible = True

                ' Column 2 is hidden here, while it stays visible in the plain order list.
                dg_Search.Columns(2).Visible = False
                dg_Search.Columns(6).Visible = False
                dg_Search.Columns(7).Visible = False
                dg_Search.Columns(8).Visible = False
                dg_Search.Columns(9).Visible = False
                dg_Search.Columns(10).Visible = False
                dg_Search.Columns(11).Visible = False
                dg_Search.Columns(12).Visible = False
                dg_Search.Columns(13).Visible = False
                dg_Search.Columns(14).Visible = False
                dg_Search.Columns(15).Visible = False
                dg_Search.Columns(16).Visible = False
                dg_Search.Columns(17).Visible = False
                dg_Search.Columns(18).Visible = False
                dg_Search.Columns(19).Visible = False
                dg_Search.Columns(20).Visible = False
                dg_Search.Columns(21).Visible = False
                dg_Search.Columns(22).Visible = False
                dg_Search.Columns(23).Visible = False
                dg_Search.Columns(24).Visible = False

                btnSelect_Search.Visible = True

            Else
                ' The reprint layout only sizes and shows columns 0 to 4. Any further columns of
                ' the reprint DTO keep their generated visibility.
                dg_Search.Columns(0).Width = "99"
                dg_Search.Columns(1).Width = "150"
                dg_Search.Columns(2).Width = "170"
                dg_Search.Columns(3).Width = "230"
                If isScroll = 1 Then
                    dg_Search.Columns(4).Width = "82"
                Else
                    dg_Search.Columns(4).Width = "99"
                End If

                dg_Search.Columns(0).Visible = True
                dg_Search.Columns(1).Visible = True
                dg_Search.Columns(2).Visible = True
                dg_Search.Columns(3).Visible = True
                dg_Search.Columns(4).Visible = True

                btnSelect_Search.Visible = True
            End If
        Else
            ' With no rows, both the grid and the select button are hidden, so a selection action
            ' can't start on an empty list.
            dg_Search.Visible = False
            btnSelect_Search.Visible = False
        End If

        ' Mode 3 is the delete mode: when rows exist, the select button is swapped for the delete
        ' button. In every other case the delete button is hidden.
        If isOrder = 3 And matchFound = 1 Then
            btnSelect_Search.Visible = False
            btnDeleteOrder_Search.Visible = True
        Else
            btnDeleteOrder_Search.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Acts on the selected order according to isOrder. Modes 1 and 5 print a receipt through the
    ''' printController dialog, mode 4 moves the order to another table, and mode 2 reprints a group
    ''' of invoices. Mode 3 and other values do nothing here.
    ''' </summary>
    Sub doSelect_Search()

        ' While barcodeFlag is 1 the action is ignored. If enterKeyPressed returns 1, the barcode
        ' error is shown first; either way the method exits.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' IndexOf returns -1 when there is no current row, so nothing happens unless the grid has
        ' a current row. The id is then read from cell 0 of SelectedRows(0).
        If dg_Search.Rows.IndexOf(dg_Search.CurrentRow) > -1 Then


            If isOrder = 1 Or isOrder = 5 Then

                Try
                    Dim orderDTOList As New List(Of printOrderSmallDTO)

                    Dim order As New orderDAOImpl
                    Dim paymentMethod As String
                    ' The payment method is looked up first and passed into the receipt builder so
                    ' the receipt can show it.
                    paymentMethod = order.getPaymentMethod(dg_Search.SelectedRows(0).Cells(0).Value, 1)

                    ' Business names in this list pass 1 instead of 0 as the fourth argument. Any
                    ' exception in this block shows a message, and nothing is printed.
                    If invoiceDTO.t_businessNameProperty.ToUpper.Contains("BRIO") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("ZIMZALA") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("SAGRA") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("BELGRAVE") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("BAHBQ") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("FOYS") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("AUTENTICO") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then

                        orderDTOList = Common.mainFunctions.printSmallReceipt(dg_Search.SelectedRows(0).Cells(0).Value, paymentMethod, "", 1, 0)
                    Else
                        orderDTOList = Common.mainFunctions.printSmallReceipt(dg_Search.SelectedRows(0).Cells(0).Value, paymentMethod, "", 0, 0)
                    End If

                    ' The receipt list and formNumber 1 are set on printController before
                    ' ShowDialog, because the dialog reads them when it opens.
                    printController.receiptToPrint = orderDTOList
                    printController.formNumber = 1

                    printController.ShowDialog()



                Catch ex As Exception
                    MsgBox("An error occurred while trying to print the receipt")
                End Try


            ElseIf isOrder = 4 Then

                ' tableToMerge is reset to 0 before the floor plan opens, so closing it without
                ' picking a table leaves 0 and skips the update.
                MsgBox("Please select the table you wish to merge this order to:")
                floorPlanTables.tableToMerge = 0

                floorPlanTables.ShowDialog()

                ' Only a positive table number moves the order; after the update the search panel
                ' is closed.
                If floorPlanTables.tableToMerge > 0 Then
                    Dim order As New orderDAOImpl
                    order.updateTableNumber(dg_Search.SelectedRows(0).Cells(0).Value, floorPlanTables.tableToMerge)

                    doHideSearch()
                End If

            ElseIf isOrder = 2 Then

                ' A selected id of 0 or less is ignored in reprint mode.
                If dg_Search.SelectedRows(0).Cells(0).Value > 0 Then

                    ' getReprintByID expands the selected reprint record into the list of invoice
                    ' ids to print together.
                    Dim reprintIDs As List(Of Integer) = New orderDAOImpl().getReprintByID(dg_Search.SelectedRows(0).Cells(0).Value)

                    Dim idList As String = ""

                    ' Builds the header text. For ids 12, 15 and 20 it becomes "Inv#: 12, 15, 20";
                    ' on an empty list it stays empty.
                    For i = 0 To reprintIDs.Count - 1
                        If i = 0 Then
                            idList = "Inv#: " & reprintIDs(i)
                        Else
                            idList = idList & ", " & reprintIDs(i)
                        End If

                        ' For one business name the header is reset on every pass to the first id
                        ' only, so the same ids give "Inv#: 12".
                        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("ZIMZALA") Then
                            idList = "Inv#: " & reprintIDs(0)
                        End If
                    Next i

                    Dim orderDTOList As New List(Of printOrderSmallDTO)

                    ' All invoice ids go into one multi-receipt list, which is printed directly
                    ' through doPrint without the printController dialog.
                    orderDTOList = Common.mainFunctions.printMultiSmallReceipt(0, reprintIDs, "", 1, idList, 0, 0)
                    Common.doPrint.printReceipt_DTO = orderDTOList
                    Common.doPrint.printReceipt()

                    doHideSearch()
                End If

            End If
        End If


    End Sub
#End Region
#Region "Search Buttons"
    ''' <summary>
    ''' Deletes the selected order after a confirmation dialog and, for staff, a password check.
    ''' Unless the business name matches one excluded entry, it then sends cancellation notices to
    ''' kitchen printers, and finally deletes the order, logs the reason and closes the panel.
    ''' </summary>
    Private Sub btnDeleteOrder_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteOrder_Search.Click
        ' Same barcode guard as the selection path: a pending barcode blocks the delete.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        If isOrder > 0 Then

            Try
                ' For one business name only managers may delete. If reading the business name
                ' throws, the exception is swallowed and the check is skipped.
                If invoiceDTO.t_businessNameProperty.ToString.ToUpper.Contains("CONCOURSE CAFE") Then
                    If isAdmin <> Common.Enums.User.Manager Then
                        frmError.lblError.Text = "Only managers can perform this task."
                        frmError.ShowDialog()
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try


            If dg_Search.Rows.IndexOf(dg_Search.CurrentRow) > -1 Then
                ' The panel is disabled while the modal confirmation is open and re-enabled
                ' afterwards; the answer is read later from frmError.returnClick.
                xPanel_Search.Enabled = False
                frmError.lblError.Text = "You are about to delete Order ID " & dg_Search.SelectedRows(0).Cells(0).Value & vbCrLf & "Are you sure?"
                frmError.ShowDialog()

                xPanel_Search.Enabled = True

                ' Staff users must enter the admin password through frmAdminPass unless
                ' reportPassword equals a fixed value. A mismatch exits before anything is
                ' deleted.
                If isAdmin = Common.Enums.User.Staff Then
                    If reportPassword <> "54321" Then
                        Dim deletePass As String = ""
                        xPanel_Search.Enabled = False
                        frmAdminPass.ShowDialog()

                        xPanel_Search.Enabled = True

                        deletePass = frmAdminPass.thePass

                        If deletePass <> reportPassword Then
                            Exit Sub
                        End If
                    End If
                End If

                ' Only a returnClick of 1 from the confirmation dialog proceeds; any other value
                ' leaves the order untouched.
                If frmError.returnClick = 1 Then
                    ' Default note used for the delete log. Shift managers are asked for a reason
                    ' instead, and an empty reason is logged as "No reason entered".
                    deletedNote = "Deleted from Front Office"

                    If isShiftManager = 1 Then
                        deletedNote = ""
                        frmDeleteReason.doLoadDiscountNote()
                        frmDeleteReason.ShowDialog()

                        If deletedNote = "" Then
                            deletedNote = "No reason entered"
                        End If
                    End If

                    Dim orderDeleted As New orderDAOImpl

                    ' bahbqTF is 1 only for one business name, and that skips the kitchen notices.
                    ' A failure reading the name falls back to 0, so the notices are sent.
                    Dim bahbqTF As Integer = 0
                    Try
                        If invoiceDTO.t_businessNameProperty.ToString.ToUpper.Contains("BAHBQ") Then
                            bahbqTF = 1
                        End If
                    Catch ex As Exception
                        bahbqTF = 0
                    End Try

                    If bahbqTF = 0 Then

                        'we print to the kitchen so they know
                        Try
                            ' Cancellation notices are printed only when isOrderActive returns 1
                            ' for the order.
                            Dim statusTF As Integer = orderDeleted.isOrderActive(dg_Search.SelectedRows(0).Cells(0).Value)
                            If statusTF = 1 Then

                                Dim orderProductDTOLIST As New List(Of Integer)
                                orderProductDTOLIST = orderDeleted.listOfPrintersAffected(dg_Search.SelectedRows(0).Cells(0).Value)

                                ' Each list position i stands for a printer slot. Only entries
                                ' equal to 1 trigger a notice, and only slots 0, 1 and 2 are sent
                                ' to printReceipt_Kitchen; higher slots build a notice that is not
                                ' sent.
                                For i = 0 To orderProductDTOLIST.Count - 1
                                    Dim prodID As Integer = orderProductDTOLIST(i)

                                    If prodID.ToString = 1 Then
                                        Dim orderDTOList As New List(Of printOrderSmallDTO)

                                        orderDTOList = Common.mainFunctions.printCancelationOrderNotice(dg_Search.SelectedRows(0).Cells(0).Value, i)

                                        printController.receiptToPrintNetwork = orderDTOList

                                        'we send to kitchen
                                        Try
                                            ' A failed print on one printer is swallowed so the
                                            ' remaining printers and the delete still run.
                                            If i = 0 Then
                                                Common.doPrint.printReceipt_DTO = orderDTOList
                                                Common.doPrint.printReceipt_Kitchen(0)
                                            ElseIf i = 1 Then
                                                Common.doPrint.printReceipt_DTO = orderDTOList
                                                Common.doPrint.printReceipt_Kitchen(1)
                                            ElseIf i = 2 Then

                                                Common.doPrint.printReceipt_DTO = orderDTOList
                                                Common.doPrint.printReceipt_Kitchen(2)
                                            End If

                                        Catch ex As Exception

                                        End Try

                                    End If
                                Next i
                            End If
                        Catch ex As Exception
                            ' Errors outside the per-printer print show this message, and the
                            ' delete still goes ahead afterwards.
                            MsgBox("An error occurred while trying to print to Kitchen/Bar printer(s)")
                        End Try
                    End If

                    ' The delete runs before the log entry, using the same id from the selected
                    ' row and the note chosen above.
                    orderDeleted.deleteOrder(dg_Search.SelectedRows(0).Cells(0).Value)
                    orderDeleted.recordDeleteLog(dg_Search.SelectedRows(0).Cells(0).Value, deletedNote)

                    ' The customer search text is cleared so the next search does not start from
                    ' the deleted order's filter.
                    t_search_customer.Text = ""

                    Try
                        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("BAKE PATISSERIE") Then

                        End If
                    Catch ex As Exception

                    End Try

                    doHideSearch()

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Prints the selected order's receipt straight to the default receipt printer through doPrint,
    ''' always passing 0 as the fourth argument and without opening the printController dialog. It
    ''' also stores the list on printController.receiptToPrint.
    ''' </summary>
    Private Sub btnPrint_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_Search.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        If isOrder > 0 Then
            If dg_Search.Rows.IndexOf(dg_Search.CurrentRow) > -1 Then

                Dim orderDTOList As New List(Of printOrderSmallDTO)

                Dim order As New orderDAOImpl
                Dim paymentMethod As String
                paymentMethod = order.getPaymentMethod(dg_Search.SelectedRows(0).Cells(0).Value, 1)

                orderDTOList = Common.mainFunctions.printSmallReceipt(dg_Search.SelectedRows(0).Cells(0).Value, paymentMethod, "", 0, 0)
                printController.receiptToPrint = orderDTOList
                Common.doPrint.printReceipt_DTO = orderDTOList
                Common.doPrint.printReceipt()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the search panel unless a barcode is pending.
    ''' </summary>
    Private Sub btnCloseSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSearch.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doHideSearch()
    End Sub

    ''' <summary>
    ''' Runs the mode-specific selection action unless a barcode is pending; doSelect_Search repeats
    ''' the same guard.
    ''' </summary>
    Private Sub btnSelect_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect_Search.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doSelect_Search()
    End Sub
#End Region
#End Region

#Region "Information"
    ''' <summary>
    ''' Shows the information panel by moving it to 147,68 and disables xPanel_Main so the main
    ''' controls can't be used underneath.
    ''' </summary>
    Sub doLoadInformation()
        xPanel_Main.Enabled = False
        xPanel_Information.Location = New Point(147, 68)
    End Sub
    Sub doHideInformation()
        ' Hiding moves the panel to 5000,5000 rather than setting Visible, then re-enables the
        ' main panel.
        xPanel_Information.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' The OK and close buttons both hide the panel, each behind the barcode guard.
    ''' </summary>
    Private Sub btnOkInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkInformation.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doHideInformation()
    End Sub

    Private Sub btnCloseInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseInformation.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doHideInformation()
    End Sub
#End Region

#Region "Pizza Order"

    ''' <summary>
    ''' Resets the custom pizza panel with freshLoad_CustomPizza before showing it, so the panel
    ''' does not show choices left from the last use.
    ''' </summary>
    Sub doLoadPizza()

        freshLoad_CustomPizza()

        xPanel_Main.Enabled = False
        xPanel_Pizza.Location = New Point(147, 68)

        ' For one business name, tabs 1 and 2 are renamed and the three size radio buttons are
        ' enabled; other businesses keep the labels and states set when the panel was loaded.
        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("MARIES") Then
            TabControl1_CustomPizza.TabPages(1).Text = "Standard Toppings"
            TabControl1_CustomPizza.TabPages(2).Text = "Premium Toppings"
            rd1_CustomPizza.Enabled = True
            rd2_CustomPizza.Enabled = True
            rd3_CustomPizza.Enabled = True
        End If

    End Sub

#End Region

End Class
