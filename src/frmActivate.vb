''' <summary>
''' Takes a code from the user, checks it with the vendor's support web service and, when the
''' service grants a positive number of days, extends the trial through frmMain.doExtendTrialBy;
''' lblResult reports each outcome, and Escape or Close just shut the form.
''' </summary>
Public Class frmActivate

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = ""
        lblResult.Text = ""
    End Sub

    ''' <summary>
    ''' The code goes to the vendor's support service, as the extend-trial panel sends it
    ''' (frmMain btnExtendTrial_Click); only days it grants are written, through doExtendTrialBy.
    ''' </summary>
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        ' A blank or all-space code never reaches the service; the cursor goes back to the box
        ' instead.
        If txtCode.Text.Trim = "" Then
            txtCode.Select()
            Exit Sub
        End If
        Dim days As Integer = 0
        Try
            Dim ws As New ElrodexSupportWS.ElrodexSupport_WSSoapClient()
            ' The service receives a fixed number with the trimmed code; any exception, from
            ' creating the client or from the call, is reported as a connection problem and
            ' nothing is written.
            days = ws.doValidateExtend(457690, txtCode.Text.Trim)
        Catch ex As Exception
            lblResult.Text = "Please check your Internet connection then try again!"
            Exit Sub
        End Try
        ' Zero or a negative count is treated as an invalid code, so only a positive grant reaches
        ' doExtendTrialBy.
        If days > 0 Then
            frmMain.doExtendTrialBy(days, txtCode.Text.Trim)
            lblResult.Text = "Thank you. Please restart the software."
        Else
            lblResult.Text = "Invalid code, please contact ELRODEX POS."
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
