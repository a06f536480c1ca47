' Keeps payment-order state in Shared fields, so every instance of the form sees the same values,
' and closes the form when Escape is pressed.
Imports Tyro.Integ
Imports CSDEFTLib


Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

    Public Shared orderID As Integer = 0
    Public Shared isMulti As Integer = 0
    Public Shared allPayments As New List(Of DTO.Order.paymentDTO)
    Public Shared comeBackHere As Integer = 0

    Public Shared EFTPOSDetails As String = ""

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Escape is 27, so Chr gives the Escape character that KeyPress reports.
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub


End Class
