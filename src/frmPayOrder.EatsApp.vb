' Takes an Eats App payment: with no amount entered it pays the order total, otherwise it refuses
' an amount below the remaining balance, then passes to multi or single payment processing.
Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

#Region "Eats App Payment"
    Private Sub btnEatsApp_Click(sender As Object, e As EventArgs) Handles btnEatsApp.Click
        If AmountEntered = 0 Then
            theLabel = orderTotal
            AmountEntered = CType(theLabel, Double)

            makeDouble()
        Else
            ' A short amount is refused and the input cleared, e.g. 20 against 25.50 remaining.
            If CDbl(txtAmountEntered.Text) < CDbl(lblRemaining.Text) Then
                frmError.lblError.Text = "Use Split Bill or enter a number greater than or equal to: " & String.Format("{0:C}", CDbl(lblRemaining.Text))
                frmError.btnCancel.Visible = False
                Me.Enabled = False
                frmError.ShowDialog()
                Me.Enabled = True

                btnClear_Click(sender, e)
                Exit Sub
            End If


        End If

        paymentMethod = "EatsApp"
        ' Only an isMulti value of 1 selects the multi path.
        If isMulti = 1 Then
            ProcessPaymentMulti()
        Else
            ProcessPayment()
        End If
    End Sub
#End Region

End Class
