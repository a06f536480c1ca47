''' <summary>
''' Asks whether to open a table that already has a booking: the caller sets bookingTime and
''' bookingName before showing the form and reads returnedValue after it closes, 1 for Continue and
''' 0 for Cancel or Escape.
''' </summary>
Public Class frmTableBooked

    Public bookingTime As String = ""
    Public bookingName As String = ""

    ''' <summary>
    ''' 1 when the user opens the table anyway, 0 when they back out.
    ''' </summary>
    Public returnedValue As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            returnedValue = 0
            Close()
        End If
    End Sub

    Private Sub frmTableBooked_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both fields go into the message as given, so an empty one leaves a blank in the
        ' sentence.
        lblInformation.Text = "This table is booked at " & bookingTime & vbNewLine & "for " & bookingName & "." & vbNewLine & vbNewLine & "Open it anyway?"
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        returnedValue = 1
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        returnedValue = 0
        Close()
    End Sub

End Class
