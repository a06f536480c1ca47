' Runs the pay-by-table screen. It shows the table's pay panel, keeps a running remaining balance
' as cash, voucher and card payments are entered, and sends card amounts either to the pcEftpos
' control or to a lazily built terminal adapter whose events report back. setTableOrderLabels
' resets the shared per-payment fields and sets the remaining balance from XXlblTotal.
' showPayTableOrder then replays the table's vouchers and earlier partial payments against that
' balance. The cash button and doVoucherStuff call doPay once the balance reaches zero or below,
' while card buttons go through YYEftposAddTo, either directly or after the terminal approves;
' addPay and paySplitOrderOneDTO write payment rows to the database.
Imports System.Drawing.Printing
Imports System.Threading
Imports ADODB
Imports System.IO.Ports
Imports Microsoft.Office.Interop
Imports Tyro.Integ
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Imaging


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTotal_2_2 As System.Windows.Forms.Label
    Friend WithEvents lblAlreadyPaid_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtChange_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountEntered_2 As System.Windows.Forms.TextBox
    Friend WithEvents btnVoucher As System.Windows.Forms.Button
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents xPanel_Login As System.Windows.Forms.Panel


    '-------------------------------PAY BY TABLE LOGIC SEPARATE FROM MAIN FORM ---------------------

    Private XXlblTotal As Double
    ''' <summary>
    ''' Balance still owed on the table. Every payment entered on this screen lowers it, and
    ''' txtTotal_2 shows it formatted as currency.
    ''' </summary>
    Private YYremainingTotal As Double
    ''' <summary>
    ''' Orders that paySplitOrderOneDTO spreads the pooled payments across, in list order.
    ''' </summary>
    Private XXorderDTO As List(Of DTO.Order.paymentRestaurantDTO)

    ''' <summary>
    ''' Amount of the payment currently being entered. Zero means nothing was typed, so the card
    ''' buttons then charge the whole remaining balance.
    ''' </summary>
    Private YYAmountEntered As Double
    ''' <summary>
    ''' Backing field for YYadapter; stays Nothing until the property is first read.
    ''' </summary>
    Private YY_adapter As TerminalAdapter
    ''' <summary>
    ''' Amount last sent to the terminal. YYTransactionCompleted logs it because the transaction
    ''' object's amount is not read.
    ''' </summary>
    Private YYEFTPOSOrderTotal As Double


    '-------------------------------END OF PAY BY TABLE LOGIC SEPARATE FROM MAIN FORM

    '-------------------PAY BY TABLE LOGIC SEPARATE FROM MAIN FORM-------------------


    Public Sub addPay(ByVal payType As String, ByVal tTotal As Double, ByVal tOrderID As Integer, ByVal voucherID As String)

        ' Writes one payment row for an order. A total of zero or less is skipped without any
        ' database call, so callers can pass exhausted amounts harmlessly. A return of 0 from
        ' addPayment is treated as a failed insert and shown through the error form.
        Dim tOrderDAO As New DAO.Order.orderDAOImpl
        Dim tPayDTO As New DTO.Order.paymentDTO

        tPayDTO.t_orderIDProperty = tOrderID
        tPayDTO.t_datePaidProperty = Now
        tPayDTO.t_paymentMethodProperty = payType
        tPayDTO.paidProperty = tTotal

        If tTotal > 0 Then
            If tOrderDAO.addPayment(tPayDTO, voucherID) = 0 Then
                frmError.lblError.Text = "CRITICAL ERROR. Order was partially entered (3)"
                hideThenShow(0)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Spreads pooled payments over XXorderDTO, always taking the first payment with money left.
    ''' Example: orders 30 and 20 with Cash 40 and VISA 10 give Cash 30 to order one, then Cash 10
    ''' and VISA 10 to order two. paidProperty in the passed list is reduced as it is used, so the
    ''' caller's list ends up drained.
    ''' </summary>
    Public Sub paySplitOrderOneDTO(ByVal XXallPayments As List(Of DTO.Order.paymentDTO))

        Dim remainingPay As Double = 0
        For i As Integer = 0 To XXorderDTO.Count - 1
            remainingPay = XXorderDTO(i).orderTotalProperty
            ' Keeps drawing on payments until this order is covered. Each pass either covers the
            ' order or empties one payment, so the loop ends.
            Do While remainingPay > 0
                Dim theAmount As Double = 0
                Dim thePayment As String = ""
                Dim theIndex As Integer = 0

                For j As Integer = 0 To XXallPayments.Count - 1
                    If XXallPayments(j).paidProperty > 0 Then
                        theAmount = XXallPayments(j).paidProperty
                        thePayment = XXallPayments(j).t_paymentMethodProperty
                        theIndex = j
                        Exit For
                    End If

                Next

                ' No payment has money left. The whole method returns here, so any later orders
                ' get no rows at all.
                If theAmount = 0 Then Exit Sub

                Dim voucherIDString As String = String.Empty
                If thePayment = "Voucher" Then

                    Dim vID As String = ""
                    For k As Integer = 0 To voucherToUse.Count - 1
                        ' Takes the first voucher not yet marked used and marks it, so repeated
                        ' voucher slices draw successive voucher IDs.
                        If voucherToUse(k).t_usedProperty = 0 Then
                            voucherToUse(k).t_usedProperty = 1
                            vID = voucherToUse(k).t_voucherIDProperty
                            Exit For
                        End If
                    Next

                    ' If every voucher is already used, the first voucher's ID is reused. If the
                    ' list is empty, the ID stays empty.
                    If vID = "" Then
                        For k As Integer = 0 To voucherToUse.Count - 1
                            voucherToUse(k).t_usedProperty = 1
                            vID = voucherToUse(k).t_voucherIDProperty
                            Exit For
                        Next
                    End If


                    voucherIDString = vID
                End If

                ' This payment covers the rest of the order: only the remaining amount is
                ' recorded, and the leftover stays in the pool for the next order.
                If theAmount >= remainingPay Then
                    addPay(thePayment, remainingPay, XXorderDTO(i).OrderIDProperty, voucherIDString)
                    XXallPayments(theIndex).paidProperty = XXallPayments(theIndex).paidProperty - remainingPay
                    remainingPay = 0
                Else
                    addPay(thePayment, XXallPayments(theIndex).paidProperty, XXorderDTO(i).OrderIDProperty, voucherIDString)
                    remainingPay = remainingPay - XXallPayments(theIndex).paidProperty
                    XXallPayments(theIndex).paidProperty = 0
                End If

            Loop


        Next

    End Sub


    ''' <summary>
    ''' Shows the pay panel by parking the other panels at 5000,5000, which is off-screen. It then
    ''' applies this table's vouchers and partial payments. The subtraction below builds on
    ''' YYremainingTotal, so that field must already hold the table total, as setTableOrderLabels
    ''' leaves it.
    ''' </summary>
    Public Sub showPayTableOrder()


        xPanel_TableOptions.Location = New System.Drawing.Point(5000, 5000)

        lblPrinterLogsRightByTablePay.Text = lblPrinterLogsRightByTable.Text

        xPanel_PayTable.Location = New System.Drawing.Point(15, 20)

        xPanel_Split.Location = New System.Drawing.Point(5000, 5000)
        xPanel_Login.Location = New System.Drawing.Point(5000, 5000)

        pnlHideSplit.Visible = True

        ' For this business name, the multipay, Diners and JCB buttons are hidden.
        If JALRATIX.Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("OAKLEAF") Then
            btnMulitpay_2.Visible = False
            btnDiners_2.Visible = False
            btnJCB_2.Visible = False
        End If


        ' Rebuilt on each call from voucherToUseTemp, keeping only vouchers whose table name
        ' matches the table label.
        voucherToUse = New List(Of DTO.Customer.voucherToUseDTO)

        btnGiftVoucher2.Text = "Gift Voucher" & vbNewLine

        If voucherToUseTemp.Count > 0 Then
            For i As Integer = 0 To voucherToUseTemp.Count - 1
                If voucherToUseTemp(i).tableNameProperty = lblTableNumber.Text Then
                    voucherToUse.Add(voucherToUseTemp(i))
                End If
            Next
            If voucherToUse.Count > 0 Then
                doVoucherStuff()
            End If
        End If


        btnSplit.Enabled = False
        ' Split is offered only when the cart grid has more than one row.
        If dgTableCart.RowCount > 1 Then btnSplit.Enabled = True

        If partialPaidSoFarDTO.Count > 0 Then
            ' Replays each earlier partial payment as if it were entered now. Its stored paid-by
            ' index is mapped to a method name through returnPaidType, and its amount is taken off
            ' the balance.
            For tIndex As Integer = 0 To partialPaidSoFarDTO.Count - 1
                YYtheLabel = partialPaidSoFarDTO(tIndex).t_amountProperty
                YYAmountEntered = CDbl(YYtheLabel)
                YYmakeDouble()
                YYpopulatePayment(returnPaidType(partialPaidSoFarDTO(tIndex).t_paidByProperty))
                YYremainingTotal = YYremainingTotal - YYAmountEntered
                txtTotal_2.Text = String.Format("{0:C}", (YYremainingTotal))

            Next
        End If


    End Sub


    ''' <summary>
    ''' Maps a stored payment index to its method name. Indexes 0 to 7 map in order, and anything
    ''' else falls back to "Cash". For example, 3 gives "Amex" and 9 gives "Cash".
    ''' </summary>
    Public Function returnPaidType(ByVal theIndex As Integer) As String
        Dim paidType As String = "Cash"
        If theIndex = 0 Then
            paidType = "Cash"
        ElseIf theIndex = 1 Then
            paidType = "VISA"
        ElseIf theIndex = 2 Then
            paidType = "MasterCard"
        ElseIf theIndex = 3 Then
            paidType = "Amex"
        ElseIf theIndex = 4 Then
            paidType = "Eftpos"
        ElseIf theIndex = 5 Then
            paidType = "Multipay"
        ElseIf theIndex = 6 Then
            paidType = "Diners"


        ElseIf theIndex = 7 Then
            paidType = "JCB"


        Else
            paidType = "Cash"
        End If

        Return paidType

    End Function


    Public Sub showMainPanel_2()
        ' Parks the pay panel off-screen and shrinks the covering panel to nothing so the main
        ' panel is usable again.
        Me.xPanel_PayTable.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Main.Visible = True
        panelToHideMainForm.Size = New System.Drawing.Point(0, 0)

    End Sub

    Public Sub setTableOrderLabels()

        ' Clears all per-payment state, including the receipt text gathered in EFTPOSDetails, so a
        ' new table starts from nothing. XXlblTotal must be set before this runs.
        Me.EFTPOSDetails = ""

        YYtheLabel = ""
        YYAmountEntered = 0
        YYDotEntered = 0
        YYpaymentMethod = ""
        YYallPayments = New List(Of DTO.Order.paymentDTO)
        YYEFTPOSOrderTotal = 0

        YYdoCreateOrder = 0
        ' YYdoNotExit starts at 0 again for each table.
        YYdoNotExit = 0 'ONLY EXIT WHEN THERE IS A PAYID

        YYprocessIndex = 0


        lblAlreadyPaid_2.Text = ""
        YYremainingTotal = XXlblTotal


        lblTotal_2_2.Text = String.Format("{0:C}", (XXlblTotal))
        txtTotal_2.Text = String.Format("{0:C}", (XXlblTotal))
        txtAmountEntered_2.Text = String.Format("{0:C}", (0))
        txtChange_2.Text = String.Format("{0:C}", 0)

        ' Updating the customer display is wrapped so that any exception from it is ignored and
        ' the reset still finishes.
        Try
            frmCustomerDisplay.lblTotal.Text = String.Format("{0:C}", (XXlblTotal))
            tableTotal = String.Format("{0:C}", (XXlblTotal))
        Catch ex As Exception

        End Try
        YYmakeDouble()

    End Sub

    Private ReadOnly Property YYadapter() As TerminalAdapter
        Get

            ' Built once on first use. The three handlers are attached only inside this block, so
            ' they are never added twice.
            If YY_adapter Is Nothing Then
                YY_adapter = New TerminalAdapter(New Domain.POSInformation("ELRODEX POS", "ELRODEX POS", "12.0.0", ""))

                Try
                    AddHandler YY_adapter.ReceiptReturned, AddressOf YYReceiptReturned
                    AddHandler YY_adapter.ErrorOccured, AddressOf YYErrorOccured
                    AddHandler YY_adapter.TransactionCompleted, AddressOf YYTransactionCompleted

                Catch ex As Exception
                    ' If attaching a handler throws, the message is shown but the adapter is still
                    ' stored and returned.
                    MessageBox.Show("An error has occurred while trying to connect with Tyro, more details: " & ex.Message)
                End Try

            End If
            Return YY_adapter
        End Get

    End Property


    Private Sub YYReceiptReturned(ByVal receipt As Domain.Receipt)

        ' When the receipt needs a signature, a merchant copy with a signature line is printed
        ' through the product-list printer.
        If receipt.IsSignatureRequired Then
            Dim myProductList As New List(Of DTO.Product.productDTO)

            Dim myProduct As New DTO.Product.productDTO
            myProduct.t_productProperty = receipt.Text & vbNewLine & vbNewLine & vbNewLine & "Customer Signature: .........................." & vbNewLine & vbNewLine & "** Merchant Copy **"
            myProductList.Add(myProduct)
            Common.doPrint.printTyroSignature(myProductList)
        End If

        ' Every receipt's text is appended, so one table can collect several receipts.
        Me.EFTPOSDetails = Me.EFTPOSDetails & receipt.Text & vbNewLine

    End Sub

    Private Sub YYTransactionCompleted(ByVal transaction As Domain.Transaction)

        ' Logs every completed transaction, approved or not, with the amount this screen sent.
        Dim tyroDAO As New DAO.Order.orderDAOImpl
        Dim tyroDTO As New DTO.Order.tyroDTO

        tyroDTO.t_amountProperty = YYEFTPOSOrderTotal
        tyroDTO.t_statusProperty = transaction.Status
        tyroDTO.t_resultProperty = transaction.Result
        tyroDTO.t_auth_codeProperty = transaction.AuthorisationCode
        tyroDTO.t_trans_refProperty = transaction.ReferenceNumber
        tyroDTO.t_card_typeProperty = transaction.CardType
        tyroDTO.t_gen_trans_idProperty = transaction.ID

        tyroDAO.insertTyroTransaction(tyroDTO)

        If transaction.Result = "APPROVED" Then
            ' YYprocessIndex holds the index of the card button that started the purchase (0, 1 or
            ' 2), so the payment is recorded under that button.
            YYEftposAddTo(YYprocessIndex)

        Else

            frmError.lblError.Text = "Eftpos transaction result: " & transaction.Result & ", please try again!"
            hideThenShow(0)
            ' On a declined result the entered amount is cleared, and the balance is left as it
            ' was.
            YYdoClear()
            YYmakeDouble()
        End If

    End Sub

    Private Sub YYErrorOccured(ByVal [error] As Domain.Error)

        ' Terminal errors get the same clear-and-retry handling as a declined result.
        frmError.lblError.Text = "Error while using EFTPOS! Try again!" & vbNewLine & String.Format("ERROR: {0} {1}Transaction Started: {2}", [error].ErrorMessage, Environment.NewLine, [error].TransactionStarted)

        hideThenShow(0)
        YYdoClear()
        YYmakeDouble()
    End Sub

    Private Sub YYbtnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtnCash.Click

        ' While a barcode scan is in progress, the button does nothing except flag an error if
        ' Enter was pressed.
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()

            End If
            Exit Sub
        End If


        YYpopulatePayment("Cash")

        ' Cash is the only button here that subtracts the entered amount itself before checking
        ' whether the table is paid off.
        YYremainingTotal = YYremainingTotal - YYAmountEntered

        txtTotal_2.Text = String.Format("{0:C}", (YYremainingTotal))

        ' The currency-formatted remaining text is compared with zero. At zero or below, meaning
        ' the table is fully paid or owes change, the order is finalised.
        If txtTotal_2.Text <= 0 Then
            doPay()
        End If

    End Sub

    Private Sub YYbtnEftpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEftpos_2_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()

            End If
            Exit Sub
        End If

        Dim amount As Double
        ' If no amount was typed, the whole remaining balance is charged. It is also set as the
        ' entered amount so later steps see the same figure.
        If YYAmountEntered = 0 Then

            If txtTotal_2.Text = "" Then
                txtTotal_2.Text = "0"
            End If
            amount = txtTotal_2.Text
            YYtheLabel = amount
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

        Else
            amount = YYAmountEntered
        End If

        ' Amounts above the remaining balance are rejected and cleared. The message shows the
        ' limit in the configured culture's currency.
        If amount > txtTotal_2.Text Then
            frmInformation.lblInformation.Text = "Please enter an amount: " & vbNewLine & "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            hideThenShow(1)
            YYdoClear()
            YYmakeDouble()
            Exit Sub
        End If


        If Common.Constants.optionsDTO.isPCEftposProperty = 1 Then


            ' For these business-name and setting combinations, the payment is recorded directly
            ' without calling the terminal.
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("REDGRILL") And Common.Constants.isServer = 0 Then
                Me.YYEftposAddTo(0)
            ElseIf Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURVIEW") And Common.Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                Me.YYEftposAddTo(0)
            Else
                Try


                    ' The pay-table index matches the YYEftposAddTo argument. processIndex takes a
                    ' separate value for each button (4 here, 5 for VISA, 6 for MasterCard).
                    YYprocessIndex = 0


                    processIndex = 4


                    pcEftpos.whereFrom = 1
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = Me.RandomNumber(100000000, 1000)
                    If amount > 0 Then
                        ' "P" is sent for a positive amount and "R" for zero or a negative amount.
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If

                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(amount)
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)

                    ' Any exception while setting up or starting the transaction is reported as
                    ' the control not being installed, and the click ends.
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Hide()
                    frmError.ShowDialog()
                    Me.Show()
                    Exit Sub
                End Try
            End If


        ElseIf Common.Constants.optionsDTO.isTyroProperty = 1 Then

            YYprocessIndex = 0


            ' Stored before Purchase so the completion handler logs the amount actually charged.
            YYEFTPOSOrderTotal = amount
            ' Sent in whole cents: 12.34 becomes 1234. The result arrives later through the
            ' adapter events, not from this call.
            YYadapter.Purchase(Convert.ToInt32(Double.Parse(amount * 100)), 0)

        Else
            ' With no terminal option set, the card payment is recorded straight away.
            Me.YYEftposAddTo(0)
        End If


    End Sub

    Private Sub btnVoucher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoucher.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()

            End If
            Exit Sub
        End If

        ' The voucher count is taken before the voucher form opens. A larger count afterwards
        ' means a voucher was added and should be applied.
        Dim v As Integer = voucherToUse.Count
        frmGiftVouchers.orderRemaining = CDbl(txtTotal_2.Text)
        hideThenShow(13)

        If voucherToUse.Count > v Then
            Call doVoucherStuff()

        End If

    End Sub

    ''' <summary>
    ''' The button caption shows the total of all vouchers, but only the last voucher's amount is
    ''' entered as a payment. The list must not be empty; both callers check that it has grown or
    ''' has entries.
    ''' </summary>
    Public Sub doVoucherStuff()
        Dim Total As Double
        btnVoucher.Text = "Gift Voucher" & vbNewLine

        For i As Integer = 0 To voucherToUse.Count - 1
            Total = Total + voucherToUse(i).t_voucherAmountProperty

        Next

        btnVoucher.Text = btnVoucher.Text & String.Format("{0:C}", (Total))


        YYtheLabel = voucherToUse(voucherToUse.Count - 1).t_voucherAmountProperty
        YYAmountEntered = CDbl(YYtheLabel)


        YYmakeDouble()
        YYpopulatePayment("Voucher")


        ' YYremainingTotal is shown as it stands after YYpopulatePayment; nothing is subtracted in
        ' this method.
        txtTotal_2.Text = String.Format("{0:C}", (YYremainingTotal))


        If txtTotal_2.Text <= 0 Then
            doPay()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the EFTPOS button, with VISA index 1 used for both recording and the terminal
    ''' result.
    ''' </summary>
    Private Sub YYbtnVisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtnVisa.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()

            End If
            Exit Sub

        End If

        Dim amount As Double
        If YYAmountEntered = 0 Then

            If txtTotal_2.Text = "" Then
                txtTotal_2.Text = "0"
            End If
            amount = txtTotal_2.Text
            YYtheLabel = amount
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

        Else
            amount = YYAmountEntered
        End If

        If amount > txtTotal_2.Text Then
            frmInformation.lblInformation.Text = "Please enter an amount: " & vbNewLine & "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))

            hideThenShow(1)
            YYdoClear()
            YYmakeDouble()
            Exit Sub
        End If


        If Common.Constants.optionsDTO.isPCEftposProperty = 1 Then


            ' Same direct-record exceptions as the EFTPOS button, recorded under index 1.
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("REDGRILL") And Common.Constants.isServer = 0 Then
                Me.YYEftposAddTo(1)
            ElseIf Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURVIEW") And Common.Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                Me.YYEftposAddTo(1)
            Else
                Try

                    YYprocessIndex = 1


                    processIndex = 5


                    pcEftpos.whereFrom = 1

                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = Me.RandomNumber(100000000, 1000)
                    If amount > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If

                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(amount)
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)

                    pcEftpos.AxCsdEft1.DoTransaction()

                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Hide()
                    frmError.ShowDialog()
                    Me.Show()
                    Exit Sub
                End Try
            End If

        ElseIf Common.Constants.optionsDTO.isTyroProperty = 1 Then

            ' Index 1 tells YYTransactionCompleted to record an approved result as VISA.
            YYprocessIndex = 1


            YYEFTPOSOrderTotal = amount
            YYadapter.Purchase(Convert.ToInt32(Double.Parse(amount * 100)), 0)

        Else
            Me.YYEftposAddTo(1)
        End If


    End Sub

    ''' <summary>
    ''' Same flow as the EFTPOS button, with MasterCard index 2.
    ''' </summary>
    Private Sub YYbtnMastercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtnMastercard.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()

            End If
            Exit Sub
        End If

        Dim amount As Double
        If YYAmountEntered = 0 Then

            If txtTotal_2.Text = "" Then
                txtTotal_2.Text = "0"
            End If
            amount = txtTotal_2.Text
            YYtheLabel = amount
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

        Else
            amount = YYAmountEntered
        End If

        If amount > txtTotal_2.Text Then
            frmInformation.lblInformation.Text = "Please enter an amount: " & vbNewLine & "- less than the remaining or equal to: " & CDbl(txtTotal_2.Text).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            hideThenShow(1)
            YYdoClear()
            YYmakeDouble()
            Exit Sub
        End If


        If Common.Constants.optionsDTO.isPCEftposProperty = 1 Then


            ' Same direct-record exceptions as the other card buttons, recorded under index 2.
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("REDGRILL") And Common.Constants.isServer = 0 Then
                Me.YYEftposAddTo(2)
            ElseIf Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURVIEW") And Common.Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                Me.YYEftposAddTo(2)
            Else


                Try

                    YYprocessIndex = 2


                    processIndex = 6

                    pcEftpos.whereFrom = 1

                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = Me.RandomNumber(100000000, 1000)
                    If amount > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If


                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(amount)
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)

                    pcEftpos.AxCsdEft1.DoTransaction()

                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Hide()
                    frmError.ShowDialog()
                    Me.Show()
                    Exit Sub
                End Try
            End If

        ElseIf Common.Constants.optionsDTO.isTyroProperty = 1 Then

            ' Index 2 tells YYTransactionCompleted to record an approved result as MasterCard.
            YYprocessIndex = 2


            YYEFTPOSOrderTotal = amount
            YYadapter.Purchase(Convert.ToInt32(Double.Parse(amount * 100)), 0)

        Else
            Me.YYEftposAddTo(2)
        End If

    End Sub


End Class
