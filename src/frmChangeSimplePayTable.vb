''' <summary>
''' Ends a table payment: Print prints the receipt and then closes the form. OK or Escape closes
''' without printing.
''' </summary>
Public Class frmChangeSimplePayTable

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Prints the receipt the settlement left in doPrint.printReceipt_DTO.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Printing happens before Close, so the form stays open until the print call returns.
        Common.doPrint.printReceipt()
        Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Close()
    End Sub

End Class
