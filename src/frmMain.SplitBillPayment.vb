' Lets the operator pay a bill split into up to four sub-bills, one at a time, and pay part of a
' selected sub-bill. A sub-bill button click records which sub-bill is selected, recolours the
' four buttons and shows the partial-pay buttons when that sub-bill has items and is unpaid. A
' payment-method click goes through doSplitPay, which either charges a card terminal or calls
' doSplitPayAfterEftpos directly. doSplitPayAfterEftpos marks the sub-bill PAID and queues a
' splitPay entry. Once every visible sub-bill is PAID, it applies all queued entries to the
' remaining total and finishes the order. The shared fields carry the selected sub-bill and
' payment method between these calls.
Imports System.Data.SqlTypes
Imports System.Security.Cryptography
Imports System.ServiceModel
Imports JALRATIX.Common.Constants
Imports JALRATIX.Common


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selected sub-bill, 1 to 4, set by the bill button handlers; it stays 0 until one is clicked,
    ''' and doSplitPayAfterEftpos exits without recording anything while it is 0.
    ''' </summary>
    Dim splitLevelSelected As Integer
    ''' <summary>
    ''' Payment method set in doSplitPay and read by doSplitPayAfterEftpos when it builds the
    ''' splitPay entry, so it must be set before that method runs.
    ''' </summary>
    Dim splitBillPaidBy As String
    ''' <summary>
    ''' Payment method chosen by a partial-pay button, set before payThisOnly or the terminal is
    ''' started.
    ''' </summary>
    Dim payThisOnlyString As String

    ''' <summary>
    ''' The four sub-bill buttons; a button's Text of "PAID" is the only record of a paid sub-bill
    ''' that the methods below check.
    ''' </summary>
    Friend WithEvents btnBill_4 As System.Windows.Forms.Button
    Friend WithEvents btnBill_3 As System.Windows.Forms.Button
    Friend WithEvents btnBill_2 As System.Windows.Forms.Button
    Friend WithEvents btnBill_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the selected sub-bill's amount as text; the payment methods read it as the amount to
    ''' charge and to record.
    ''' </summary>
    Friend WithEvents lblSplitSelectedBill As System.Windows.Forms.Label

    ''' <summary>
    ''' Selects sub-bill 1; the bill 2, 3 and 4 handlers below do the same for their own button and
    ''' theMainDG list.
    ''' </summary>
    Private Sub btnBill_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBill_1.Click
        ' While barcodeFlag is 1 the click does nothing but show the barcode error when
        ' enterKeyPressed returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' Every later payment call acts on this selection.
            splitLevelSelected = 1
            btnBill_1.BackColor = Color.FromArgb(243, 73, 74)
            ' All other buttons are reset to the unselected colour first, then any that are PAID
            ' are turned back to the paid colour, so paid sub-bills stay marked green after a new
            ' one is selected.
            btnBill_2.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_3.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_4.BackColor = Color.FromArgb(64, 64, 64)
            ' Loads sub-bill 1 into the small display before the paid colours are restored.
            populateSplitSmall(1)
            If btnBill_2.Text = "PAID" Then
                btnBill_2.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_3.Text = "PAID" Then
                btnBill_3.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_4.Text = "PAID" Then
                btnBill_4.BackColor = Color.FromArgb(132, 196, 71)
            End If
            ' Partial payment is offered only when the sub-bill has items and is not yet PAID; an
            ' empty sub-bill, or a PAID one, hides all five partial-pay buttons and Label71.
            If theMainDG1.Count > 0 Then
                If btnBill_1.Text = "PAID" Then
                    btnPartialPay.Visible = False
                    btnPartialPayVisa.Visible = False
                    btnPartialPayMastercard.Visible = False
                    btnPartialPayAmex.Visible = False
                    btnPartialPayEftpos.Visible = False
                    Label71.Visible = False
                Else
                    btnPartialPay.Visible = True
                    btnPartialPayVisa.Visible = True
                    btnPartialPayMastercard.Visible = True
                    btnPartialPayAmex.Visible = True
                    btnPartialPayEftpos.Visible = True
                    Label71.Visible = True
                End If
            Else
                btnPartialPay.Visible = False
                btnPartialPayVisa.Visible = False
                btnPartialPayMastercard.Visible = False
                btnPartialPayAmex.Visible = False
                btnPartialPayEftpos.Visible = False
                Label71.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the bill 1 handler, for sub-bill 2 and theMainDG2.
    ''' </summary>
    Private Sub btnBill_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBill_2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            splitLevelSelected = 2
            btnBill_2.BackColor = Color.FromArgb(243, 73, 74)
            btnBill_1.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_3.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_4.BackColor = Color.FromArgb(64, 64, 64)
            populateSplitSmall(2)
            If btnBill_1.Text = "PAID" Then
                btnBill_1.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_3.Text = "PAID" Then
                btnBill_3.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_4.Text = "PAID" Then
                btnBill_4.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If theMainDG2.Count > 0 Then
                If btnBill_2.Text = "PAID" Then
                    btnPartialPay.Visible = False
                    btnPartialPayVisa.Visible = False
                    btnPartialPayMastercard.Visible = False
                    btnPartialPayAmex.Visible = False
                    btnPartialPayEftpos.Visible = False
                    Label71.Visible = False
                Else
                    btnPartialPay.Visible = True
                    btnPartialPayVisa.Visible = True
                    btnPartialPayMastercard.Visible = True
                    btnPartialPayAmex.Visible = True
                    btnPartialPayEftpos.Visible = True
                    Label71.Visible = True
                End If
            Else
                btnPartialPay.Visible = False
                btnPartialPayVisa.Visible = False
                btnPartialPayMastercard.Visible = False
                btnPartialPayAmex.Visible = False
                btnPartialPayEftpos.Visible = False
                Label71.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the bill 1 handler, for sub-bill 3 and theMainDG3.
    ''' </summary>
    Private Sub btnBill_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBill_3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            splitLevelSelected = 3
            btnBill_3.BackColor = Color.FromArgb(243, 73, 74)
            btnBill_2.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_1.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_4.BackColor = Color.FromArgb(64, 64, 64)
            populateSplitSmall(3)
            If btnBill_1.Text = "PAID" Then
                btnBill_1.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_2.Text = "PAID" Then
                btnBill_2.BackColor = Color.FromArgb(132, 196, 71)
            End If
          
            If btnBill_4.Text = "PAID" Then
                btnBill_4.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If theMainDG3.Count > 0 Then
                If btnBill_3.Text = "PAID" Then
                    btnPartialPay.Visible = False
                    btnPartialPayVisa.Visible = False
                    btnPartialPayMastercard.Visible = False
                    btnPartialPayAmex.Visible = False
                    btnPartialPayEftpos.Visible = False
                    Label71.Visible = False
                Else
                    btnPartialPay.Visible = True
                    btnPartialPayVisa.Visible = True
                    btnPartialPayMastercard.Visible = True
                    btnPartialPayAmex.Visible = True
                    btnPartialPayEftpos.Visible = True
                    Label71.Visible = True
                End If
            Else
                btnPartialPay.Visible = False
                btnPartialPayVisa.Visible = False
                btnPartialPayMastercard.Visible = False
                btnPartialPayAmex.Visible = False
                btnPartialPayEftpos.Visible = False
                Label71.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the bill 1 handler, for sub-bill 4 and theMainDG4.
    ''' </summary>
    Private Sub btnBill_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBill_4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            splitLevelSelected = 4
            btnBill_4.BackColor = Color.FromArgb(243, 73, 74)
            btnBill_2.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_3.BackColor = Color.FromArgb(64, 64, 64)
            btnBill_1.BackColor = Color.FromArgb(64, 64, 64)
            populateSplitSmall(4)
            If btnBill_1.Text = "PAID" Then
                btnBill_1.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_2.Text = "PAID" Then
                btnBill_2.BackColor = Color.FromArgb(132, 196, 71)
            End If
            If btnBill_3.Text = "PAID" Then
                btnBill_3.BackColor = Color.FromArgb(132, 196, 71)
            End If
            

            If theMainDG4.Count > 0 Then
                If btnBill_4.Text = "PAID" Then
                    btnPartialPay.Visible = False
                    btnPartialPayVisa.Visible = False
                    btnPartialPayMastercard.Visible = False
                    btnPartialPayAmex.Visible = False
                    btnPartialPayEftpos.Visible = False
                    Label71.Visible = False
                Else
                    btnPartialPay.Visible = True
                    btnPartialPayVisa.Visible = True
                    btnPartialPayMastercard.Visible = True
                    btnPartialPayAmex.Visible = True
                    btnPartialPayEftpos.Visible = True
                    Label71.Visible = True
                End If
            Else
                btnPartialPay.Visible = False
                btnPartialPayVisa.Visible = False
                btnPartialPayMastercard.Visible = False
                btnPartialPayAmex.Visible = False
                btnPartialPayEftpos.Visible = False
                Label71.Visible = False
            End If


        End If
    End Sub

  
    ''' <summary>
    ''' Each card button passes its method name to doSplitPay, which handles the terminal and the
    ''' PAID marking.
    ''' </summary>
    Private Sub btnVisa_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisa_Split.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            doSplitPay("Visa")
        End If
    End Sub

    Private Sub btnMasterCard_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasterCard_Split.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            doSplitPay("MasterCard")
        End If
    End Sub

    Private Sub btnAMEX_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAMEX_Split.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            doSplitPay("Amex")
        End If
    End Sub

    Private Sub btnEFTPOS_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEFTPOS_Split.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            doSplitPay("Eftpos")
        End If
    End Sub

    ''' <summary>
    ''' The cash drawer opens before doSplitPay runs, so it opens even when doSplitPay then returns
    ''' because the sub-bill is already PAID.
    ''' </summary>
    Private Sub btnCASH_Split_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCASH_Split.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            Common.mainFunctions.opendrawer()
            doSplitPay("Cash")
        End If
    End Sub

    ''' <summary>
    ''' Charges the selected sub-bill by paidBy. Cash, and card payments with no terminal option
    ''' set, go straight to doSplitPayAfterEftpos. When a terminal is used, this method only starts
    ''' the transaction and does not mark the sub-bill PAID itself.
    ''' </summary>
    Public Sub doSplitPay(ByVal paidBy As String)
        ' A sub-bill already PAID is not charged again.
        If (splitLevelSelected = 1 And btnBill_1.Text = "PAID") Or (splitLevelSelected = 2 And btnBill_2.Text = "PAID") Or (splitLevelSelected = 3 And btnBill_3.Text = "PAID") Or (splitLevelSelected = 4 And btnBill_4.Text = "PAID") Then
            Exit Sub
        End If
        ' Stored for doSplitPayAfterEftpos, which may run later than this call.
        splitBillPaidBy = paidBy
        If paidBy <> "Cash" Then

            ' With the pcEftpos option on, two business-name matches skip the terminal and record
            ' the payment at once; the second match also needs the cash drawer setting to contain
            ' "DINE IN " with its trailing space.
            If optionsDTO.isPCEftposProperty = 1 Then
                If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNERIA") And isServer = 0 Then
                    doSplitPayAfterEftpos()
                ElseIf invoiceDTO.t_businessNameProperty.ToUpper().Contains("ROSEWOOD") And optionsDTO.T_cashDrawerProperty.ToUpper().Contains("DINE IN ") Then
                    doSplitPayAfterEftpos()
                Else
                    Try
                        ' processIndex is 8 here and 9 in the partial-pay handlers.
                        processIndex = 8
                        pcEftpos.whereFrom = 1
                        pcEftpos.AxCsdEft1.CutReceipt = False
                        pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                        pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                        ' The label text is compared to 0 through VB's implicit conversion: a
                        ' positive amount is sent as a purchase, zero or negative as a refund.
                        If lblSplitSelectedBill.Text > 0 Then
                            pcEftpos.AxCsdEft1.TxnType = "P" 'purchase
                        Else
                            pcEftpos.AxCsdEft1.TxnType = "R" 'refund
                        End If
                        ' The label is converted to Double, and that value is turned back into
                        ' text for Decimal.Parse.
                        pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(lblSplitSelectedBill.Text))
                        pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                        pcEftpos.AxCsdEft1.DoTransaction()
                    Catch ex As Exception
                        ' A failure while setting up or starting the terminal is reported as the
                        ' terminal not being installed; the form is hidden while the dialog is
                        ' modal, and nothing is recorded.
                        frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                        Me.Hide()
                        frmError.ShowDialog()
                        Me.Show()
                        Exit Sub
                    End Try
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then

                    processIndex = 8
                    ' The amount is sent in cents: "12.50" * 100 gives 1250.0 and then 1250;
                    ' Convert.ToInt32 rounds halves to even, so 1234.5 becomes 1234.
                    adapter.Purchase(Convert.ToInt32(Double.Parse(lblSplitSelectedBill.Text * 100)), 0)
                Else
                    ' With no terminal option set, the card payment is recorded without charging
                    ' anything.
                    doSplitPayAfterEftpos()
                End If
            End If
        Else
            doSplitPayAfterEftpos()
        End If
    End Sub

    ''' <summary>
    ''' Records payment of the selected sub-bill and settles the whole bill once every sub-bill is
    ''' done. A sub-bill that is already PAID, or a selection outside 1 to 4, ends the method before
    ''' any entry is queued.
    ''' </summary>
    Public Sub doSplitPayAfterEftpos()
        If splitLevelSelected = 1 Then
            ' The PAID check stops an already-paid button from being set again, and stops the
            ' payment entry below from being added for it.
            If btnBill_1.Text <> "PAID" Then
                btnBill_1.BackColor = Color.FromArgb(132, 196, 71)
                btnBill_1.Text = "PAID"
            Else
                Exit Sub
            End If
        ElseIf splitLevelSelected = 2 Then
            If btnBill_2.Text <> "PAID" Then
                btnBill_2.BackColor = Color.FromArgb(132, 196, 71)
                btnBill_2.Text = "PAID"
            Else
                Exit Sub
            End If
        ElseIf splitLevelSelected = 3 Then
            If btnBill_3.Text <> "PAID" Then
                btnBill_3.BackColor = Color.FromArgb(132, 196, 71)
                btnBill_3.Text = "PAID"
            Else
                Exit Sub
            End If
        ElseIf splitLevelSelected = 4 Then
            If btnBill_4.Text <> "PAID" Then
                btnBill_4.BackColor = Color.FromArgb(132, 196, 71)
                btnBill_4.Text = "PAID"
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' The amount is taken from the label as text at this moment, so the label must still show
        ' the selected sub-bill.
        Dim tempSplitpayDTO As New JALRATIX.DTO.Order.splitPayDTO
        tempSplitpayDTO.t_amountProperty = lblSplitSelectedBill.Text
        tempSplitpayDTO.t_paidByProperty = splitBillPaidBy
        ' An entry is appended only when a selected sub-bill has just been marked PAID. Every entry
        ' is later subtracted from the total.
        splitPay.Add(tempSplitpayDTO)

        ' A hidden button counts as settled, so a bill split into fewer than four parts finishes
        ' once its visible parts are PAID.
        If btnBill_1.Text = "PAID" Or btnBill_1.Visible = False Then
            If btnBill_2.Text = "PAID" Or btnBill_2.Visible = False Then
                If btnBill_3.Text = "PAID" Or btnBill_3.Visible = False Then
                    If btnBill_4.Text = "PAID" Or btnBill_4.Visible = False Then
                        ' Every queued entry is applied in the order it was paid. Example: with
                        ' YYremainingTotal at 100 and entries of 60 and 40, the total shown
                        ' becomes 40, then 0.
                        For iii As Integer = 0 To splitPay.Count - 1
                            YYtheLabel = splitPay.Item(iii).t_amountProperty
                            YYAmountEntered = splitPay.Item(iii).t_amountProperty
                            YYmakeDouble()
                            YYpopulatePayment(splitPay.Item(iii).t_paidByProperty)
                            ' YYAmountEntered is subtracted after YYmakeDouble and
                            ' YYpopulatePayment have run for this entry.
                            YYremainingTotal -= YYAmountEntered
                            txtTotal_2.Text = String.Format("{0:C}", YYremainingTotal)
                        Next

                        ' The currency-formatted text is compared to 0.1 through implicit
                        ' conversion, so a remainder up to 0.1 counts as settled and the order is
                        ' shown and paid.
                        If txtTotal_2.Text <= 0.1 Then
                            showPayTableOrder()
                            doPay()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

 
    ''' <summary>
    ''' Cash partial payment skips the terminal and goes straight to payThisOnly.
    ''' </summary>
    Private Sub btnPartialPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartialPay.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            payThisOnlyString = "Cash"
            payThisOnly(True)
        End If
    End Sub

    ''' <summary>
    ''' Partial payment by card runs the same terminal steps as doSplitPay, but with processIndex 9.
    ''' When no terminal is used, or one of the business-name matches applies, it calls payThisOnly
    ''' at once.
    ''' </summary>
    Private Sub btnPartialPayVisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartialPayVisa.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' The method name is stored before the terminal is started, so it is already set by
            ' the time the payment is recorded.
            payThisOnlyString = "VISA"
            If optionsDTO.isPCEftposProperty = 1 Then
                If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNERIA") And isServer = 0 Then
                    payThisOnly(True)
                ElseIf invoiceDTO.t_businessNameProperty.ToUpper().Contains("ROSEWOOD") And optionsDTO.T_cashDrawerProperty.ToUpper().Contains("DINE IN ") Then
                    payThisOnly(True)
                Else
                    Try
                        processIndex = 9
                        pcEftpos.whereFrom = 1
                        pcEftpos.AxCsdEft1.CutReceipt = False
                        pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                        pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                        ' The sign of the selected sub-bill's amount picks purchase or refund, as
                        ' in doSplitPay.
                        If lblSplitSelectedBill.Text > 0 Then
                            pcEftpos.AxCsdEft1.TxnType = "P" 'purchase
                        Else
                            pcEftpos.AxCsdEft1.TxnType = "R" 'refund
                        End If
                        pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(lblSplitSelectedBill.Text))
                        pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                        pcEftpos.AxCsdEft1.DoTransaction()
                    Catch ex As Exception
                        frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                        Me.Hide()
                        frmError.ShowDialog()
                        Me.Show()
                        Exit Sub
                    End Try
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    processIndex = 9
                    ' The amount is sent in cents, as in doSplitPay.
                    adapter.Purchase(Convert.ToInt32(Double.Parse(lblSplitSelectedBill.Text * 100)), 0)
                Else
                    payThisOnly(True)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same steps as the Visa partial-pay handler, with "MasterCard" as the method.
    ''' </summary>
    Private Sub btnPartialPayMastercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartialPayMastercard.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            payThisOnlyString = "MasterCard"
            If optionsDTO.isPCEftposProperty = 1 Then
                If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNERIA") And isServer = 0 Then
                    payThisOnly(True)
                ElseIf invoiceDTO.t_businessNameProperty.ToUpper().Contains("ROSEWOOD") And optionsDTO.T_cashDrawerProperty.ToUpper().Contains("DINE IN ") Then
                    payThisOnly(True)
                Else
                    Try
                        processIndex = 9
                        pcEftpos.whereFrom = 1
                        pcEftpos.AxCsdEft1.CutReceipt = False
                        pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                        pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                        If lblSplitSelectedBill.Text > 0 Then
                            pcEftpos.AxCsdEft1.TxnType = "P" 'purchase
                        Else
                            pcEftpos.AxCsdEft1.TxnType = "R" 'refund
                        End If
                        pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(lblSplitSelectedBill.Text))
                        pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                        pcEftpos.AxCsdEft1.DoTransaction()
                    Catch ex As Exception
                        frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                        Me.Hide()
                        frmError.ShowDialog()
                        Me.Show()
                        Exit Sub
                    End Try
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    processIndex = 9
                    adapter.Purchase(Convert.ToInt32(Double.Parse(lblSplitSelectedBill.Text * 100)), 0)
                Else
                    payThisOnly(True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Visa partial-pay handler, with "Amex" as the method.
    ''' </summary>
    Private Sub btnPartialPayAmex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartialPayAmex.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            payThisOnlyString = "Amex"
            If optionsDTO.isPCEftposProperty = 1 Then
                If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNERIA") And isServer = 0 Then
                    payThisOnly(True)
                ElseIf invoiceDTO.t_businessNameProperty.ToUpper().Contains("ROSEWOOD") And optionsDTO.T_cashDrawerProperty.ToUpper().Contains("DINE IN ") Then
                    payThisOnly(True)
                Else
                    Try
                        processIndex = 9
                        pcEftpos.whereFrom = 1
                        pcEftpos.AxCsdEft1.CutReceipt = False
                        pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                        pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                        If lblSplitSelectedBill.Text > 0 Then
                            pcEftpos.AxCsdEft1.TxnType = "P" 'purchase
                        Else
                            pcEftpos.AxCsdEft1.TxnType = "R" 'refund
                        End If
                        pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(lblSplitSelectedBill.Text))
                        pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                        pcEftpos.AxCsdEft1.DoTransaction()
                    Catch ex As Exception
                        frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbCrLf & "Disable this option in 'POS OPTIONS', then try again."
                        Me.Hide()
                        frmError.ShowDialog()
                        Me.Show()
                        Exit Sub
                    End Try
                End If
            Else
                If optionsDTO.isTyroProperty = 1 Then
                    processIndex = 9
                    adapter.Purchase(Convert.ToInt32(Double.Parse(lblSplitSelectedBill.Text * 100)), 0)
                Else
                    payThisOnly(True)
                End If
            End If
        End If
    End Sub

  
End Class
