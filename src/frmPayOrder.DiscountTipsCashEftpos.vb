Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.Order
Imports JALRATIX.Common.Constants
Imports System.ServiceModel

Imports Tyro.Integ

Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

#Region "Class Variables"

    ' this is the amount of the order


    ' need to store amounts entered

    ' variable to determine whether we just need to view the order or pay it as well

    ' do we have single or multiple orders?

    ' do we come back to Pay Screen on close

#End Region

#Region "Discount Button"

    Private Sub btnDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscount.Click

        ' disable the form
        Me.Enabled = False

        ' Set invoice total on discount form
        frmDiscountTable.orderTotal = orderTotal

        ' try and find the order ID
        Try
            ' Label text that cannot be converted to an Integer falls back to 0.
            frmDiscountTable.t_orderID = lblOrderID.Text
        Catch ex As Exception
            frmDiscountTable.t_orderID = 0
        End Try

        frmDiscountTable.ShowDialog()

        Me.Enabled = True

        ' check if an amount has been entered
        Dim addDisc As Double
        If frmDiscountTable.amountEntered > 0 Then

            ' assign amount
            addDisc = frmDiscountTable.amountEntered

            ' multiply by -1 if it is a surcharge
            If frmDiscountTable.btnMinusPlus = 1 Then addDisc *= -1

        End If

        ' addDisc stays 0 when the discount form returns zero or less, so nothing is written and
        ' the form stays open.
        If addDisc <> 0 Then

            ' VB converts the label text to a number for this comparison. Surcharges are negative
            ' at this point, so the check only limits discounts larger than the displayed total.
            If addDisc > lblOrderTotal.Text Then
                frmInformation.lblInformation.Text = ("Please enter a number less than: " & lblOrderTotal.Text)
                Me.Enabled = False
                frmInformation.ShowDialog()
                Me.Enabled = True
                Exit Sub
            End If

            Dim tempOrderId As Integer

            ' are we dealing with a single or multiple orders
            If isMulti = 1 Then
                ' With several orders, the whole discount is stored against the first order in the
                ' list; an empty list throws here.
                tempOrderId = CType(listOfOrders.Item(0).OrderIDProperty, Integer)
            Else
                tempOrderId = orderID
            End If

            ' Add the data to the database
            Dim orderDAO As New orderDAOImpl()
            orderDAO.addDiscountToOrder(tempOrderId, addDisc)
            ' Set before Close so that whoever handles the close knows to reopen this screen with
            ' refreshed totals.
            comeBackHere = 1
            Me.Close()

        End If

    End Sub

#End Region

#Region "Add Tips Click"

    Private Sub btnTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTips.Click

        frmTips.ShowDialog()

        Dim TipAmount As Double = 0

        ' get tips from form
        If frmTips.theAmount > 0 Then
            TipAmount = frmTips.theAmount
        End If

        ' only process if we have an amount
        If TipAmount > 0 Then
            ' This local shadows the shared orderID, which is why the shared field is reached as
            ' frmPayOrder.orderID below.
            Dim orderID As Integer = 0

            ' are we dealing with a single or multiple orders
            If isMulti = 1 Then
                ' Tips for several orders are likewise stored against the first order only.
                orderID = CType(listOfOrders.Item(0).OrderIDProperty, Integer)
            Else
                orderID = frmPayOrder.orderID
            End If

            ' Add the data to the database
            Dim orderDAO As New orderDAOImpl()
            orderDAO.addTips(orderID, TipAmount)

            ' Tell the use that tips were entered
            frmInformation.lblInformation.Text = ("A total of: " & _
                                                  String.Format("{0:C}", CType(TipAmount, Double)) & " " & _
                                                  "has been added to your Order." & vbNewLine & _
                                                  "Click OK to Refresh!")

            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True

            ' update change label with the tips
            lblChange.Text = CDbl(lblChange.Text) + CDbl(lblTipsTotal.Text)

            ' come back to the this form
            comeBackHere = 1
            Me.Close()
        End If

    End Sub
#End Region

