''' <summary>
''' Shows a simple change screen. Its label shows the order ID only when the caller supplied one.
''' Escape or OK closes the form without doing anything else.
''' </summary>
Public Class frmChangeSimple

    ''' <summary>
    ''' The order the change is for; 0 when the caller gave none.
    ''' </summary>
    Public orderID As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmChangeSimple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An orderID of 0 or below leaves the label blank instead of showing "Order ID: 0".
        If orderID > 0 Then
            lblOrderID.Text = "Order ID: " & orderID
        Else
            lblOrderID.Text = ""
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Close()
    End Sub

End Class
