' Click handlers for the pay-order form's card and delivery-app buttons. Each one validates the
' amount on the form, records paymentMethod, and then sends the sale down one payment route,
' always in that order. The five card handlers choose between the AxCsdEft1 control on pcEftpos,
' YYadapter.Purchase, or the form's own ProcessPayment and ProcessPaymentMulti. The choice depends
' on the isPCEftposProperty and isTyroProperty option flags and on the business-name and
' cash-drawer text in Constants. The last three handlers skip the terminal logic and the
' upper-bound check and go straight to ProcessPayment or ProcessPaymentMulti, chosen by isMulti.
' AmountEntered, theLabel, orderTotal, paymentMethod and isMulti are shared class state read and
' written here.
Imports System.Windows.Forms
Imports System.IO.Ports
Imports ADODB
Imports System.Data.SqlClient
Imports JALRATIX.cls_Classes
Imports JALRATIX.Common
Imports System.ServiceModel
Imports System.Security.Cryptography

Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the amount and stores the method name, then picks one of three routes: the
    ''' AxCsdEft1 control, YYadapter.Purchase, or ProcessPayment/ProcessPaymentMulti. The next four
    ''' card handlers repeat this body and differ only in the paymentMethod string, so a change to
    ''' validation or routing must be made in all five.
    ''' </summary>
    Private Sub btnAmex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmex.Click

        ' A zero AmountEntered means no amount was typed, so the whole order total becomes the
        ' amount. makeDouble is called only after both theLabel and AmountEntered hold that total.
        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            ' When an amount was typed, it must be at least the remaining balance shown in
            ' lblRemaining. For example, with 20.00 remaining, entering 15 shows the error and
            ' clears, while 20.00 or more goes on to the next check. Both values pass through
            ' CDbl, so text that isn't numeric raises an exception here.
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                ' The pay form is disabled while the modal dialog is open and re-enabled when it
                ' closes, the same pattern every dialog in these handlers uses.
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                ' Resets through btnClear_Click, passing on this handler's sender and arguments,
                ' so the form is ready for a new amount before the handler leaves.
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        ' This upper-bound check runs after the lower-bound one, so a typed card amount must fall
        ' between the remaining balance and the order total. With a total of 20.00, entering 25
        ' stops here and calls doClear. When the total was filled in above, AmountEntered equals
        ' orderTotal and this check passes.
        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & String.Format("{0:C}", CDbl(orderTotal)) & vbNewLine & "Tip: click Eftpos to process full amount."
            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True
            doClear()
            Exit Sub
        End If

        ' Set before any branch, so paymentMethod is already recorded whichever route runs below.
        paymentMethod = "Amex"
        ' Even with this option on, two business-name and setting combinations still bypass the
        ' terminal and use the form's own processing. Every other case drives AxCsdEft1.
        If Constants.optionsDTO.isPCEftposProperty = 1 Then
            ' The business name is upper-cased before Contains, so the match ignores case. And
            ' evaluates both operands, so Constants.isServer is read even when the name doesn't
            ' match.
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GRILLHOUSE") And Constants.isServer = 0 Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURSIDE") And Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            Else
                ' Any exception inside this block, whether from the control or from converting the
                ' textbox text, produces the same message and returns without calling
                ' ProcessPayment.
                Try
                    ' All request properties are set before DoTransaction, the call that starts
                    ' the transaction. Receipt cutting and automatic printing are both turned off
                    ' for it.
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    ' A reference from RandomNumber is assigned on every click, so each attempt
                    ' carries its own value.
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    ' Positive amounts are sent as type "P". Zero or negative amounts are sent as
                    ' "R", and AmtPurchase still takes the entered value unchanged.
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If
                    ' The Double from the textbox is turned into text and parsed as a Decimal, so
                    ' 12.5 typed becomes 12.5D. The cash-out amount is fixed at zero.
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    ' Nothing else happens in this handler after DoTransaction returns, so neither
                    ' ProcessPayment nor ProcessPaymentMulti is called on this route.
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True
                    Exit Sub
                End Try
            End If
        Else
            ' With the first option off, isTyroProperty decides between YYadapter and the form's
            ' own processing.
            If Constants.optionsDTO.isTyroProperty = 1 Then
                ' The amount is multiplied by 100 and passed as an Int32, with 0 as the second
                ' argument. Convert.ToInt32 rounds to the nearest integer, so 12.34, which is
                ' 1233.9999999999998 as a Double after multiplying, is sent as 1234. No
                ' ProcessPayment call follows on this route either.
                YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
            Else
                ' An isMulti of 1 selects ProcessPaymentMulti; any other value uses
                ' ProcessPayment. Every non-terminal route in this file makes the same choice.
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same checks, order and routing as btnAmex_Click, with only its own paymentMethod string.
    ''' Keep it in step with the other four card handlers.
    ''' </summary>
    Private Sub btnMastercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMastercard.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        ' Same upper bound as the first card handler: a typed amount above orderTotal is refused
        ' after passing the remaining-balance check.
        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & String.Format("{0:C}", CDbl(orderTotal)) & vbNewLine & "Tip: click Eftpos to process full amount."
            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True
            doClear()
            Exit Sub
        End If

        paymentMethod = "MasterCard"
        If Constants.optionsDTO.isPCEftposProperty = 1 Then
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GRILLHOUSE") And Constants.isServer = 0 Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURSIDE") And Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            Else
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    ' A fresh reference is generated for this transaction too; the request fields
                    ' match the first card handler exactly.
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True
                    Exit Sub
                End Try
            End If
        Else
            If Constants.optionsDTO.isTyroProperty = 1 Then
                YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
            Else
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Identical flow to btnAmex_Click apart from the paymentMethod value recorded.
    ''' </summary>
    Private Sub btnJCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJCB.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & String.Format("{0:C}", CDbl(orderTotal)) & vbNewLine & "Tip: click Eftpos to process full amount."
            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True
            doClear()
            Exit Sub
        End If

        paymentMethod = "JCB"
        If Constants.optionsDTO.isPCEftposProperty = 1 Then

            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GRILLHOUSE") And Constants.isServer = 0 Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURSIDE") And Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            Else
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If
                    ' The entered Double is parsed into a Decimal for AmtPurchase, and a negative
                    ' entry is sent as is under type "R".
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True
                    Exit Sub
                End Try
            End If
        Else
            If Constants.optionsDTO.isTyroProperty = 1 Then
                YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
            Else
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Identical flow to btnAmex_Click apart from the paymentMethod value recorded.
    ''' </summary>
    Private Sub btnDiners_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiners.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & String.Format("{0:C}", CDbl(orderTotal)) & vbNewLine & "Tip: click Eftpos to process full amount."
            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True
            doClear()
            Exit Sub
        End If

        paymentMethod = "Diners"
        If Constants.optionsDTO.isPCEftposProperty = 1 Then

            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GRILLHOUSE") And Constants.isServer = 0 Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURSIDE") And Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            Else
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True
                    Exit Sub
                End Try
            End If
        Else
            If Constants.optionsDTO.isTyroProperty = 1 Then
                ' Sends the amount ×100 as an Int32, as in the other card handlers, for example
                ' 45.10 becomes 4510.
                YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
            Else
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs the same checks and terminal routing as the card handlers; only the paymentMethod value
    ''' differs. Choosing this button doesn't by itself switch to ProcessPaymentMulti, which still
    ''' depends on isMulti alone.
    ''' </summary>
    Private Sub btnMultipay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultipay.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        If AmountEntered > orderTotal Then
            frmInformation.lblInformation.Text = "Please enter a number equal to: " & String.Format("{0:C}", CDbl(orderTotal)) & vbNewLine & "Tip: click Eftpos to process full amount."
            Me.Enabled = False
            frmInformation.ShowDialog()
            Me.Enabled = True
            doClear()
            Exit Sub
        End If

        paymentMethod = "Multipay"
        If Constants.optionsDTO.isPCEftposProperty = 1 Then

            ' The same two business-name and drawer exceptions apply here, so this method also
            ' bypasses the terminal in those setups.
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GRILLHOUSE") And Constants.isServer = 0 Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            ElseIf Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HARBOURSIDE") And Constants.optionsDTO.T_cashDrawerProperty.ToUpper.Contains("DINE IN ") Then
                If isMulti = 1 Then
                    Call ProcessPaymentMulti()
                Else
                    Call ProcessPayment()
                End If
            Else
                Try
                    pcEftpos.whereFrom = 2
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    If CDbl(txtAmountEntered.Text) > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P"
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R"
                    End If
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(txtAmountEntered.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & "Disable this option in 'POS OPTIONS', then try again."
                    Me.Enabled = False
                    frmError.ShowDialog()
                    Me.Enabled = True
                    Exit Sub
                End Try
            End If
        Else
            If Constants.optionsDTO.isTyroProperty = 1 Then
                YYadapter.Purchase(Convert.ToInt32(Double.Parse(CDbl(txtAmountEntered.Text) * 100)), 0)
            Else
                If isMulti = 1 Then
                    ProcessPaymentMulti()
                Else
                    ProcessPayment()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike the card handlers, this one has no check against orderTotal and never touches a
    ''' terminal. An amount above the total is therefore passed straight to ProcessPayment or
    ''' ProcessPaymentMulti, which is why its message says "greater than or equal to".
    ''' </summary>
    Private Sub btnMenulog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenulog.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            ' The remaining balance is the only bound here: with 20.00 remaining, 25 passes and 15
            ' fails.
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        paymentMethod = "Menulog"
        ' Routing depends only on isMulti; neither terminal option flag is consulted in this
        ' handler.
        If isMulti = 1 Then
            Call ProcessPaymentMulti()
        Else
            Call ProcessPayment()
        End If

    End Sub

    ''' <summary>
    ''' Same body as btnMenulog_Click apart from the paymentMethod string; keep the three non-card
    ''' handlers in step.
    ''' </summary>
    Private Sub btnUber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUber.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            ' Only the lower bound applies, so an amount larger than the order total is accepted
            ' here.
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        paymentMethod = "Uber"
        If isMulti = 1 Then
            Call ProcessPaymentMulti()
        Else
            Call ProcessPayment()
        End If

    End Sub

    ''' <summary>
    ''' Same body as the other two non-card handlers. The amount is either the filled-in order total
    ''' or a typed value no lower than the remaining balance, with no upper limit.
    ''' </summary>
    Private Sub btnBartercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBartercard.Click

        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = theLabel
            Call makeDouble()
        Else
            If Not CDbl(txtAmountEntered.Text) >= CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True
                Call btnClear_Click(sender, e)
                Exit Sub
            End If
        End If

        ' Recorded before dispatch, as in every handler, so the method is set when ProcessPayment
        ' or ProcessPaymentMulti runs.
        paymentMethod = "Bartercard"
        If isMulti = 1 Then
            Call ProcessPaymentMulti()
        Else
            Call ProcessPayment()
        End If

    End Sub

End Class