#Region "Print Order"

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' should we handle a single or multiple orders
        If isMulti = 1 Then
            Dim orders As New List(Of Integer)
            Dim k As Integer
            For k = 0 To listOfOrders.Count - 1
                orders.Add(listOfOrders.Item(k).OrderIDProperty)
            Next
            printOrderMulti(0, orders, "", 1)
            Exit Sub
        End If

        ' print the order
        printOrder(0, "", "", 1)

    End Sub

#End Region

#Region "Button Amounts"

    Private Sub btn5Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5Dollars_2.Click

        If defaultCulture = "ar-AE" Then
            ' An unassigned String is Nothing, which compares equal to "", so the first tap after
            ' opening takes this branch.
            If theLabel = "" Then
                theLabel = 5
            Else
                ' theLabel is a String, but "+" with a number adds numerically, so tapping 5 and
                ' then 10 leaves "15", not "510".
                theLabel += 5
            End If

        ElseIf defaultCulture = "ar-SA" Then
            ' for SA currency add the number to get the value
            If theLabel = "" Then
                theLabel = 5
            Else
                theLabel += 5
            End If

        Else
            If theLabel = "" Then
                ' add 5 dollars to value
                theLabel = 5
            Else
                theLabel += 5
            End If
        End If

        AmountEntered = CDbl(theLabel)
        makeDouble()

        ' Once the tapped total covers what remains, the order is settled as cash at once; for
        ' example, tapping 50 on 42.00 remaining pays with 8.00 change.
        If CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
            ' Calls the cash handler directly, so it runs its own zero and remaining checks again.
            btnCash_Click_1(sender, e)
        End If

    End Sub

    Private Sub btn10Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10Dollars_2.Click

        If defaultCulture = "ar-AE" Then
            If theLabel = "" Then
                theLabel = 10
            Else
                theLabel += 10
            End If

        ElseIf defaultCulture = "ar-SA" Then
            ' for SA currency add the number to get the value
            If theLabel = "" Then
                theLabel = 10
            Else
                theLabel += 10
            End If

        Else
            If theLabel = "" Then
                ' add 10 dollars to value
                theLabel = 10
            Else
                theLabel += 10
            End If
        End If

        AmountEntered = CDbl(theLabel)
        makeDouble()

        If CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
            btnCash_Click_1(sender, e)
        End If

    End Sub

    Private Sub btn20Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20Dollars_2.Click

        If defaultCulture = "ar-AE" Then
            If theLabel = "" Then
                theLabel = 20
            Else
                theLabel += 20
            End If

        ElseIf defaultCulture = "ar-SA" Then
            ' for SA currency add the number to get the value
            If theLabel = "" Then
                ' For ar-SA the second and fourth quick buttons add 50 and 100, not 20 and 50.
                theLabel = 50
            Else
                theLabel += 50
            End If

        Else
            If theLabel = "" Then
                ' add 20 dollars to value
                theLabel = 20
            Else
                theLabel += 20
            End If
        End If

        AmountEntered = CDbl(theLabel)
        makeDouble()

        If CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
            btnCash_Click_1(sender, e)
        End If

    End Sub

    Private Sub btn50Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn50Dollars_2.Click

        If defaultCulture = "ar-AE" Then
            If theLabel = "" Then
                theLabel = 50
            Else
                theLabel += 50
            End If

        ElseIf defaultCulture = "ar-SA" Then
            ' for SA currency add the number to get the value
            If theLabel = "" Then
                theLabel = 100
            Else
                theLabel += 100
            End If

        Else
            If theLabel = "" Then
                ' add 50 dollars to value
                theLabel = 50
            Else
                theLabel += 50
            End If
        End If

        AmountEntered = CDbl(theLabel)
        makeDouble()

        If CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
            btnCash_Click_1(sender, e)
        End If

    End Sub

#End Region

