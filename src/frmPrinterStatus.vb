Public Class frmPrinterStatus

    ''' <summary>
    ''' The configured printer whose state is shown.
    ''' </summary>
    Public printerName As String = ""

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the printer's state and queued jobs from WMI, as frmMain.checkPrinterStatus does.
    ''' Where WMI cannot be had the failure is caught and said.
    ''' </summary>
    Private Sub frmPrinterStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPrinterName.Text = printerName.ToUpper
        lblStatus.Text = "Printer not found."
        Try
            Dim WMILocator = GetObject("winmgmts://localhost")
            For Each pr In WMILocator.InstancesOf("win32_Printer")
                If pr.Name.ToString.ToUpper = printerName.ToUpper Then
                    Dim jobs As Integer = 0
                    For Each job In WMILocator.InstancesOf("win32_PrintJob")
                        If job.Name.ToString.ToUpper.StartsWith(printerName.ToUpper & ",") Then jobs = jobs + 1
                    Next
                    lblStatus.Text = "Status: " & frmMain.returnError(pr.PrinterStatus) & vbNewLine & "Jobs waiting: " & jobs
                End If
            Next
        Catch ex As Exception
            lblStatus.Text = "The printer status cannot be read on this computer."
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Close()
    End Sub

End Class
