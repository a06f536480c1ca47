Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order screen's customer button opens the customer search (doLoadCustomer).
    ''' </summary>
    Private Sub btnMyCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyCustomer.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            doLoadCustomer()
        End If
    End Sub
End Class
