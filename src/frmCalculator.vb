''' <summary>
''' Splits an order total equally between a number of people. Load shows the total and calls
''' showEach. Every change of nudPeople calls showEach again, which recalculates the share, and
''' Escape or Close ends the form.
''' </summary>
Public Class frmCalculator

    ''' <summary>
    ''' The order total as the caller shows it (currency text), split equally between people.
    ''' </summary>
    Public orderTotal As String = ""

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(27) is Escape. Handled stops the key from being processed any further.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTotal.Text = "Total: " & orderTotal
        showEach()
    End Sub

    Sub showEach()
        Dim total As Double = 0
        Try
            ' If the text cannot be converted, the error is swallowed and the total stays 0, so
            ' the form shows a share of zero.
            total = CDbl(orderTotal)
        Catch ex As Exception
        End Try
        ' A total of 25.00 split between 3 people gives 8.333…, which rounds to 8.33 and shows as
        ' currency in the current culture.
        lblEach.Text = String.Format("{0:C}", Math.Round(total / nudPeople.Value, 2)) & " each"
    End Sub

    Private Sub nudPeople_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPeople.ValueChanged
        showEach()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
