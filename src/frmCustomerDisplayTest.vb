Public Class frmCustomerDisplayTest

    ''' <summary>
    ''' Opens on the last screen and fills it, the product list above the total.
    ''' </summary>
    Private Sub frmCustomerDisplayTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.AllScreens(UBound(Screen.AllScreens)).Bounds
        lblHi.Width = Me.ClientSize.Width - 40
        lblProduct.Size = New Size(Me.ClientSize.Width - 40, Me.ClientSize.Height - 250)
        lblTotal.Location = New Point(20, Me.ClientSize.Height - 160)
        lblTotal.Width = Me.ClientSize.Width - 40
    End Sub

End Class
