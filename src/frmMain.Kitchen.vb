Partial Public Class frmMain

    ''' <summary>
    ''' The docket log beside the floor opens the full printer logs.
    ''' </summary>
    Private Sub lblPrinterLogsRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblPrinterLogsRight.Click
        If barcodePending() Then Exit Sub
        doLoadPrinterLogs()
    End Sub

End Class