#Region "pay by eftpos"

    Private Sub btnEftpos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEftpos.Click

        ' Zero means nothing was keyed or tapped, so the full order total is charged and the
        ' remaining-balance check is skipped.
        If AmountEntered = 0 Then
            ' for number pad
            theLabel = orderTotal
            AmountEntered = CDbl(theLabel)
            makeDouble()
        ElseIf CDbl(txtAmountEntered.Text) < CDbl(lblRemaining.Text) Then
            frmError.lblError.Text = ("Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CType(lblRemaining.Text, Double)))
            frmError.btnCancel.Visible = False
            Me.Enabled = False
            frmError.ShowDialog()
            Me.Enabled = True
            btnClear_Click(sender, e)
            Exit Sub
        End If

        'check that the number entered doesn't exceed order total
        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = ("Please enter a number equal to: " & String.Format("{0:C}", CType(orderTotal, Double)) & vbNewLine & _
                                                                        "Tip: click Eftpos to process full amount.")
            Me.Enabled = False
            frmInformation.ShowDialog()

            Me.Enabled = True
            doClear()
            Exit Sub
        End If
        paymentMethod = "Eftpos"

        'temp fix for pc eftpos
        If optionsDTO.isPCEftposProperty = 1 Then
            ' check if we are dealing with a specific business
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA") And isServer = 0 Then
                ' For these business name matches the terminal is not driven from here; the
                ' payment is recorded straight away, as for a plain cash sale.
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If

            ElseIf invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA") And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                ' check if we are dealing with outlets of a specific group
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If

            Else
                'determine this was from pay order screen
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    ' The arguments are max then min, so the reference falls in 1000 to 99999999;
                    ' the upper bound is exclusive.
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)

                    'determine wether to send purachse or refund
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        'do a purachse
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        ' A zero or negative amount is sent to the terminal as a refund rather
                        ' than a purchase.
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If

                    ' PC EFTPOS takes the amount in dollars, unlike Tyro's cents; the Double goes
                    ' through a string before Decimal.Parse, so it follows the current culture's
                    ' number format.
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    ' Any exception raised anywhere in the block above lands here, and no payment
                    ' is recorded.
                    frmError.lblError.Text = ("PC EFTPOS is not installed on this machine!" & vbNewLine & _
                                             "Disable this option in 'POS OPTIONS', then try again.")

                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True

                    Exit Sub
                End Try

            End If
        ElseIf optionsDTO.isTyroProperty = 1 Then
            ' Tyro takes the amount in whole cents, so 12.34 becomes 1234; Convert.ToInt32 rounds
            ' the product to the nearest integer and throws OverflowException above 2,147,483,647
            ' cents.
            YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
        Else

            If isMulti = 1 Then
                ProcessPaymentMulti()
            Else
                ProcessPayment()
            End If

        End If

    End Sub

#Region "Eftpos Random Number"

    ''' <summary>
    ''' Arguments given in the wrong order are swapped rather than rejected.
    ''' </summary>
    Public Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer

        'initialize random number generator
        Dim r As New Random(System.DateTime.Now.Millisecond)

        ' if passed incorrectly switch to ensure that 
        ' function still works
        If MinNumber > MaxNumber Then
            Dim t As Integer = MinNumber
            MinNumber = MaxNumber
            MaxNumber = t
        End If

        ' Random.Next throws when the lower bound exceeds the upper, which is why the bounds are
        ' swapped above; the result is always at least MinNumber and below MaxNumber.
        Return r.Next(MinNumber, MaxNumber)
    End Function
#End Region

    ''' <summary>
    ''' The PC EFTPOS and Tyro branches of the click handlers never call ProcessPayment themselves,
    ''' so on those paths the payment is recorded only when this runs.
    ''' </summary>
    Sub eftposSuccess()

        If isMulti = 1 Then
            ProcessPaymentMulti()
        Else
            ProcessPayment()
        End If

    End Sub

#End Region

#Region "pay by cash"

    Private Sub btnCash_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click

        If AmountEntered = 0 Then
            ' for number pad
            theLabel = orderTotal
            AmountEntered = CDbl(theLabel)
            makeDouble()

        ElseIf CDbl(txtAmountEntered.Text) < CDbl(lblRemaining.Text) Then
            ' Cash allows overpayment, hence "greater than or equal" here while Eftpos and Visa
            ' ask for an equal amount.
            frmError.lblError.Text = ("Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CType(lblRemaining.Text, Double)))
            frmError.btnCancel.Visible = False
            Me.Enabled = False
            frmError.ShowDialog()
            Me.Enabled = True
            btnClear_Click(sender, e)
            Exit Sub
        End If

        ' pay the order
        paymentMethod = "Cash"

        If isMulti = 1 Then
            ProcessPaymentMulti()
        Else
            ProcessPayment()
        End If

    End Sub

#End Region

#Region "View Order"

    ''' <summary>
    ''' Makes the same calls as Print; showOnly = 1 is the only difference, and it is set back to 0
    ''' afterwards so later prints are not treated as view-only.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click

        ' set defaults
        showOnly = 1

        ' should we handle a single or multiple orders
        If isMulti = 1 Then
            Dim orders As New List(Of Integer)
            Dim k As Integer
            For k = 0 To listOfOrders.Count - 1
                orders.Add(listOfOrders.Item(k).OrderIDProperty)
            Next
            printOrderMulti(0, orders, "", 1)
        Else
            ' print the order
            printOrder(0, "", "", 1)
        End If

        ' set defaults
        showOnly = 0

    End Sub

