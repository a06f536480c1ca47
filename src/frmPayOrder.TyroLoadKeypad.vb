' Runs the payment screen for an order: digits from the keyboard or the on-screen keypad build up
' an amount string, and makeDouble turns it into the entered-amount, change and total displays. A
' Tyro terminal adapter is created on first use and reports back through three handlers. Receipts
' are appended to EFTPOSDetails and printed for signature when required. Completed transactions
' are logged and, only when approved, passed on to ProcessPayment or ProcessPaymentMulti according
' to isMulti. Loading sizes the form, shows totals with tips and may show a driver picker; closing
' resets the shared order state.
Imports Tyro.Integ

Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each top-row digit and its numpad twin call the same keypad click handler, so typed and
    ''' tapped entry share one path through theLabel and makeDouble. Only the numpad decimal key is
    ''' mapped to the dot. Focus is moved back to btnCash after every key.
    ''' </summary>
    Private Sub frmMaintainClients_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '0 '96 - numero pad 

        If e.KeyCode = Keys.NumPad0 Or e.KeyCode = Keys.D0 Then
            btn_0_Click(sender, e)

            btnCash.Select()

        ElseIf e.KeyCode = Keys.NumPad1 Or e.KeyCode = Keys.D1 Then
            btn_1_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad2 Or e.KeyCode = Keys.D2 Then
            btn_2_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad3 Or e.KeyCode = Keys.D3 Then
            btn_3_Click(sender, e)

            btnCash.Select()

        ElseIf e.KeyCode = Keys.NumPad4 Or e.KeyCode = Keys.D4 Then
            btn_4_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.D5 Then
            btn_5_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad6 Or e.KeyCode = Keys.D6 Then
            btn_6_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad7 Or e.KeyCode = Keys.D7 Then
            btn_7_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad8 Or e.KeyCode = Keys.D8 Then
            btn_8_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.NumPad9 Or e.KeyCode = Keys.D9 Then
            btn_9_Click(sender, e)

            btnCash.Select()
        ElseIf e.KeyCode = Keys.Decimal Then  'Numpad .
            btn_Dot_Click(sender, e)

            btnCash.Select()
        End If
    End Sub

    ''' <summary>
    ''' orderID, isMulti, listOfOrders and EFTPOSDetails are reset before disposal, so the next
    ''' payment starts without the previous order's receipts or multi-order flag.
    ''' </summary>
    Private Sub frmMaintainClients_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        listOfOrders = New List(Of DTO.Order.paymentRestaurantDTO)
        orderID = 0
        isMulti = 0
        EFTPOSDetails = ""

        Me.Dispose()
    End Sub

#Region "Tyro EFTPOS"

    ''' <summary>
    ''' The adapter is built on first access and kept in YY_adapter, so the three handlers are
    ''' attached once only. If attaching throws, the message is shown but the adapter is still
    ''' returned.
    ''' </summary>
    Private ReadOnly Property YYadapter() As TerminalAdapter
        Get
            If YY_adapter Is Nothing Then
                YY_adapter = New TerminalAdapter(New Tyro.Integ.Domain.POSInformation("ELRODEX POS", "ELRODEX POS", "12.0.0", ""))
                Try

                    AddHandler YY_adapter.ReceiptReturned, New ReceiptReturnedEventHandler(AddressOf YYReceiptReturned)
                    AddHandler YY_adapter.ErrorOccured, New ErrorOccuredEventHandler(AddressOf YYErrorOccured)
                    AddHandler YY_adapter.TransactionCompleted, New TransactionCompletedEventHandler(AddressOf YYTransactionCompleted)


                Catch ex As Exception
                    MessageBox.Show("An error has occurred while trying to connect with Tyro, more details: " + ex.Message)
                End Try
            End If
            Return YY_adapter
        End Get
    End Property
    ''' <summary>
    ''' Called once per receipt the terminal returns. A signature receipt is wrapped in a one-item
    ''' product list, with a signature line and a merchant-copy marker appended, because
    ''' printTyroSignature prints product lists.
    ''' </summary>
    Private Sub YYReceiptReturned(ByVal receipt As Tyro.Integ.Domain.Receipt)

        If receipt.IsSignatureRequired() Then
            Dim YYlistOfProducts As New List(Of DTO.Product.productDTO)
            Dim YYproductSigning As New DTO.Product.productDTO()
            YYproductSigning.t_productProperty = receipt.Text + vbNewLine + vbNewLine + vbNewLine + "Customer Signature: .........................." + vbNewLine + vbNewLine + "** Merchant Copy **"
            YYlistOfProducts.Add(YYproductSigning)

            Common.doPrint.printTyroSignature(YYlistOfProducts)
        End If

        ' Every receipt is appended, signature or not, so a transaction that yields several
        ' receipts accumulates all their text here until the form closes.
        EFTPOSDetails = EFTPOSDetails + receipt.Text + vbNewLine
    End Sub

    ''' <summary>
    ''' Every completed transaction is stored first, whatever its result, and the stored amount is
    ''' YYEFTPOSOrderTotal rather than a value read from the terminal.
    ''' </summary>
    Private Sub YYTransactionCompleted(ByVal transaction As Tyro.Integ.Domain.Transaction)

        Dim tyroDAOObject As New DAO.Order.orderDAOImpl
        Dim tyroTransaction As New DTO.Order.tyroDTO
        tyroTransaction.t_amountProperty = YYEFTPOSOrderTotal
        tyroTransaction.t_statusProperty = transaction.Status
        tyroTransaction.t_resultProperty = transaction.Result
        tyroTransaction.t_auth_codeProperty = transaction.AuthorisationCode
        tyroTransaction.t_trans_refProperty = transaction.ReferenceNumber
        tyroTransaction.t_card_typeProperty = transaction.CardType
        tyroTransaction.t_gen_trans_idProperty = transaction.ID

        tyroDAOObject.insertTyroTransaction(tyroTransaction)

        ' Only the exact string "APPROVED" completes the sale. isMulti = 1 routes to the
        ' multi-order path, and any other value routes to the single-order path.
        If transaction.Result = "APPROVED" Then

            If isMulti = 1 Then
                ProcessPaymentMulti()
            Else
                ProcessPayment()
            End If

        Else
            frmError.lblError.Text = "Eftpos transaction result: " + transaction.Result + ", please try again!"
            ' The form is disabled while the modal error dialog is open and re-enabled once it
            ' closes, which blocks keypad input during the message.
            Me.Enabled = False
            frmError.ShowDialog()
            Me.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Shows the terminal's error text together with its TransactionStarted value, using the same
    ''' disable, show, re-enable pattern as a declined result.
    ''' </summary>
    Private Sub YYErrorOccured(ByVal [error] As Tyro.Integ.Domain.Error)
        frmError.lblError.Text = "Error while using EFTPOS! Try again!" + vbNewLine + _
                                   String.Format("ERROR: {0} {1}Transaction Started: {2}", [error].ErrorMessage, _
                                                 Environment.NewLine, [error].TransactionStarted)
        Me.Enabled = False
        frmError.ShowDialog()
        Me.Enabled = True
    End Sub

#End Region


    Private Sub frmPayOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Width is chosen from the configured screen size. For example, screenSize 1366 gives a
        ' 920-wide form. 1080 counts only when the primary screen is 720 high, and any other value
        ' keeps the designer size.
        If Common.Constants.screenSize = 1080 And Screen.PrimaryScreen.Bounds.Height = 720 Then
            Me.Width = 920
            Panel1.Width = 892
        ElseIf Common.Constants.screenSize = 1366 Then
            Me.Width = 920
            Panel1.Width = 892
        ElseIf Common.Constants.screenSize = 1280 Then
            Me.Width = 835
            Panel1.Width = 807
        End If

        btnCash.Select()

        comeBackHere = 0

        ' With tips, both change and total include them. For example, orderRemaining 40 and tips 5
        ' show change -$45.00 and total $45.00. Without tips, the total shows orderTotal, not
        ' orderRemaining.
        If CDbl(lblTipsTotal.Text) > 0 Then
            lblChange.Text = ((orderRemaining * -1) + (CDbl(lblTipsTotal.Text) * -1)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            txtTotal.Text = (orderRemaining + CDbl(lblTipsTotal.Text)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
        Else
            lblChange.Text = (orderRemaining * -1).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            txtTotal.Text = orderTotal.ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
        End If

        lblOrderTotal.Text = txtTotal.Text
        lblRemaining.Text = txtTotal.Text

        ' A 3 percent surcharge preview is taken from the displayed total. For example, $45.00 ×
        ' 1.03 gives $46.35.
        lbl3Percent.Text = (CDbl(txtTotal.Text) * 1.03).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))

        If Common.Constants.isAdmin = Common.Enums.User.Staff Then
            btnDiscount.Enabled = False
        Else
            btnDiscount.Enabled = True
        End If

        ' en-AU keeps the designer's cash buttons. ar-AE shows dirham images. ar-SA puts the 100
        ' and 50 riyal images on the buttons named 50 and 20. Any other culture hides these four
        ' buttons.
        If Common.Constants.defaultCulture <> "en-AU" Then
            If Common.Constants.defaultCulture = "ar-AE" Then
                btn5Dollars_2.Visible = True
                btn10Dollars_2.Visible = True
                btn20Dollars_2.Visible = True
                btn50Dollars_2.Visible = True

                btn50Dollars_2.BackgroundImage = My.Resources.dhs_50
                btn20Dollars_2.BackgroundImage = My.Resources.dhs_20
                btn10Dollars_2.BackgroundImage = My.Resources.dhs_10
                btn5Dollars_2.BackgroundImage = My.Resources.dhs_5

            ElseIf Common.Constants.defaultCulture = "ar-SA" Then
                btn5Dollars_2.Visible = True
                btn10Dollars_2.Visible = True
                btn20Dollars_2.Visible = True
                btn50Dollars_2.Visible = True

                btn50Dollars_2.BackgroundImage = My.Resources.sr_100
                btn20Dollars_2.BackgroundImage = My.Resources.sr_50
                btn10Dollars_2.BackgroundImage = My.Resources.sr_10
                btn5Dollars_2.BackgroundImage = My.Resources.sr_5
            Else
                btn5Dollars_2.Visible = False
                btn10Dollars_2.Visible = False
                btn20Dollars_2.Visible = False
                btn50Dollars_2.Visible = False
            End If
        End If

        'change to delivery to staff
        Dim YYchangeDeliveryMan As New DAO.Order.orderDAOImpl
        ' A positive result from checkIfOrderTAorDelivery shows the driver picker. The combo is
        ' then filled with every cached staff name, in cache order.
        If YYchangeDeliveryMan.checkIfOrderTAorDelivery(orderID) > 0 Then
            cboStaff_delivery.Items.Clear()

            Dim cacheDAOObject As New DAO.Cache.cacheDAOImpl
            Dim listAllStaff As New List(Of DTO.Staff.staffDTO)
            listAllStaff = cacheDAOObject.getStaffCache

            Dim YYorderDTO As New DTO.Order.orderDTO
            YYorderDTO = YYchangeDeliveryMan.getOrders(orderID)

            Dim YYpos As Integer
            Dim DriverID As Integer = YYorderDTO.t_driverProperty

            ' YYpos becomes the index of the staff member whose ID matches the order's driver. If
            ' several match, the last one wins. If none match, YYpos stays 0, so the first name is
            ' selected.
            For i As Integer = 0 To listAllStaff.Count - 1
                If DriverID = listAllStaff(i).t_staffIDProperty Then
                    YYpos = i
                End If

                cboStaff_delivery.Items.Add(listAllStaff(i).t_nameProperty)
            Next

            Try
                ' If setting the matched index throws, the code falls back to index 0.
                cboStaff_delivery.SelectedIndex = YYpos
            Catch ex As Exception
                cboStaff_delivery.SelectedIndex = 0
            End Try

            lblDriver_delivery.Visible = True
            cboStaff_delivery.Visible = True
            btnUpdateDriver.Visible = True
        Else
            lblDriver_delivery.Visible = False
            cboStaff_delivery.Visible = False
            btnUpdateDriver.Visible = False
        End If

    End Sub

    Private Sub btnUpdateDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDriver.Click
        Dim staffDAOObject As New DAO.Staff.staffDAOImpl
        ' The driver's ID is looked up from the selected name, not from an index. Two staff with
        ' the same name would resolve to whatever getStaffID returns for that name.
        Dim YYstafffID As Integer = staffDAOObject.getStaffID(cboStaff_delivery.Text)

        Dim orderDAOObject As New DAO.Order.orderDAOImpl
        orderDAOObject.updateDriver(orderID, YYstafffID)

        Me.Close()
    End Sub

    Private Sub t_pay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Key presses are filtered through mainFunctions.checkIfNumberIsDouble.
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btn_Dot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Dot.Click
        ' DotEntered counts every dot press, but only the first one appends "." to theLabel, so an
        ' amount never holds two decimal points.
        DotEntered = DotEntered + 1

        If DotEntered = 1 Then
            theLabel = theLabel & "."

            ' A lone "." is not copied into AmountEntered, which keeps its previous value until a
            ' digit follows.
            If theLabel <> "." Then
                AmountEntered = theLabel
            End If
        End If

        makeDouble()

    End Sub
    ''' <summary>
    ''' Each digit handler appends its digit to theLabel, copies the whole string into AmountEntered
    ''' and refreshes the displays. For example, pressing 1, 2, dot, 5 leaves theLabel "12.5" and
    ''' AmountEntered 12.5.
    ''' </summary>
    Private Sub btn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0.Click

        theLabel = theLabel & "0"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1.Click

        theLabel = theLabel & "1"

        AmountEntered = theLabel

        makeDouble()
    End Sub

    Private Sub btn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2.Click

        theLabel = theLabel & "2"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3.Click

        theLabel = theLabel & "3"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4.Click

        theLabel = theLabel & "4"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5.Click

        theLabel = theLabel & "5"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6.Click

        theLabel = theLabel & "6"

        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btn_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7.Click

        theLabel = theLabel & "7"

        AmountEntered = theLabel

        makeDouble()
    End Sub

    Private Sub btn_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8.Click

        theLabel = theLabel & "8"


        AmountEntered = theLabel

        makeDouble()
    End Sub

    Private Sub btn_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9.Click

        theLabel = theLabel & "9"


        AmountEntered = theLabel

        makeDouble()
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        doClear()
    End Sub

    ''' <summary>
    ''' Resets all three pieces of keypad state together, so the next digit starts a new amount and
    ''' a dot is accepted again.
    ''' </summary>
    Public Sub doClear()
        theLabel = ""
        AmountEntered = 0
        DotEntered = 0

        makeDouble()
    End Sub

    ''' <summary>
    ''' Change is the entered amount minus the remaining amount plus tips. For example, entered 50,
    ''' remaining 42.30 and tips 0 show change $7.70 and total $42.30. All three values are
    ''' formatted as currency in defaultCulture.
    ''' </summary>
    Public Sub makeDouble()
        txtAmountEntered.Text = AmountEntered.ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
        lblChange.Text = (AmountEntered - (orderRemaining + CDbl(lblTipsTotal.Text))).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
        txtTotal.Text = (orderRemaining + CDbl(lblTipsTotal.Text)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
    End Sub

    ''' <summary>
    ''' Rounds a cash amount to the nearest 0.05, taking the last digit from the string and doing
    ''' the arithmetic on theNumber, so both must describe the same value. Digits 1, 2, 6 and 7
    ''' round down, 3, 4, 8 and 9 round up, and 0 and 5 are unchanged. For example, "12.43" with
    ''' 12.43 gives $12.45.
    ''' </summary>
    Public Function removeDecimalDigit(ByVal theNumberString As String, ByVal theNumber As Double) As String
        Dim lastDigit As Integer
        Dim returnedString As String = ""
        'get decimal number and called it theNumber

        lastDigit = theNumberString.Substring(theNumberString.Length - 1)
        returnedString = theNumberString

        ' Zero falls through both branches, so the input string is returned unchanged.
        If theNumber > 0 Then
            If lastDigit = 0 Then
                'do nothing
            ElseIf lastDigit = 1 Then
                returnedString = (theNumber - (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 2 Then
                returnedString = (theNumber - (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 3 Then
                returnedString = (theNumber + (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 4 Then
                returnedString = (theNumber + (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))

            ElseIf lastDigit = 5 Then
                'do nothing
            ElseIf lastDigit = 6 Then
                returnedString = (theNumber - (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 7 Then
                returnedString = (theNumber - (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 8 Then
                returnedString = (theNumber + (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 9 Then
                returnedString = (theNumber + (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            End If

        ElseIf theNumber < 0 Then
            If lastDigit = 0 Then
                'do nothing
            ElseIf lastDigit = 1 Then
                returnedString = (theNumber + (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 2 Then
                returnedString = (theNumber + (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 3 Then
                returnedString = (theNumber - (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 4 Then
                returnedString = (theNumber - (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 5 Then
                'do nothing
            ElseIf lastDigit = 6 Then
                returnedString = (theNumber + (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 7 Then
                returnedString = (theNumber + (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 8 Then
                returnedString = (theNumber - (0.02)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            ElseIf lastDigit = 9 Then
                returnedString = (theNumber - (0.01)).ToString("c", New System.Globalization.CultureInfo(Common.Constants.defaultCulture, False))
            End If
        End If

        Return returnedString

    End Function


    Private Sub btnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnEftpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        ' changeFromSplit and totalAmountPaid are cleared before the split dialog opens, so
        ' earlier split results don't carry over.
        changeFromSplit = 0
        totalAmountPaid = 0

        Try
            ' When the order ID label holds several IDs separated by " ,", no single customer
            ' applies, so customer 1000 is used. A failed lookup is swallowed and leaves
            ' YYcustomerID as it was.
            If Not lblOrderID.Text.Contains(" ,") Then
                Dim orderDTO As New DTO.Order.orderDTO
                Dim orderDAOObject As New DAO.Order.orderDAOImpl
                orderDTO = orderDAOObject.getOrders(lblOrderID.Text)

                If orderDTO.t_orderIDProperty > 0 Then
                    frmSplitBill.YYcustomerID = orderDTO.t_customerIDProperty
                Else
                    frmSplitBill.YYcustomerID = 1000 'default customer - cash customer
                End If
            Else
                frmSplitBill.YYcustomerID = 1000 'default customer - cash customer
            End If
        Catch ex As Exception

        End Try

        frmSplitBill.lblTotal.Text = lblOrderTotal.Text
        frmSplitBill.lblRemaining.Text = String.Format("{0:C}", lblOrderTotal.Text)
        frmSplitBill.lblAlreadyPaid.Text = String.Format("{0:C}", 0)

        ' The split dialog gets the displayed order total, parsed back from its currency text, as
        ' both its full and remaining amount.
        frmSplitBill.YYorderTotal = CDbl(lblOrderTotal.Text)
        frmSplitBill.YYremainingTotal = CDbl(lblOrderTotal.Text)

        Try
            Me.Enabled = False
            frmSplitBill.ShowDialog()
            Me.Enabled = True
        Catch ex As Exception

        End Try

        ' After the dialog closes, allPayments being Nothing ends the split with nothing created.
        If allPayments Is Nothing Then
            Exit Sub
        Else


            ' Only the seven card and terminal methods are summed; cash and any other method are
            ' left out of YYpaid. For example, Visa 30 plus Eftpos 20 gives 50, which against a
            ' total of 45 with no tips is refused.
            Dim YYpaid As Double = 0
            For i As Integer = 0 To allPayments.Count - 1
                If allPayments(i).t_paymentMethodProperty = "Eftpos" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "Visa" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "MasterCard" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "Amex" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "Multipay" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "Diners" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty
                ElseIf allPayments(i).t_paymentMethodProperty = "JCB" Then
                    YYpaid = YYpaid + allPayments(i).paidProperty


                End If

            Next

            If YYpaid > 0 Then
                ' Card payments above the shared orderTotal plus tips are refused and the keypad
                ' entry is cleared.
                If YYpaid > orderTotal + CDbl(lblTipsTotal.Text) Then
                    frmError.lblError.Text = "Please enter an amount less than: " + String.Format("{0:C}", orderTotal + CDbl(lblTipsTotal.Text))
                    Me.Enabled = False

                    frmError.ShowDialog()
                    Me.Enabled = True
                    doClear()

                Else
                    ' Card payments within the limit set isMultiPay to 2 before the split order is
                    ' created. A split with no card payments is created without changing
                    ' isMultiPay.
                    isMultiPay = 2
                    createOrderSplit_2()
                End If

            Else
                createOrderSplit_2()
            End If
        End If

    End Sub



End Class
