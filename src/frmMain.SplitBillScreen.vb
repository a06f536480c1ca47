' Builds and runs the split-bill screen, where the items of the selected table are dealt out among
' up to four bills. populateSplitBill loads the table's order lines into theMainDG, the unassigned
' pool, and clears theMainDG1 to theMainDG4, which hold the four bills. populateTableDGForSplit
' and populateSplitSmall then rebind dgSplitMain and dgSplitSmall from those lists. Clicks on
' either grid move one line between the pool and the bill chosen by splitLevelSelected, and each
' move renumbers t_indexProperty so it keeps matching list position. Card and cash buttons stay
' disabled, with lblLocked shown, until the pool is empty, and a bill whose button reads PAID can
' no longer change.
Imports System.Management
Imports System.Drawing.Printing
Imports Tyro.Integ
Imports System.ServiceModel
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports JALRATIX.DTO.Product
Imports JALRATIX.Util
Imports JALRATIX.DAO.User
Imports JALRATIX.DTO.User
Imports JALRATIX.DAO.Schedule
Imports JALRATIX.DTO.Schedule
Imports JALRATIX.DAO.Product
Imports JALRATIX.DAO.Tables
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Payment
Imports JALRATIX.DAO.Payment
Imports JALRATIX.module_
Imports System.Data.SqlClient
Imports JALRATIX.DTO.Tables
Imports JALRATIX.DTO.Order

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before either grid handler, since it creates the five lists and splitPay that the
    ''' rest of this screen reads and writes, and it sets splitLevelSelected back to 1.
    ''' </summary>
    Sub populateSplitBill()
        theMainDG = New List(Of splitTableCartDTO)
        theMainDG1 = New List(Of splitTableCartDTO) 'Bill 1
        theMainDG2 = New List(Of splitTableCartDTO) 'Bill 2
        theMainDG3 = New List(Of splitTableCartDTO) 'Bill 3
        theMainDG4 = New List(Of splitTableCartDTO) 'Bill 4
        splitPay = New List(Of splitPayDTO)
        Dim orderDao As New orderDAOImpl
        Dim restaurantTotIDs As New List(Of paymentRestaurantDTO)
        Dim allItems As New List(Of orderItemsDTO)

        ' Discounts of all orders booked against the table name are summed so they can be spread
        ' over the table's lines.
        restaurantTotIDs = orderDao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)
        Dim tipTotal, discount, oneDiscount As Double
        For i As Integer = 0 To restaurantTotIDs.Count - 1
            tipTotal += orderDao.getTips(restaurantTotIDs(i).OrderIDProperty)
            discount += orderDao.getDiscount(restaurantTotIDs(i).OrderIDProperty)
        Next

        ' With no orders the pool stays empty, an error text is set and the pay-table screen is
        ' shown, yet the four bills are still cleared and their buttons reset below.
        If restaurantTotIDs.Count > 0 Then
            allItems = orderDao.getOrderItemsByTable(getTableName(TableTakeawaySelected))

            ' The total discount is split evenly per line, not by price: 6.00 over three lines
            ' gives 2.00 off each. With no items the division is skipped, so zero never divides.
            If discount <> 0 And allItems.Count > 0 Then
                oneDiscount = discount / allItems.Count
            End If


            Dim orderitems As splitTableCartDTO
            Dim temporderItems As New List(Of splitTableCartDTO)

            For i As Integer = 0 To allItems.Count - 1
                orderitems = New splitTableCartDTO
                orderitems.t_indexProperty = i
                orderitems.t_productProperty = allItems(i).t_dscaProperty.Trim
                orderitems.t_qanaProperty = allItems(i).t_qanaProperty
                ' Subtracts the line's share of discount, then rounds down to a multiple of five
                ' cents: 12.37 becomes 1237 cents, 1237 \ 5 is 247, and 247 / 20 gives 12.35,
                ' which is stored as currency text.
                orderitems.t_amtaIncGSTProperty = String.Format("{0:C}", (CLng(CDbl(allItems(i).t_amtaIncGst_Property - oneDiscount) * 100) \ 5) / 20)
                orderitems.t_orderItemIDProperty = allItems(i).P1_Property
                temporderItems.Add(orderitems)
            Next

            theMainDG = temporderItems
            populateTableDGForSplit()
            ' The label comes from getTableTotal rather than from the discounted, rounded lines
            ' built above.
            Dim tableTotal As Double = getTableTotal(TableTakeawaySelected, "")
            lblSplitOrderTotal.Text = String.Format("{0:C}", tableTotal)
        Else
            frmError.lblError.Text = "Oops, error while getting Table Items"
            showPayTableOrder()
        End If
        ' All four bills are still empty at this point, so these calls leave dgSplitSmall bound to
        ' an empty list and lblSplitSelectedBill at zero.
        populateSplitSmall(1)
        populateSplitSmall(2)
        populateSplitSmall(3)
        populateSplitSmall(4)
        splitLevelSelected = 1

        btnBill_1.Text = "Bill 1"
        btnBill_2.Text = "Bill 2"
        btnBill_3.Text = "Bill 3"
        btnBill_4.Text = "Bill 4"
        btnBill_1.Visible = True
        btnBill_2.Visible = True
        btnBill_3.Visible = True
        btnBill_4.Visible = True

        ' Bill 1 gets a different colour from the other three, matching splitLevelSelected = 1.
        btnBill_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(74, Byte), Integer))
        btnBill_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnBill_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnBill_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))

        ' Payment stays locked while any line is still in the pool; moveSplitMainLine unlocks it
        ' once theMainDG is empty.
        btnVisa_Split.Enabled = False
        btnMasterCard_Split.Enabled = False
        btnAMEX_Split.Enabled = False
        btnEFTPOS_Split.Enabled = False
        btnCASH_Split.Enabled = False
        lblLocked.Visible = True

        ' Lines that already have a partial payment record are taken out of the pool and placed on
        ' bill 1, and bill 1 is then marked PAID.
        Dim itemIDs As New List(Of Integer)
        Dim iID As Integer
        Dim paidTotal As Double
        For i As Integer = 0 To allItems.Count - 1
            iID = orderDao.isPartialPayIDExist(allItems(i).P1_Property)
            If iID > 0 Then
                itemIDs.Add(allItems(i).P1_Property)
                Dim index As Integer = i
                Dim orderitems1 As New splitTableCartDTO
                orderitems1.t_indexProperty = 1
                ' Unlike the pool rows, these copies carry the stored amount without the discount
                ' share or five-cent rounding, and paidTotal sums those same amounts.
                orderitems1.t_amtaIncGSTProperty = allItems(i).t_amtaIncGst_Property
                orderitems1.t_productProperty = allItems(i).t_dscaProperty.Trim
                orderitems1.t_qanaProperty = allItems(i).t_qanaProperty
                orderitems1.t_orderItemIDProperty = allItems(i).P1_Property

                paidTotal += allItems(i).t_amtaIncGst_Property

                theMainDG1.Add(orderitems1)

                ' Renumbering after each add keeps t_indexProperty equal to the line's position in
                ' theMainDG1, which the move handlers rely on when they call RemoveAt.
                For ix As Integer = 0 To theMainDG1.Count - 1
                    theMainDG1(ix).t_indexProperty = ix
                Next
            End If
        Next


        If itemIDs.Count > 0 Then

            ' The already paid amount is recorded once in splitPay, always labelled Cash here.
            If paidTotal > 0 Then
                Dim spString As splitPayDTO
                spString = New splitPayDTO
                spString.t_amountProperty = paidTotal
                spString.t_paidByProperty = "Cash"
                splitPay.Add(spString)
            End If

            ' For each paid order item ID only the first matching pool line is removed; Exit For
            ' is needed because RemoveAt shifts later lines while the inner loop's bound was fixed
            ' on entry.
            For i As Integer = 0 To itemIDs.Count - 1
                For ix As Integer = 0 To theMainDG.Count - 1
                    If theMainDG(ix).t_orderItemIDProperty = itemIDs(i) Then
                        theMainDG.RemoveAt(ix)
                        Exit For
                    End If
                Next
            Next

            splitLevelSelected = 1
            populateSplitSmall(1)
            populateTableDGForSplit()
            ' The pool is renumbered after the removals so positions and indexes line up again
            ' before any click.
            For ix As Integer = 0 To theMainDG.Count - 1
                theMainDG(ix).t_indexProperty = ix
            Next

            ' Partial-pay buttons hide because bill 1, the bill in focus, is already PAID.
            btnPartialPay.Visible = False
            btnPartialPayVisa.Visible = False
            btnPartialPayMastercard.Visible = False
            btnPartialPayAmex.Visible = False
            btnPartialPayEftpos.Visible = False
            Label71.Visible = False
            ' The PAID text is the flag both move handlers test to block changes to a bill.
            btnBill_1.Text = "PAID"
            btnBill_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        End If
    End Sub

    ''' <summary>
    ''' Rebinds dgSplitMain to theMainDG and styles it. Binding first to an empty list resets the
    ''' grid; the Columns lookups below assume the bound type supplies at least five columns.
    ''' </summary>
    Sub populateTableDGForSplit()
        Dim check1, check2 As Integer
        check1 = 0 : check2 = 0

        Dim passItems As New List(Of splitTableCartDTO)

        dgSplitMain.DataSource = passItems


        Dim defaultColor As Integer = 0

        If theMainDG.Count > 0 Then
            check1 = 1
            ' ToList gives the grid its own list, so later Add and RemoveAt on theMainDG don't
            ' reach the grid until this method runs again.
            dgSplitMain.DataSource = theMainDG.ToList()

        End If

        ' More than five rows narrows the fourth column from 70 to 53.
        If theMainDG.Count > 5 Then
            check2 = 1
        End If
        dgSplitMain.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' Column 0 is hidden but still read: moveSplitMainLine takes its value as the row's index.
        dgSplitMain.Columns(0).Visible = False
        dgSplitMain.Columns(1).Width = "179"
        dgSplitMain.Columns(2).Width = "29"

        If check2 = 1 Then
            dgSplitMain.Columns(3).Width = "53"
        Else
            dgSplitMain.Columns(3).Width = "70"
        End If

        dgSplitMain.Columns(4).Visible = False

        Dim count As Integer = 0
        ' ColumnCount <> Nothing compares against 0, the default value of Integer.
        If dgSplitMain.ColumnCount <> Nothing Then
            For Each row As DataGridViewRow In dgSplitMain.Rows
                ' Rows are striped: defaultColor starts at 0 and flips after each row, so row 0 is
                ' white, row 1 Gainsboro, row 2 white and so on; the assignments inside the cell
                ' loops are overwritten by the flip.
                If defaultColor = 0 Then

                    For Each cell As DataGridViewCell In row.Cells
                        cell.Style.BackColor = ColorTranslator.FromHtml("#ffffff")
                        defaultColor = 0
                    Next
                Else
                    For Each cell As DataGridViewCell In row.Cells
                        cell.Style.BackColor = Color.Gainsboro
                        defaultColor = 1
                    Next
                End If

                If defaultColor = 0 Then
                    defaultColor = 1
                Else
                    defaultColor = 0
                End If

                count += 1
            Next
        End If
        ' Clears the selection on the first row after binding, so that row isn't shown as picked
        ' before the user clicks.
        If theMainDG.Count > 0 Then
            dgSplitMain.Rows(0).Selected = False
        End If
        ' Scrolls so the last pool line is at the top of the view; any exception thrown by the
        ' scroll is swallowed.
        Try
            If theMainDG.Count > 0 Then
                dgSplitMain.FirstDisplayedScrollingRowIndex = theMainDG.Count - 1
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the bill numbered theIndex in dgSplitSmall and its subtotal in lblSplitSelectedBill.
    ''' Any value other than 1, 2 or 3 selects bill 4, and theMain refers to that bill's own list,
    ''' not a copy.
    ''' </summary>
    Sub populateSplitSmall(ByVal theIndex As Integer)
        Dim check1, check2 As Integer
        check1 = 0 : check2 = 0

        Dim subtotal As Double
        Dim theMain As New List(Of splitTableCartDTO)

        If theIndex = 1 Then
            theMain = theMainDG1
        ElseIf theIndex = 2 Then
            theMain = theMainDG2
        ElseIf theIndex = 3 Then
            theMain = theMainDG3
        Else
            theMain = theMainDG4
        End If

        ' The subtotal is recomputed from scratch on each call; an empty bill shows zero in
        ' currency format.
        If theMain.Count > 0 Then
            For i As Integer = 0 To theMain.Count - 1
                subtotal += theMain(i).t_amtaIncGSTProperty
            Next
            lblSplitSelectedBill.Text = String.Format("{0:C}", subtotal)
        Else
            lblSplitSelectedBill.Text = String.Format("{0:C}", 0)
        End If

        Dim passItems As New List(Of splitTableCartDTO)
        dgSplitSmall.DataSource = passItems

        Dim defaultColor As Integer = 0

        If theMain.Count > 0 Then
            check1 = 1
            dgSplitSmall.DataSource = theMain.ToList()

        End If

        ' The threshold here is four rows, one fewer than the main grid's five.
        If theMain.Count > 4 Then
            check2 = 1
        End If
        dgSplitSmall.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgSplitSmall.Columns(0).Visible = False
        dgSplitSmall.Columns(1).Width = "179"
        dgSplitSmall.Columns(2).Width = "29"

        If check2 = 1 Then
            dgSplitSmall.Columns(3).Width = "53"
        Else
            dgSplitSmall.Columns(3).Width = "70"
        End If

        dgSplitSmall.Columns(4).Visible = False

        Dim count As Integer = 0
        If dgSplitSmall.ColumnCount <> Nothing Then
            ' Same white and Gainsboro striping as dgSplitMain, starting white on row 0.
            For Each row As DataGridViewRow In dgSplitSmall.Rows
                If defaultColor = 0 Then

                    For Each cell As DataGridViewCell In row.Cells
                        cell.Style.BackColor = ColorTranslator.FromHtml("#ffffff")
                        defaultColor = 0
                    Next
                Else
                    For Each cell As DataGridViewCell In row.Cells
                        cell.Style.BackColor = Color.Gainsboro
                        defaultColor = 1
                    Next
                End If

                If defaultColor = 0 Then
                    defaultColor = 1
                Else
                    defaultColor = 0
                End If

                count += 1
            Next
        End If
        If theMain.Count > 0 Then
            dgSplitSmall.Rows(0).Selected = False
        End If
        Try
            If theMain.Count > 0 Then
                dgSplitSmall.FirstDisplayedScrollingRowIndex = theMain.Count - 1
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgSplitMain_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgSplitMain.CellMouseClick
        ' The move rebuilds the grid, which Mono's DataGridView still reads after this event, so
        ' it runs after the click.
        BeginInvoke(New MethodInvoker(AddressOf moveSplitMainLine))
    End Sub

    ''' <summary>
    ''' Moves the clicked pool line onto the bill chosen by splitLevelSelected, then rebinds both
    ''' grids.
    ''' </summary>
    Private Sub moveSplitMainLine()
        ' While barcodeFlag is 1 the click is ignored; if enterKeyPressed also returns 1 the
        ' barcode error is shown.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                Call showBarcodeError()
            End If
            Return
        End If

        ' Acts only when the grid has a current row and a selection.
        If dgSplitMain.Rows.IndexOf(dgSplitMain.CurrentRow) > -1 AndAlso dgSplitMain.SelectedRows.Count > 0 Then

            ' A bill marked PAID accepts no more lines.
            If splitLevelSelected = 1 And btnBill_1.Text = "PAID" Then
                Return
            End If
            If splitLevelSelected = 2 And btnBill_2.Text = "PAID" Then
                Return
            End If
            If splitLevelSelected = 3 And btnBill_3.Text = "PAID" Then
                Return
            End If
            If splitLevelSelected = 4 And btnBill_4.Text = "PAID" Then
                Return
            End If

            ' The hidden column 0 holds the row's t_indexProperty.
            Dim getIndex As Integer = dgSplitMain.SelectedRows(0).Cells(0).Value

            Dim tempCart As New splitTableCartDTO
            ' tempCart.t_indexProperty serves as a found flag, 0 or 1, until the renumbering of
            ' the target bill overwrites it.
            tempCart.t_indexProperty = 0
            For i As Integer = 0 To theMainDG.Count - 1
                If theMainDG(i).t_indexProperty = getIndex Then
                    tempCart.t_indexProperty = 1
                    tempCart.t_amtaIncGSTProperty = theMainDG(i).t_amtaIncGSTProperty
                    tempCart.t_productProperty = theMainDG(i).t_productProperty
                    tempCart.t_qanaProperty = theMainDG(i).t_qanaProperty
                    tempCart.t_orderItemIDProperty = theMainDG(i).t_orderItemIDProperty
                End If
            Next

            If tempCart.t_indexProperty = 1 Then

                ' RemoveAt treats the index as a position, which holds because every change to
                ' theMainDG is followed by renumbering 0 to Count - 1: with lines indexed 0, 1, 2,
                ' clicking index 1 removes position 1, and the two left become 0 and 1.
                theMainDG.RemoveAt(getIndex)

                If splitLevelSelected = 1 Then
                    theMainDG1.Add(tempCart)
                    populateSplitSmall(1)
                    For i As Integer = 0 To theMainDG1.Count - 1
                        theMainDG1(i).t_indexProperty = i
                    Next
                ElseIf splitLevelSelected = 2 Then
                    theMainDG2.Add(tempCart)
                    populateSplitSmall(2)
                    For i As Integer = 0 To theMainDG2.Count - 1
                        theMainDG2(i).t_indexProperty = i
                    Next
                ElseIf splitLevelSelected = 3 Then
                    theMainDG3.Add(tempCart)
                    populateSplitSmall(3)
                    For i As Integer = 0 To theMainDG3.Count - 1
                        theMainDG3(i).t_indexProperty = i
                    Next
                ElseIf splitLevelSelected = 4 Then
                    theMainDG4.Add(tempCart)
                    populateSplitSmall(4)
                    For i As Integer = 0 To theMainDG4.Count - 1
                        theMainDG4(i).t_indexProperty = i
                    Next
                End If

                populateTableDGForSplit()
                For i As Integer = 0 To theMainDG.Count - 1
                    theMainDG(i).t_indexProperty = i
                Next
            End If

            ' Once the pool is empty, bills left with no lines are hidden and payment unlocks.
            If theMainDG.Count = 0 Then
                If theMainDG1.Count = 0 Then
                    btnBill_1.Visible = False
                End If
                If theMainDG2.Count = 0 Then
                    btnBill_2.Visible = False
                End If
                If theMainDG3.Count = 0 Then
                    btnBill_3.Visible = False
                End If
                If theMainDG4.Count = 0 Then
                    btnBill_4.Visible = False
                End If

                btnVisa_Split.Enabled = True
                btnMasterCard_Split.Enabled = True
                btnAMEX_Split.Enabled = True
                btnEFTPOS_Split.Enabled = True
                btnCASH_Split.Enabled = True
                lblLocked.Visible = False
            End If
            ' Partial-pay buttons show after any handled click, even one that found no matching
            ' line.
            btnPartialPay.Visible = True
            btnPartialPayVisa.Visible = True
            btnPartialPayMastercard.Visible = True
            btnPartialPayAmex.Visible = True
            btnPartialPayEftpos.Visible = True
            Label71.Visible = True

        End If
    End Sub

    Private Sub dgSplitSmall_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgSplitSmall.CellMouseClick
        ' As dgSplitMain: the move runs after the click.
        BeginInvoke(New MethodInvoker(AddressOf moveSplitSmallLine))
    End Sub

    ''' <summary>
    ''' Moves the clicked line from the bill in focus back to the pool.
    ''' </summary>
    Private Sub moveSplitSmallLine()
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                Call showBarcodeError()
            End If
            Return
        End If

        If dgSplitSmall.Rows.IndexOf(dgSplitSmall.CurrentRow) > -1 AndAlso dgSplitSmall.SelectedRows.Count > 0 Then

            ' theMain aliases the bill's own list, so RemoveAt below changes that bill directly.
            Dim theMain As New List(Of splitTableCartDTO)
            If splitLevelSelected = 1 Then
                If btnBill_1.Text = "PAID" Then
                    Return
                End If
                theMain = theMainDG1
            ElseIf splitLevelSelected = 2 Then
                If btnBill_2.Text = "PAID" Then
                    Return
                End If
                theMain = theMainDG2
            ElseIf splitLevelSelected = 3 Then
                If btnBill_3.Text = "PAID" Then
                    Return
                End If
                theMain = theMainDG3
            ElseIf splitLevelSelected = 4 Then
                If btnBill_4.Text = "PAID" Then
                    Return
                End If
                theMain = theMainDG4
            End If

            ' No line may go back to the pool while any bill is PAID, even a bill other than the
            ' one in focus; a message is shown through hideThenShow(1) instead.
            If btnBill_1.Text = "PAID" Or btnBill_2.Text = "PAID" Or btnBill_3.Text = "PAID" Or btnBill_4.Text = "PAID" Then
                frmInformation.lblInformation.Text = "This action can't be done because 1 of the bills is marked as Paid!" & vbNewLine & "Try clicking Cancel then start over?"
                Call hideThenShow(1)
                Return
            End If

                ' As with the pool, the index is used as a position, so it must match the bill's
                ' renumbered order.
                Dim getIndex As Integer = dgSplitSmall.SelectedRows(0).Cells(0).Value

                Dim tempCart As New splitTableCartDTO
                tempCart.t_indexProperty = 0
                For i As Integer = 0 To theMain.Count - 1
                    If theMain(i).t_indexProperty = getIndex Then
                        tempCart.t_indexProperty = 1
                        tempCart.t_amtaIncGSTProperty = theMain(i).t_amtaIncGSTProperty
                        tempCart.t_productProperty = theMain(i).t_productProperty
                        tempCart.t_qanaProperty = theMain(i).t_qanaProperty
                        tempCart.t_orderItemIDProperty = theMain(i).t_orderItemIDProperty
                    End If
                Next

                If tempCart.t_indexProperty = 1 Then

                    theMain.RemoveAt(getIndex)

                    If splitLevelSelected = 1 Then
                        populateSplitSmall(1)
                        For i As Integer = 0 To theMainDG1.Count - 1
                            theMainDG1(i).t_indexProperty = i
                        Next
                    ElseIf splitLevelSelected = 2 Then
                        populateSplitSmall(2)
                        For i As Integer = 0 To theMainDG2.Count - 1
                            theMainDG2(i).t_indexProperty = i
                        Next
                    ElseIf splitLevelSelected = 3 Then
                        populateSplitSmall(3)
                        For i As Integer = 0 To theMainDG3.Count - 1
                            theMainDG3(i).t_indexProperty = i
                        Next
                    ElseIf splitLevelSelected = 4 Then
                        populateSplitSmall(4)
                        For i As Integer = 0 To theMainDG4.Count - 1
                            theMainDG4(i).t_indexProperty = i
                        Next
                    End If

                    ' The returned line goes to the end of the pool, and the pool is renumbered
                    ' after the rebind.
                    theMainDG.Add(tempCart)
                    populateTableDGForSplit()
                    For i As Integer = 0 To theMainDG.Count - 1
                        theMainDG(i).t_indexProperty = i
                    Next

                    ' The pool holds lines again, so payment locks.
                    btnVisa_Split.Enabled = False
                    btnMasterCard_Split.Enabled = False
                    btnAMEX_Split.Enabled = False
                    btnEFTPOS_Split.Enabled = False
                    btnCASH_Split.Enabled = False
                    lblLocked.Visible = True

                End If

        End If
        ' This tail runs for any click that passes the barcode and PAID checks, selected row or
        ' not: the partial-pay buttons show only while the bill in focus has lines.
        btnPartialPay.Visible = False
        btnPartialPayVisa.Visible = False
        btnPartialPayMastercard.Visible = False
        btnPartialPayAmex.Visible = False
        btnPartialPayEftpos.Visible = False
        Label71.Visible = False

        If splitLevelSelected = 1 Then
            If theMainDG1.Count > 0 Then
                btnPartialPay.Visible = True
                btnPartialPayVisa.Visible = True
                btnPartialPayMastercard.Visible = True
                btnPartialPayAmex.Visible = True
                btnPartialPayEftpos.Visible = True
                Label71.Visible = True
            End If
        ElseIf splitLevelSelected = 2 Then
            If theMainDG2.Count > 0 Then
                btnPartialPay.Visible = True
                btnPartialPayVisa.Visible = True
                btnPartialPayMastercard.Visible = True
                btnPartialPayAmex.Visible = True
                btnPartialPayEftpos.Visible = True
                Label71.Visible = True
            End If
        ElseIf splitLevelSelected = 3 Then
            If theMainDG3.Count > 0 Then
                btnPartialPay.Visible = True
                btnPartialPayVisa.Visible = True
                btnPartialPayMastercard.Visible = True
                btnPartialPayAmex.Visible = True
                btnPartialPayEftpos.Visible = True
                Label71.Visible = True
            End If
        ElseIf splitLevelSelected = 4 Then
            If theMainDG4.Count > 0 Then
                btnPartialPay.Visible = True
                btnPartialPayVisa.Visible = True
                btnPartialPayMastercard.Visible = True
                btnPartialPayAmex.Visible = True
                btnPartialPayEftpos.Visible = True
                Label71.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns to the pay-table screen and leaves the split lists as they are; blocked the same way
    ''' as the grid clicks while barcodeFlag is 1.
    ''' </summary>
    Private Sub btnCloseSplitBill_Click(sender As Object, e As EventArgs)
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                Call showBarcodeError()
            End If
            Return
        End If

        showPayTableOrder()

    End Sub

End Class
