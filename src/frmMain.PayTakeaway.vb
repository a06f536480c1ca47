Imports Tyro.Integ
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Pay takeaway"
    ''' <summary>
    ''' Created on first use by payTakeawayAdapter, so the terminal event handlers are attached only
    ''' once. Code should go through that property rather than this field.
    ''' </summary>
    Private payTakeaway_adapter As TerminalAdapter
    ''' <summary>
    ''' Holds the card tender label between the terminal request and its reply. payTakeawayApproved
    ''' reads it back when the card is approved.
    ''' </summary>
    Private payTakeawayMethod As String = "Eftpos"
    ''' <summary>
    ''' The amount charged to the card, kept until the terminal answers. It is also the amount
    ''' logged with each Tyro transaction, whatever that transaction reports.
    ''' </summary>
    Private payTakeawayAmount As Double

    ''' <summary>
    ''' The pay panel of the order screen (startNewOrder hid its tenders, setTableOrTakeaway shows
    ''' those of the mode and currency): the amount keyed starts empty and the order total is due.
    ''' </summary>
    Public Sub doLoadPayTakeaway()
        setTableOrTakeaway()
        clearPay()
        ' The culture is built with user overrides off, so the currency text follows
        ' defaultCulture's standard format and ignores settings changed on the machine.
        lblTotal_2.Text = orderTotal.ToString("c", New Globalization.CultureInfo(defaultCulture, False))
        ' The main panel stays disabled while the pay panel is in front. doHidePayTakeaway,
        ' reached through payTakeaway, is the path shown that closes the pay panel.
        xPanel_Main.Enabled = False
        xPanel_PayTakeaway.Location = New Point(147, 68)
        xPanel_PayTakeaway.BringToFront()
    End Sub

    ''' <summary>
    ''' Get Takeaway on the floor: a new order for the next free takeaway number (after the staff
    ''' login when one is asked for, which returns through goBackAfterLogin 2).
    ''' </summary>
    Private Sub btnGetTakeaway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetTakeaway.Click
        If barcodePending() Then Exit Sub
        If isLoggedIn = 0 Then
            goBackAfterLogin = 2
            showLogin()
            Exit Sub
        End If
        startNewOrder()
        selectTableTakeaway()
    End Sub

    Private Sub btn_show_pay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_show_pay.Click
        doLoadPayTakeaway()
    End Sub

    Private Sub btn5Dollars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5Dollars.Click
        mainMoney(5, 5, 5)
    End Sub

    Private Sub btn10Dollars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10Dollars.Click
        mainMoney(10, 10, 10)
    End Sub

    Private Sub btn20Dollars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20Dollars.Click
        mainMoney(20, 50, 20)
    End Sub

    Private Sub btn50Dollars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn50Dollars.Click
        mainMoney(50, 100, 50)
    End Sub

    Private Sub btnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click, btnCash_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Zero means nothing was keyed, so the cash tendered is taken as the exact total. Example:
        ' total 23.50 with nothing keyed pays 23.50. Keying 20 is rejected and the keyed amount is
        ' cleared. Keying 30 stores a cash payment of 30.
        If AmountEntered = 0 Then
            AmountEntered = orderTotal
            makeDouble()
        ElseIf AmountEntered < orderTotal Then
            frmError.lblError.Text = "Use Split Bill or enter a number greater than or equal to: " & orderTotal.ToString("c", New Globalization.CultureInfo(defaultCulture, False))
            frmError.btnCancel.Visible = False
            hideThenShow(0)
            clearPay()
            Exit Sub
        End If
        payTakeaway("Cash", AmountEntered)
    End Sub

    ''' <summary>
    ''' Card tenders charge the order total through PC-EFTPOS or Tyro when the options say so, else
    ''' straight; the payment is made when the terminal approves (eftposSuccess).
    ''' </summary>
    Private Sub btnCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEftpos.Click, btnVisa.Click, btnMastercard.Click, btnAmex.Click, btnEftpos_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Only zero or the exact total passes. Example: with a total of 12.40, keying 12.40
        ' proceeds and keying 15 shows the message and clears the amount.
        If AmountEntered <> 0 And AmountEntered <> orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & orderTotal.ToString("c", New Globalization.CultureInfo(defaultCulture, False)) & vbNewLine & "Tip: click Eftpos to process full amount."
            hideThenShow(1)
            clearPay()
            Exit Sub
        End If
        AmountEntered = orderTotal
        makeDouble()
        payTakeawayMethod = "Eftpos"
        ' The tender is chosen by comparing the sender's identity. btnEftpos and btnEftpos_2 match
        ' none of these checks and keep "Eftpos".
        If sender Is btnVisa Then payTakeawayMethod = "Visa"
        If sender Is btnMastercard Then payTakeawayMethod = "MasterCard"
        If sender Is btnAmex Then payTakeawayMethod = "Amex"
        ' Both values are set before any terminal call, because the approval comes back later
        ' through another path that reads them.
        payTakeawayAmount = orderTotal
        processIndex = 10
        If optionsDTO.isPCEftposProperty = 1 Then
            ' Any exception in this block shows the same install message, including one raised
            ' while setting a property or parsing the amount. No payment is added in that case.
            Try
                pcEftpos.whereFrom = 1
                pcEftpos.AxCsdEft1.CutReceipt = False
                pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                pcEftpos.AxCsdEft1.TxnType = "P"
                pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(orderTotal)
                pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                pcEftpos.AxCsdEft1.DoTransaction()
            Catch ex As Exception
                frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                hideThenShow(0)
            End Try
        ElseIf optionsDTO.isTyroProperty = 1 Then
            ' The terminal takes whole cents. Convert.ToInt32 rounds instead of truncating, so a
            ' Double such as 23.45 * 100 that comes out just under 2345 is still sent as 2345.
            payTakeawayAdapter.Purchase(Convert.ToInt32(orderTotal * 100), 0)
        Else
            ' With neither terminal option on, the card tender is recorded at once with no device
            ' involved.
            payTakeaway(payTakeawayMethod, orderTotal)
        End If
    End Sub

    ''' <summary>
    ''' On account: the order is stored unpaid (Send Order! for a table, Pay Later for a takeaway),
    ''' so no receipt, drawer or change follows.
    ''' </summary>
    Private Sub btnAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccount.Click, btnAccount_2.Click
        AmountEntered = orderTotal
        makeDouble()
        payTakeaway("Account", orderTotal)
    End Sub

    Private Sub btnLoyalty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoyalty.Click
        AmountEntered = orderTotal
        makeDouble()
        payTakeaway("Loyalty", orderTotal)
    End Sub

    Private Sub btnOnlinePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlinePayment.Click
        AmountEntered = orderTotal
        makeDouble()
        payTakeaway("Online Payment", orderTotal)
    End Sub

    ''' <summary>
    ''' Card approved by the terminal (processIndex 10): the order is paid with that tender.
    ''' </summary>
    Public Sub payTakeawayApproved()
        payTakeaway(payTakeawayMethod, payTakeawayAmount)
    End Sub

    ''' <summary>
    ''' The tender goes into the payments of the order, which is then saved (createOrder).
    ''' </summary>
    Private Sub payTakeaway(ByVal method As String, ByVal amount As Double)
        ' Each call appends one processed payment to the shared eftposDTO list. Payments added
        ' earlier remain in that list.
        Dim payment As New DTO.SimplyTouchTill.eftposDTO
        payment.paymentTypeProperty = method
        payment.paymentTotalProperty = amount
        payment.isProcessedProperty = 1
        eftposDTO.Add(payment)
        ' The panel is hidden before the discount check and order creation run. On a declined or
        ' failed card this line is not reached, so the pay panel stays up for another try.
        doHidePayTakeaway()
        beforeCreatingOrderCheckDiscount()
    End Sub

    Private ReadOnly Property payTakeawayAdapter() As TerminalAdapter
        Get
            If payTakeaway_adapter Is Nothing Then
                payTakeaway_adapter = New TerminalAdapter(New Domain.POSInformation("ELRODEX POS", "ELRODEX POS", "12.0.0", ""))
                ' Receipt and error events go to the YY handlers. Only the completion event is
                ' routed back into this pay flow.
                AddHandler payTakeaway_adapter.ReceiptReturned, AddressOf YYReceiptReturned
                AddHandler payTakeaway_adapter.ErrorOccured, AddressOf YYErrorOccured
                AddHandler payTakeaway_adapter.TransactionCompleted, AddressOf payTakeawayTransactionCompleted
            End If
            Return payTakeaway_adapter
        End Get
    End Property

    Private Sub payTakeawayTransactionCompleted(ByVal transaction As Domain.Transaction)
        Dim tyroDTO As New DTO.Order.tyroDTO
        tyroDTO.t_amountProperty = payTakeawayAmount
        tyroDTO.t_statusProperty = transaction.Status
        tyroDTO.t_resultProperty = transaction.Result
        tyroDTO.t_auth_codeProperty = transaction.AuthorisationCode
        tyroDTO.t_trans_refProperty = transaction.ReferenceNumber
        tyroDTO.t_card_typeProperty = transaction.CardType
        tyroDTO.t_gen_trans_idProperty = transaction.ID
        Dim tyroDAO As New DAO.Order.orderDAOImpl
        ' Every completed transaction is saved, approved or not, before the result is checked.
        tyroDAO.insertTyroTransaction(tyroDTO)
        ' Only the exact text "APPROVED" leads to eftposSuccess. Any other result shows the
        ' terminal's text, clears the keyed amount and leaves the order unpaid.
        If transaction.Result = "APPROVED" Then
            eftposSuccess()
        Else
            frmError.lblError.Text = "Eftpos transaction result: " & transaction.Result & ", please try again!"
            hideThenShow(0)
            clearPay()
        End If
    End Sub
#End Region

End Class
