' Runs the table-payment screen of the main form: card buttons, other tender buttons, customer
' lookup with loyalty discount, tips, split, cancel and clear-last. Each card handler takes the
' typed amount, or the one already entered, and rejects it when it exceeds the remaining total
' shown in txtTotal_2. It then drives the pcEftpos control, starts a purchase through YYadapter
' when isTyroProperty is 1, or records the tender directly through YYEftposAddTo. The other tender
' handlers record a named payment, subtract YYAmountEntered from YYremainingTotal and call doPay
' once the shown remainder reaches zero or less. Every handler first checks barcodeFlag and, when
' it is 1, only reacts to a pending Enter key.
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.Order
Imports JALRATIX.Common
Imports JALRATIX.Common.Constants

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on btnSearchCustomersTable_Click can bind to
    ''' its Click event.
    ''' </summary>
    Friend WithEvents btnSearchCustomersTable As System.Windows.Forms.Button

    ''' <summary>
    ''' Set to 9 by btnTableAddTips_Click just before showLogin when no one is logged in; the tip
    ''' flow then stops on that click.
    ''' </summary>
    Dim goBackAfterLogin As Integer

#Region "doTransaction"

    ''' <summary>
    ''' Records a card tender with index 6 for YYEftposAddTo and YYprocessIndex, and processIndex 6.
    ''' The four card handlers differ only in these index numbers, so a change to the flow has to be
    ''' repeated in each of them.
    ''' </summary>
    Private Sub btnJCB_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJCB_2.Click
        ' While barcodeFlag is 1 the click does nothing except call showBarcodeError when
        ' enterKeyPressed returns 1; the payment logic runs only when barcodeFlag is not 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            Dim amount As Double

            ' A YYAmountEntered of 0 means no amount was keyed, so the whole remaining total in
            ' txtTotal_2 is taken; an empty box is first set to "0" so CDbl does not throw. For
            ' example, with 45.50 shown and nothing keyed, amount becomes 45.50 and is copied into
            ' YYtheLabel and YYAmountEntered before YYmakeDouble runs.
            If YYAmountEntered = 0 Then
                If txtTotal_2.Text = "" Then txtTotal_2.Text = "0"
                amount = CDbl(txtTotal_2.Text)

                YYtheLabel = amount
                YYAmountEntered = YYtheLabel

                YYmakeDouble()
            Else
                amount = YYAmountEntered
            End If

            ' An amount above the remaining total is refused: 60 keyed against 45.50 remaining
            ' sets the message with 45.50 formatted as currency in defaultCulture, calls
            ' hideThenShow(1), clears the entry via YYdoClear and YYmakeDouble, and leaves without
            ' recording anything.
            If amount > CDbl(txtTotal_2.Text) Then
                frmInformation.lblInformation.Text = "Please enter an amount: " & vbCrLf & _
               "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

                hideThenShow(1)

                YYdoClear()
                YYmakeDouble()

                Exit Sub
            End If

            ' Routing: with isPCEftposProperty 1 the pcEftpos control runs the transaction, except
            ' for two business-name matches that record the tender directly; otherwise
            ' isTyroProperty 1 starts a YYadapter purchase, and with neither option the tender is
            ' recorded directly.
            If optionsDTO.isPCEftposProperty = 1 Then
                ' The first exception applies only when the business name contains this text and
                ' isServer is 0; And evaluates both sides here.
                If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA")) And isServer = 0 Then
                    YYEftposAddTo(6)
                Else
                    ' The second exception needs the business-name match and a cash drawer setting
                    ' containing "DINE IN " including its trailing space.
                    If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA")) And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                        YYEftposAddTo(6)
                    Else
                        Try
                            ' Both indexes are set before DoTransaction, so they already hold this
                            ' card's values while the transaction runs.
                            YYprocessIndex = 6
                            processIndex = 6

                            pcEftpos.whereFrom = 1

                            pcEftpos.AxCsdEft1.CutReceipt = False
                            pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                            ' The reference is taken from RandomNumber each time this path runs.
                            pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                            ' A positive amount is sent as type "P"; zero or a negative amount is
                            ' sent as "R", so a refund goes through the same button.
                            If amount > 0 Then
                                pcEftpos.AxCsdEft1.TxnType = "P"
                            Else
                                pcEftpos.AxCsdEft1.TxnType = "R"
                            End If
                            ' The Double is turned into text and parsed back into the Decimal the
                            ' control takes; the cash-out amount is set to 0.
                            pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CStr(amount))
                            pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(CStr(0))
                            pcEftpos.AxCsdEft1.DoTransaction()
                        Catch ex As Exception
                            frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                            Me.Hide()
                            frmError.ShowDialog()
                            Me.Show()
                            Exit Sub
                        End Try
                    End If
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    YYprocessIndex = 6
                    YYEFTPOSOrderTotal = amount
                    ' The purchase amount is passed in hundredths as an Int32: 45.5 becomes 4550;
                    ' Convert.ToInt32 rounds any leftover fraction. YYEFTPOSOrderTotal keeps the
                    ' Double amount alongside it.
                    YYadapter.Purchase(Convert.ToInt32(Double.Parse(CStr(amount * 100))), 0)
                Else
                    YYEftposAddTo(6)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnJCB_2_Click, with index 5 for YYEftposAddTo and YYprocessIndex.
    ''' </summary>
    Private Sub btnDiners_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiners_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            Dim amount As Double

            If YYAmountEntered = 0 Then
                If txtTotal_2.Text = "" Then txtTotal_2.Text = "0"
                amount = CDbl(txtTotal_2.Text)

                YYtheLabel = amount
                YYAmountEntered = YYtheLabel

                YYmakeDouble()
            Else
                amount = YYAmountEntered
            End If

            If amount > CDbl(txtTotal_2.Text) Then
                frmInformation.lblInformation.Text = "Please enter an amount: " & vbCrLf & _
                "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

                hideThenShow(1)

                YYdoClear()
                YYmakeDouble()

                Exit Sub
            End If

            If optionsDTO.isPCEftposProperty = 1 Then
                If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA")) And isServer = 0 Then
                    YYEftposAddTo(5)
                Else
                    If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA")) And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                        YYEftposAddTo(5)
                    Else
                        Try
                            YYprocessIndex = 5
                            ' processIndex is 6 here, the same value the JCB handler sets, while
                            ' YYprocessIndex is 5.
                            processIndex = 6

                            pcEftpos.whereFrom = 1

                            pcEftpos.AxCsdEft1.CutReceipt = False
                            pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                            pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                            If amount > 0 Then
                                pcEftpos.AxCsdEft1.TxnType = "P"
                            Else
                                pcEftpos.AxCsdEft1.TxnType = "R"
                            End If
                            pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CStr(amount))
                            pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(CStr(0))
                            pcEftpos.AxCsdEft1.DoTransaction()
                        Catch ex As Exception
                            frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                            Me.Hide()
                            frmError.ShowDialog()
                            Me.Show()
                            Exit Sub
                        End Try
                    End If
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    YYprocessIndex = 5
                    YYEFTPOSOrderTotal = amount
                    YYadapter.Purchase(Convert.ToInt32(Double.Parse(CStr(amount * 100))), 0)
                Else
                    YYEftposAddTo(5)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnJCB_2_Click, with index 4 for YYEftposAddTo and YYprocessIndex and
    ''' processIndex 6.
    ''' </summary>
    Private Sub btnMulitpay_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMulitpay_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            Dim amount As Double

            If YYAmountEntered = 0 Then
                If txtTotal_2.Text = "" Then txtTotal_2.Text = "0"
                amount = CDbl(txtTotal_2.Text)

                YYtheLabel = amount
                YYAmountEntered = YYtheLabel

                YYmakeDouble()
            Else
                amount = YYAmountEntered
            End If

            If amount > CDbl(txtTotal_2.Text) Then
                frmInformation.lblInformation.Text = "Please enter an amount: " & vbCrLf & _
                "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

                hideThenShow(1)

                YYdoClear()
                YYmakeDouble()

                Exit Sub
            End If

            If optionsDTO.isPCEftposProperty = 1 Then
                If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA")) And isServer = 0 Then
                    YYEftposAddTo(4)
                Else
                    If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA")) And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                        YYEftposAddTo(4)
                    Else
                        Try
                            YYprocessIndex = 4
                            processIndex = 6

                            pcEftpos.whereFrom = 1

                            pcEftpos.AxCsdEft1.CutReceipt = False
                            pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                            pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                            If amount > 0 Then
                                pcEftpos.AxCsdEft1.TxnType = "P"
                            Else
                                pcEftpos.AxCsdEft1.TxnType = "R"
                            End If
                            pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CStr(amount))
                            pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(CStr(0))
                            pcEftpos.AxCsdEft1.DoTransaction()
                        Catch ex As Exception
                            frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                            Me.Hide()
                            frmError.ShowDialog()
                            Me.Show()
                            Exit Sub
                        End Try
                    End If
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    YYprocessIndex = 4
                    YYEFTPOSOrderTotal = amount
                    YYadapter.Purchase(Convert.ToInt32(Double.Parse(CStr(amount * 100))), 0)
                Else
                    YYEftposAddTo(4)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnJCB_2_Click, with index 3 for YYEftposAddTo and YYprocessIndex.
    ''' </summary>
    Private Sub YYbtnAmex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtnAmex.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            Dim amount As Double

            If YYAmountEntered = 0 Then
                If txtTotal_2.Text = "" Then txtTotal_2.Text = "0"
                amount = CDbl(txtTotal_2.Text)

                YYtheLabel = amount
                YYAmountEntered = YYtheLabel

                YYmakeDouble()
            Else
                amount = YYAmountEntered
            End If

            If amount > CDbl(txtTotal_2.Text) Then
                frmInformation.lblInformation.Text = "Please enter an amount: " & vbCrLf & _
                "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

                hideThenShow(1)

                YYdoClear()
                YYmakeDouble()

                Exit Sub
            End If

            If optionsDTO.isPCEftposProperty = 1 Then
                If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA")) And isServer = 0 Then
                    YYEftposAddTo(3)
                Else
                    If (invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA")) And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                        YYEftposAddTo(3)
                    Else
                        Try
                            YYprocessIndex = 3
                            ' On this handler's pcEftpos path processIndex is 7, where the other
                            ' three card handlers set 6.
                            processIndex = 7

                            pcEftpos.whereFrom = 1

                            pcEftpos.AxCsdEft1.CutReceipt = False
                            pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                            pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                            If amount > 0 Then
                                pcEftpos.AxCsdEft1.TxnType = "P"
                            Else
                                pcEftpos.AxCsdEft1.TxnType = "R"
                            End If
                            pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CStr(amount))
                            pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(CStr(0))
                            pcEftpos.AxCsdEft1.DoTransaction()
                        Catch ex As Exception
                            frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                            Me.Hide()
                            frmError.ShowDialog()
                            Me.Show()
                            Exit Sub
                        End Try
                    End If
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    YYprocessIndex = 3
                    YYEFTPOSOrderTotal = amount
                    YYadapter.Purchase(Convert.ToInt32(Double.Parse(CStr(amount * 100))), 0)
                Else
                    YYEftposAddTo(3)
                End If
            End If
        End If
    End Sub
#End Region

#Region "payWithOptions"

    ''' <summary>
    ''' Records a "Groupee" tender for YYAmountEntered, then lowers YYremainingTotal by that amount
    ''' and shows the result as currency. Example: 30 remaining and 10 entered leaves 20 and no
    ''' doPay; entering 30 leaves 0, which triggers doPay.
    ''' </summary>
    Private Sub btnGroupee_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupee_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYpopulatePayment("Groupee")
            YYremainingTotal = YYremainingTotal - YYAmountEntered
            txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))

            ' The check parses the formatted currency text back, so a remainder of exactly zero
            ' and an overpayment both finish the sale.
            If CDbl(txtTotal_2.Text) <= 0 Then
                doPay()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btnGroupee_2_Click, but the label depends on the business name: a match on
    ''' this lower-case text records one label, anything else records the other.
    ''' </summary>
    Private Sub btnUnion_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnion_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            If invoiceDTO.t_businessNameProperty.ToLower.Contains("fenledor") Then
                YYpopulatePayment("Eat Club")
            Else
                YYpopulatePayment("Online Vouchers")
            End If

            YYremainingTotal = YYremainingTotal - YYAmountEntered
            txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))

            If CDbl(txtTotal_2.Text) <= 0 Then
                doPay()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btnGroupee_2_Click with its own payment label.
    ''' </summary>
    Private Sub btnPayPal_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayPal_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYpopulatePayment("PayPal")
            YYremainingTotal = YYremainingTotal - YYAmountEntered
            txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))

            If CDbl(txtTotal_2.Text) <= 0 Then
                doPay()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btnGroupee_2_Click with the "Charity" label.
    ''' </summary>
    Private Sub btnCharity_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCharity_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYpopulatePayment("Charity")
            YYremainingTotal = YYremainingTotal - YYAmountEntered
            txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))

            If CDbl(txtTotal_2.Text) <= 0 Then
                doPay()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer search and, when a customer is chosen, loads them; if that turns a zero
    ''' customerDiscount into a positive one, the discount is spread over the table's orders and the
    ''' table view is rebuilt.
    ''' </summary>
    Private Sub btnSearchCustomersTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomersTable.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            ' The frmSearch flags are raised only for the duration of hideThenShow(4) and lowered
            ' right after, so later searches do not inherit them; selectCustomer is zeroed first,
            ' so a positive value afterwards comes from this search.
            frmSearch.fromHomepage = 1
            selectCustomer = 0
            frmSearch.isCustomer = 1
            frmSearch.isCustomerMain = 1
            hideThenShow(4)
            frmSearch.isCustomerMain = 0
            frmSearch.fromHomepage = 0

            If selectCustomer > 0 Then
                Dim rewriteNote As Integer

                rewriteNote = 0

                ' rewriteNote remembers that no discount was active before populateCustomer, so a
                ' discount is only written when this pick introduces one, not when one was already
                ' active.
                If customerDiscount = 0 Then
                    rewriteNote = 1
                End If

                populateCustomer("", selectCustomer)

                If customerDiscount > 0 And rewriteNote = 1 Then

                    Dim dao As New orderDAOImpl
                    Dim YYtempDTO As New List(Of paymentRestaurantDTO)

                    YYtempDTO = dao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)

                    Dim YYtotal As Double = getTableTotal(TableTakeawaySelected, "")
                    ' The discount is a percentage of the whole table: a 200 total at 10% gives
                    ' 20.
                    Dim XXthePercent As Double = YYtotal * customerDiscount / 100
                    If XXthePercent <> 0 Then
                        If YYtempDTO.Count >= 1 Then

                            ' The discount is spread order by order, each order's share capped at
                            ' its total minus 1: with order totals 15 and 50 and a 20 discount,
                            ' the first gets 14 leaving 6, and the second (49 > 6) gets 6 and the
                            ' loop stops. Any amount left after the last order is not applied.
                            For i As Integer = 0 To YYtempDTO.Count - 1

                                If YYtempDTO(i).orderTotalProperty - 1 > XXthePercent Then
                                    dao.addDiscountToOrder(YYtempDTO(i).OrderIDProperty, XXthePercent)
                                    Exit For
                                Else
                                    dao.addDiscountToOrder(YYtempDTO(i).OrderIDProperty, YYtempDTO(i).orderTotalProperty - 1)
                                    XXthePercent = XXthePercent - (YYtempDTO(i).orderTotalProperty - 1)
                                End If

                            Next

                        End If

                        Dim XXstr As String
                        ' The note goes on the first order only; with no orders the index throws
                        ' and the empty Catch skips the note without stopping the refresh below.
                        Try
                            XXstr = "By: " & theStaffName & ":: **Loyalty - " & btnSearchCustomersTable.Text.Trim & " : " & customerDiscount & "%."
                            dao.addOrderDiscountNote(YYtempDTO(0).OrderIDProperty, XXstr)

                        Catch ex As Exception

                        End Try

                        ' After the discount the table options are repopulated, the pay panel
                        ' cleared, XXorderDTO and XXlblTotal reloaded, and xPanel_TableOptions
                        ' moved to 5000,5000 before the labels are set.
                        populateTableOptions()
                        doClearTablePay()
                        XXorderDTO = dao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)
                        xPanel_TableOptions.Location = New Point(5000, 5000)
                        XXlblTotal = getTableTotal(TableTakeawaySelected, "")
                        setTableOrderLabels()
                    End If

                End If

            End If
            ' Reset on every non-barcode path, so a leftover selection cannot trigger a discount
            ' on the next search.
            selectCustomer = 0

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as btnGroupee_2_Click with the "Loyalty" label.
    ''' </summary>
    Private Sub btnLoyalty_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoyalty_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYpopulatePayment("Loyalty")
            YYremainingTotal = YYremainingTotal - YYAmountEntered
            txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))

            If CDbl(txtTotal_2.Text) <= 0 Then
                doPay()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls YYdoClear, then replays each saved partial payment in partialPaidSoFarDTO: its amount
    ''' becomes YYAmountEntered, it is recorded under the label from returnPaidType, and
    ''' YYremainingTotal drops by it. Unlike the tender buttons, doPay is never called here, even if
    ''' the remainder reaches zero.
    ''' </summary>
    Private Sub btnClearLast_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLast_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYdoClear()

            If partialPaidSoFarDTO.Count > 0 Then
                For i As Integer = 0 To partialPaidSoFarDTO.Count - 1

                    YYtheLabel = partialPaidSoFarDTO(i).t_amountProperty
                    YYAmountEntered = YYtheLabel

                    YYmakeDouble()

                    YYpopulatePayment(returnPaidType(partialPaidSoFarDTO(i).t_paidByProperty))
                    YYremainingTotal = YYremainingTotal - YYAmountEntered
                    txtTotal_2.Text = String.Format("{0:C}", CDbl(YYremainingTotal))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tips need a logged-in user; otherwise 9 is stored in goBackAfterLogin, showLogin is called
    ''' and this click ends.
    ''' </summary>
    Private Sub btnTableAddTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTableAddTips.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            If isLoggedIn = 0 Then
                goBackAfterLogin = 9
                showLogin()
                Exit Sub
            End If
            ' hideThenShow(14) runs first and frmTips.theAmount is read afterwards; a zero or
            ' negative amount adds nothing.
            hideThenShow(14)
            Dim tipsAmount As Double = 0
            If frmTips.theAmount > 0 Then
                tipsAmount = frmTips.theAmount
            End If

            If tipsAmount > 0 Then
                Dim orderID As Integer

                orderID = 0

                Dim dao As New orderDAOImpl
                Dim YYtempDTO As New List(Of paymentRestaurantDTO)
                YYtempDTO = dao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)

                ' The tip is attached to the first order of the table; with no orders, orderID
                ' stays 0 and addTips is still called with 0.
                If YYtempDTO.Count > 0 Then
                    orderID = YYtempDTO(0).OrderIDProperty
                End If

                dao.addTips(orderID, tipsAmount)


                populateTableOptions()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the current entry before populateSplitBill and showSplitBill.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            YYdoClear()
            populateSplitBill()
            showSplitBill()
        End If
    End Sub

    ''' <summary>
    ''' Clears the pay state, reselects the table, and swaps panels: xPanel_PayTable goes to
    ''' 5000,5000 and xPanel_TableOptions back to 15,20.
    ''' </summary>
    Private Sub btnCancelTablePay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelTablePay.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            doClearTablePay()
            selectTableTakeaway()
            xPanel_PayTable.Location = New Point(5000, 5000)
            xPanel_TableOptions.Location = New Point(15, 20)
        End If
    End Sub
