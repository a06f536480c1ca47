Public Class frmDiscountTable

    ''' <summary>
    ''' Set by the caller: the order total and ID. Read back: amountEntered (0 when cancelled)
    ''' and btnMinusPlus, 0 for a discount and 1 for a surcharge (the caller
    ''' negates it: a negative discount adds to the total).
    ''' </summary>
    Public orderTotal As Double = 0
    Public t_orderID As String = ""
    Public amountEntered As Double = 0
    Public btnMinusPlus As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            amountEntered = 0
            Close()
        End If
    End Sub

    Private Sub frmDiscountTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        amountEntered = 0
        btnMinusPlus = 0
        txtAmount.Text = ""
        chkPercent.Checked = False
        lblOrder.Text = "Order: " & t_orderID & vbNewLine & "Total: " & String.Format("{0:C}", orderTotal)
        txtAmount.Select()
    End Sub

    ''' <summary>
    ''' The amount typed, or that percentage of the order total, rounded to cents.
    ''' </summary>
    Sub setAmount(ByVal minusPlus As Integer)
        Dim amount As Double = Val(txtAmount.Text.Replace("$", "").Replace("%", ""))
        If chkPercent.Checked Then amount = orderTotal * amount / 100
        amountEntered = Math.Round(amount, 2)
        btnMinusPlus = minusPlus
        Close()
    End Sub

    Private Sub btnDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscount.Click
        setAmount(0)
    End Sub

    Private Sub btnSurcharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSurcharge.Click
        setAmount(1)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        amountEntered = 0
        Close()
    End Sub

End Class
