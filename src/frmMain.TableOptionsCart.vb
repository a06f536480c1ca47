' Prepares the table-options screen for the selected table and computes table totals for billing.
' When the select button names a table, it loads that table's order items, sums the order totals
' and tips, collects partly paid items into partialPaidSoFarDTO, and binds the items to the cart
' grid. Along the way it refreshes the kitchen log label. Otherwise it hides the floor and falls
' back to the main panel. getTableTotal separately derives a total from the table's orders,
' including tax, tips and discounts, rounded down to 0.05, and the print handler bills every open
' order of the selected table.
Imports System.Timers
Imports JALRATIX.Logic.Table
Imports System.ServiceModel
Imports JALRATIX.Common
Imports System.Web
Imports JALRATIX.DTO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTableTotal As System.Windows.Forms.Label
    Friend WithEvents lblTableNumber As System.Windows.Forms.Label
    Friend WithEvents lblTipsTotal As System.Windows.Forms.Label
    Friend WithEvents lblTips As System.Windows.Forms.Label
    Friend WithEvents btnCovers As System.Windows.Forms.Button
    Friend WithEvents lblTapNumber As System.Windows.Forms.Label

    ''' <summary>
    ''' Rebuilt only when a table with items is shown. Each entry pairs an item's GST-inclusive
    ''' amount with its partial payment type, and the list keeps its previous contents when the
    ''' table has no items.
    ''' </summary>
    Dim partialPaidSoFarDTO As List(Of DTO.Order.splitPayDTO)

    Public Sub populateTableOptions()
        ' The caption test ignores case. Any caption without "TABLE" takes the pay-later layout in
        ' the outer Else.
        If btnSelectTable.Text.ToUpper.Contains("TABLE") Then
            btnAccount_2.Text = "&Send" + vbCrLf + "Order!"

            If Constants.restType = Common.Enums.RestType.Table Then
                btnSendThenPay.Visible = True
            Else
                btnSendThenPay.Visible = False
            End If
            ' Paying from this screen is disabled on the table path and re-enabled on the
            ' pay-later path.
            btn_show_pay.Enabled = False

            Dim inthepartial As Integer = 0
            Dim orderItemsPerTableDAO As New DAO.Order.orderDAOImpl

            Dim orderItemsPerTable As New List(Of DTO.Order.orderItemsFastDTO)
            orderItemsPerTable = orderItemsPerTableDAO.getOrderItemsByTableFast(getTableName(TableTakeawaySelected))

            ' With no items the floor is hidden and the main panel is shown, so the grid and the
            ' labels keep their old values.
            If orderItemsPerTable.Count > 0 Then
                refreshPrinterLogsPerTableRight()
                partialPaidSoFarDTO = New List(Of DTO.Order.splitPayDTO)
                Dim dto2 As New List(Of DTO.Product.tableCartDTO)
                Dim OrderidCurrentlyProcessed As Integer = 0
                Dim tableTotalAmt As Double = 0

                ' Each order's total is added once, when the order ID changes from the previous
                ' row, so this relies on an order's items being adjacent. Example: rows for orders
                ' 7, 7, 9 with order totals 30 and 12 give 42. The same pass flags whether any row
                ' has a partial payment.
                For jk As Integer = 0 To orderItemsPerTable.Count - 1

                    If orderItemsPerTable(jk).t_orderIDProperty <> OrderidCurrentlyProcessed Then
                        'its for a different order
                        tableTotalAmt = tableTotalAmt + orderItemsPerTable(jk).t_orderTotal_Property
                        OrderidCurrentlyProcessed = orderItemsPerTable(jk).t_orderIDProperty
                    Else
                        'same order, different item
                    End If

                    'check if partial paid
                    If orderItemsPerTable(jk).partialPay_Property > 0 Then
                        inthepartial = 1
                    End If

                Next

                For jk As Integer = 0 To orderItemsPerTable.Count - 1
                    Dim dto As New DTO.Product.tableCartDTO
                    dto.t_productProperty = orderItemsPerTable(jk).t_dscaProperty.Trim()
                    dto.t_qanaProperty = orderItemsPerTable(jk).t_qanaProperty


                    ' The display total is the amount plus tax percent, formatted with the current
                    ' culture's currency. For example, 10 at tax 10 becomes 11.
                    dto.t_totalProperty = String.Format("{0:C}", (orderItemsPerTable(jk).t_amtaProperty * (1 + (orderItemsPerTable(jk).t_taxProperty / 100))))
                    dto.t_orderIDProperty = orderItemsPerTable(jk).t_orderIDProperty

                    dto.t_amtaProperty = orderItemsPerTable(jk).t_amtaProperty
                    dto.t_coprProperty = orderItemsPerTable(jk).t_coprProperty
                    dto.t_dscaProperty = orderItemsPerTable(jk).t_dscaProperty
                    dto.t_taxProperty = orderItemsPerTable(jk).t_taxProperty
                    dto.t_amtaIncGSTProperty = orderItemsPerTable(jk).t_amtaIncGst_Property
                    dto.t_sendToPrinterProperty = orderItemsPerTable(jk).t_sendToPrinterProperty
                    dto.T_sentToPrinterBarProperty = orderItemsPerTable(jk).T_sentToPrinterBarProperty
                    dto.T_sentToPrinterPizzaProperty = orderItemsPerTable(jk).T_sentToPrinterPizzaProperty
                    dto.t_printerAProperty = orderItemsPerTable(jk).t_printerAProperty
                    dto.t_printerBProperty = orderItemsPerTable(jk).t_printerBProperty
                    dto.t_printerCProperty = orderItemsPerTable(jk).t_printerCProperty
                    dto.t_printerDProperty = orderItemsPerTable(jk).t_printerDProperty
                    dto.t_printerEProperty = orderItemsPerTable(jk).t_printerEProperty

                    'partial kar kay run
                    If inthepartial = 1 Then
                        If orderItemsPerTableDAO.isPartialPayIDExist(orderItemsPerTable(jk).P1_Property) > 0 Then
                            'This is a partial paid item, add this in partial
                            Dim partialElement As New DTO.Order.splitPayDTO
                            partialElement.t_amountProperty = dto.t_amtaIncGSTProperty
                            partialElement.t_paidByProperty = orderItemsPerTableDAO.getPartialPaymentType(orderItemsPerTable(jk).P1_Property)
                            partialPaidSoFarDTO.Add(partialElement)

                        End If
                    End If

                    dto2.Add(dto)

                Next

                populateTableDG(dto2)
                ' tableListDisplay holds the same list instance that was just bound to the grid.
                tableListDisplay = dto2

                ' Tips and the cover count are read from the first row only. The shown total is
                ' the sum of the order totals plus these tips.
                Dim tableTips As Double = orderItemsPerTable(0).theTips_Property
                If tableTips > 0 Then
                    lblTips.Visible = True
                    lblTipsTotal.Visible = True
                    lblTipsTotal.Text = String.Format("{0:C}", tableTips)
                Else
                    lblTips.Visible = False
                    lblTipsTotal.Visible = False
                End If

                lblTableTotal.Text = String.Format("{0:C}", tableTotalAmt + tableTips)
                lblTableNumber.Text = "TABLE: " & getTableName(TableTakeawaySelected)
                btnCovers.Text = "Covers: " & orderItemsPerTable(0).numberOfPeople_Property

                ' Tap details are fetched only for selections above 100. Any failure is swallowed
                ' and leaves the label empty.
                Try
                    lblTapNumber.Text = ""
                    If TableTakeawaySelected > 100 Then
                        Dim TapEvent As String = orderItemsPerTableDAO.getTapDetails(TableTakeawaySelected, 2)
                        lblTapNumber.Text = TapEvent
                    End If

                Catch ex As Exception

                End Try

                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                btnDisplayOrderItems.Visible = True
                dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
            Else
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                showMainPanel()
            End If

        Else
            panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
            xPanel_Floor.Visible = False
            btnAccount_2.Text = "Pay Later"
            btnSendThenPay.Visible = False
            btn_show_pay.Enabled = True
            showMainPanel()
        End If

    End Sub

    ''' <summary>
    ''' Orders are looked up by "TABLE: " plus the table's name when tableName is empty, and by
    ''' tableName itself otherwise. One order is fetched with getOrderItems and several are fetched
    ''' in a single getMultiOrderItems call. Returns 0 when the table has no orders.
    ''' </summary>
    Public Shared Function getTableTotal(ByVal table As Integer, ByVal tableName As String) As Double

        Dim theTableBreakDownDAO As New DAO.Order.orderDAOImpl

        Dim paymentRestaurantDTO As New List(Of DTO.Order.paymentRestaurantDTO)
        Dim orderItemsDTO As New List(Of DTO.Order.orderItemsDTO)
        Dim tipsTotal As Double = 0
        Dim itemAMT As Double = 0
        Dim discountTotal As Double = 0

        If tableName = "" Then
            paymentRestaurantDTO = theTableBreakDownDAO.getRestaurantTotalOrder("TABLE: " & getTableName(table), 0)
        Else
            paymentRestaurantDTO = theTableBreakDownDAO.getRestaurantTotalOrder(tableName, 0)
        End If

        If paymentRestaurantDTO.Count > 0 Then
            If paymentRestaurantDTO.Count = 1 Then
                orderItemsDTO = theTableBreakDownDAO.getOrderItems(CInt(paymentRestaurantDTO.Item(0).OrderIDProperty), 0)
            ElseIf paymentRestaurantDTO.Count > 1 Then
                Dim arrayOrders As New List(Of Integer)

                For i As Integer = 0 To paymentRestaurantDTO.Count - 1
                    arrayOrders.Add(paymentRestaurantDTO.Item(i).OrderIDProperty)
                Next
                orderItemsDTO = theTableBreakDownDAO.getMultiOrderItems(arrayOrders)
            End If
            For i As Integer = 0 To orderItemsDTO.Count - 1
                ' Each item contributes its amount grossed up by its tax percent.
                itemAMT = itemAMT + (orderItemsDTO(i).t_amtaProperty * (1 + (orderItemsDTO(i).t_taxProperty / 100)))
            Next

            ' Tips and discounts are fetched per order and applied once to the whole table sum.
            For i As Integer = 0 To paymentRestaurantDTO.Count - 1
                tipsTotal = tipsTotal + theTableBreakDownDAO.getTips(paymentRestaurantDTO.Item(i).OrderIDProperty)
                discountTotal = discountTotal + theTableBreakDownDAO.getDiscount(paymentRestaurantDTO.Item(i).OrderIDProperty)
            Next
            itemAMT = itemAMT + tipsTotal
            itemAMT = itemAMT - discountTotal
            ' This rounds to 0.05 by converting to cents, integer-dividing by 5 and dividing by
            ' 20. Example: 12.39 becomes 1239, then 247, then 12.35. CLng rounds the cents first,
            ' and for positive values the integer division truncates downward.
            itemAMT = (CLng(itemAMT * 100) \ 5) / 20
        End If

        getTableTotal = itemAMT
    End Function

    ''' <summary>
    ''' Shows at most the first three kitchen log entries for the selected table, because the loop
    ''' exits when the index reaches 4.
    ''' </summary>
    Public Sub refreshPrinterLogsPerTableRight()
        lblPrinterLogsRightByTable.Text = ""
        Dim kitchenLogs As List(Of DTO.Order.kitchenDisplayGetDTO)
        Dim kitchenDisplayDAO As New DAO.KitchenDisplay.kitchenDisplayDAOImpl
        kitchenLogs = New List(Of DTO.Order.kitchenDisplayGetDTO)
        kitchenLogs = kitchenDisplayDAO.getKitchenDisplay(0, getTableName(TableTakeawaySelected))

        For logIndex As Integer = 1 To kitchenLogs.Count
            If logIndex = 4 Then
                Exit For
            End If
            ' Each block gives the table name, a separator, and the items, with literal "\r\n"
            ' text turned into real line breaks. It then gives the send date with the
            ' running-order header removed, followed by the staff name.
            lblPrinterLogsRightByTable.Text &= kitchenLogs(logIndex - 1).tableNameProperty & vbCrLf & "=====================" & vbCrLf & kitchenLogs(logIndex - 1).orderItemsProperty.ToString().Replace("\r\n", vbCrLf) & vbCrLf & kitchenLogs(logIndex - 1).dateSentProperty.Replace("___ RUNNING ORDER ___" & vbCrLf & vbCrLf, "") & " by " & kitchenLogs(logIndex - 1).staffNameProperty & vbCrLf & vbCrLf & "                     ~~~" & vbCrLf & vbCrLf
        Next

        ' If no separator line is followed by a blank line, one is inserted after every separator.
        ' This does nothing when the label is empty.
        If Not lblPrinterLogsRightByTable.Text.Contains("==============" & vbCrLf & vbCrLf) Then
            lblPrinterLogsRightByTable.Text = lblPrinterLogsRightByTable.Text.Replace("==============" & vbCrLf, "==============" & vbCrLf & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Print on table options prints the bill of the table's open orders and logs it, so the
    ''' floor shows the table as billed.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' While the barcode flag is set the click prints nothing. The error is shown only when
        ' enterKeyPressed returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        Dim orderDAO As New DAO.Order.orderDAOImpl
        Dim orders As New List(Of Integer)
        ' Every open order of the table goes on one bill, and the invoice line lists their IDs.
        ' For example, orders 12 and 15 give "Inv#: 12, 15".
        For Each o As DTO.Order.paymentRestaurantDTO In orderDAO.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)
            orders.Add(CInt(o.OrderIDProperty))
        Next
        Common.doPrint.printReceipt_DTO = Common.mainFunctions.printMultiSmallReceipt(0, orders, "", 1, "Inv#: " & String.Join(", ", orders), 1, 0)
        Common.doPrint.printReceipt()
        ' The print log entry is written only after printReceipt returns, so a failed print throws
        ' before anything is logged.
        orderDAO.addToPrintLog("TABLE: " & getTableName(TableTakeawaySelected))
    End Sub

    Public Sub populateTableDG(ByVal theDG As List(Of DTO.Product.tableCartDTO))

        ' An empty input binds a fresh empty list rather than the caller's list.
        If theDG.Count > 0 Then
            dgTableCart.DataSource = theDG
        Else
            Dim dto2 As New List(Of DTO.Product.tableCartDTO)
            dgTableCart.DataSource = dto2
        End If


        ' With more than nine rows, column 16 narrows from 70 to 53.
        If theDG.Count > 9 Then
            dgTableCart.Columns.Item(16).Width = "53"
        Else
            dgTableCart.Columns.Item(16).Width = "70"
        End If


        ' Column layout is applied only once while tableCartAlreadySet stays 0. Columns are
        ' addressed by index, so these settings follow the property order of tableCartDTO, and
        ' columns 2 to 15 are hidden.
        If tableCartAlreadySet = 0 Then

            dgTableCart.Columns.Item(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            dgTableCart.Columns.Item(0).Width = "279"
            dgTableCart.Columns.Item(1).Width = "29"
            dgTableCart.Columns.Item(2).Visible = False
            dgTableCart.Columns.Item(3).Visible = False
            dgTableCart.Columns.Item(4).Visible = False
            dgTableCart.Columns.Item(5).Visible = False
            dgTableCart.Columns.Item(6).Visible = False
            dgTableCart.Columns.Item(7).Visible = False
            dgTableCart.Columns.Item(8).Visible = False
            dgTableCart.Columns.Item(9).Visible = False
            dgTableCart.Columns.Item(10).Visible = False
            dgTableCart.Columns.Item(11).Visible = False
            dgTableCart.Columns.Item(12).Visible = False
            dgTableCart.Columns.Item(13).Visible = False
            dgTableCart.Columns.Item(14).Visible = False
            dgTableCart.Columns.Item(15).Visible = False

            tableCartAlreadySet = 1
        End If
        ' The first row is deselected and the grid scrolls so the last item is shown. Any
        ' exception from the grid is ignored.
        If theDG.Count > 0 Then
            Try
                dgTableCart.Rows(0).Selected = False

                dgTableCart.FirstDisplayedScrollingRowIndex = theDG.Count - 1
            Catch ex As Exception

            End Try
        End If

    End Sub

End Class
