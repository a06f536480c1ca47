''' <summary>
''' Hosts the PC-EFTPOS control. The screen that starts a card payment sets whereFrom (1 frmMain,
''' 2 frmPayOrder) and the control's transaction properties, then calls DoTransaction. When the
''' terminal answers, the payment is recorded by that screen; a declined one shows the result.
''' </summary>
Public Class pcEftpos

    Public whereFrom As Integer = 0

    Private Sub AxCsdEft1_TransactionEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCsdEft1.TransactionEvent
        If AxCsdEft1.Success Then
            If whereFrom = 1 Then
                frmMain.eftposSuccess()
            ElseIf whereFrom = 2 Then
                frmPayOrder.eftposSuccess()
            End If
        Else
            frmError.lblError.Text = "Eftpos transaction result: " & AxCsdEft1.ResponseText & ", please try again!"
            frmError.ShowDialog()
        End If
    End Sub

End Class