#End Region

#Region "moveTo"
    ''' <summary>
    ''' Maps indexes 0 to 6 onto a payment label passed to YYpopulatePayment; any other index
    ''' records nothing but still runs the total check below. The card handlers call it when they do
    ''' not start a pcEftpos or YYadapter transaction.
    ''' </summary>
    Sub YYEftposAddTo(ByVal index As Integer)
        If index = 0 Then
            YYpopulatePayment("Eftpos")
        Else
            If index = 1 Then
                YYpopulatePayment("Visa")
            Else
                If index = 2 Then
                    YYpopulatePayment("MasterCard")
                Else
                    If index = 3 Then
                        YYpopulatePayment("Amex")
                    Else
                        If index = 4 Then
                            YYpopulatePayment("Multipay")
                        Else
                            If index = 5 Then
                                YYpopulatePayment("Diners")
                            Else
                                If index = 6 Then
                                    YYpopulatePayment("JCB")
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        End If

        ' Unlike the payWithOptions handlers, nothing is subtracted here; the total shown in
        ' txtTotal_2 decides the outcome. Above 0 sets YYdoNotExit to 1, and zero or less calls
        ' doPay, so 45.50 shown keeps the screen open while 0.00 finishes.
        If CDbl(txtTotal_2.Text) > 0 Then
            YYdoNotExit = 1
        Else
            doPay()
        End If
    End Sub
#End Region

End Class