#End Region

#Region "Pay By Paypal"

    Private Sub btnPayPal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayPal.Click

        If AmountEntered = 0 Then
            ' for number pad
            theLabel = orderTotal
            AmountEntered = CDbl(theLabel)
            makeDouble()
        ElseIf CDbl(txtAmountEntered.Text) < CDbl(lblRemaining.Text) Then
            frmError.lblError.Text = ("Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CType(lblRemaining.Text, Double)))
            frmError.btnCancel.Visible = False
            Me.Enabled = False
            frmError.ShowDialog()
            Me.Enabled = True
            btnClear_Click(sender, e)
            Exit Sub
        End If

        paymentMethod = "PayPal"

        ' pay the order
        If isMulti = 1 Then
            ProcessPaymentMulti()
        Else
            ProcessPayment()
        End If

    End Sub

#End Region

#Region "pay by visa"

    Private Sub btnVisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisa.Click

        If AmountEntered = 0 Then
            ' for number pad
            theLabel = orderTotal
            AmountEntered = CDbl(theLabel)
            makeDouble()
        ElseIf CDbl(txtAmountEntered.Text) < CDbl(lblRemaining.Text) Then
            frmError.lblError.Text = ("Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CType(lblRemaining.Text, Double)))
            frmError.btnCancel.Visible = False
            Me.Enabled = False
            frmError.ShowDialog()
            Me.Enabled = True
            btnClear_Click(sender, e)
            Exit Sub
        End If


        'check that the number entered doesn't exceed order total
        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = ("Please enter a number equal to: " & String.Format("{0:C}", CType(orderTotal, Double)) & vbNewLine & _
                                                                        "Tip: click Eftpos to process full amount.")
            Me.Enabled = False
            frmInformation.ShowDialog()

            Me.Enabled = True
            doClear()
            Exit Sub
        End If
        paymentMethod = "Visa"

        'temp fix for pc eftpos
        If optionsDTO.isPCEftposProperty = 1 Then
            ' check if we are dealing with a specific business
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("DORNERIA") And isServer = 0 Then
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If

            ElseIf invoiceDTO.t_businessNameProperty.ToUpper.Contains("CASSANDRA") And optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                ' check if we are dealing with outlets of a specific group
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If

            Else
                'determine this was from pay order screen
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)

                    'determine wether to send purachse or refund
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        'do a purachse
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If

                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = ("PC EFTPOS is not installed on this machine!" & vbNewLine & _
                                             "Disable this option in 'POS OPTIONS', then try again.")

                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True

                    Exit Sub
                End Try

            End If
        ElseIf optionsDTO.isTyroProperty = 1 Then
            YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
        Else

            If isMulti = 1 Then
                ProcessPaymentMulti()
            Else
                ProcessPayment()
            End If

        End If

    End Sub

#End Region

End Class
