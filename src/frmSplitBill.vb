Public Class frmSplitBill

    ''' <summary>
    ''' Set by the caller: the order's customer (1000 is the cash customer, who has no account),
    ''' the total and what is left to pay.
    ''' </summary>
    Public YYcustomerID As Integer = 1000
    Public YYorderTotal As Double = 0
    Public YYremainingTotal As Double = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmSplitBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmPayOrder.allPayments = New List(Of DTO.Order.paymentDTO)
        frmPayOrder.changeFromSplit = 0
        lstPayments.Items.Clear()
        txtAmount.Text = ""
        btnAccount.Enabled = YYcustomerID <> 1000
    End Sub

    ''' <summary>
    ''' Adds one payment of the typed amount (or of what is left) to frmPayOrder.allPayments;
    ''' once nothing is left the form closes with any overpayment as changeFromSplit.
    ''' </summary>
    Private Sub tender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click, btnEftpos.Click, btnVisa.Click, btnMasterCard.Click, btnAmex.Click, btnAccount.Click
        Dim amount As Double = YYremainingTotal
        If txtAmount.Text.Trim <> "" Then amount = Math.Round(Val(txtAmount.Text.Replace("$", "")), 2)
        If amount <= 0 Then Exit Sub

        Dim payment As New DTO.Order.paymentDTO
        payment.t_paymentMethodProperty = CType(sender, Button).Text
        payment.paidProperty = amount
        payment.t_datePaidProperty = Now
        frmPayOrder.allPayments.Add(payment)
        lstPayments.Items.Add(payment.t_paymentMethodProperty & "  " & String.Format("{0:C}", amount))

        YYremainingTotal = Math.Round(YYremainingTotal - amount, 2)
        lblAlreadyPaid.Text = String.Format("{0:C}", YYorderTotal - YYremainingTotal)
        lblRemaining.Text = String.Format("{0:C}", Math.Max(YYremainingTotal, 0))
        txtAmount.Text = ""

        If YYremainingTotal <= 0 Then
            frmPayOrder.changeFromSplit = -YYremainingTotal
            Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' A split left unpaid hands back no payments (the caller then leaves the order as it is).
    ''' </summary>
    Private Sub frmSplitBill_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If YYremainingTotal > 0 Then frmPayOrder.allPayments = Nothing
    End Sub

End Class
