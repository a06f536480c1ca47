Imports System.IO

''' <summary>
''' Sends raw printer bytes (ESC/POS commands such as the cash drawer kick) to a printer as one job.
''' winspool.drv is not to be had here, so the job goes to the print spool folder (environment
''' variable JALRATIX_SPOOL, default &lt;temp&gt;/JALRATIX-spool) as a file named by printer and time.
''' An empty printer name is the default printer.
''' </summary>
Public Class RawPrinterHelper

    Public Shared Sub SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String)
        Dim folder As String = Environment.GetEnvironmentVariable("JALRATIX_SPOOL")
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "JALRATIX-spool")
        Directory.CreateDirectory(folder)
        Dim printer As String = If(String.IsNullOrEmpty(szPrinterName), "Default", szPrinterName)
        For Each c As Char In Path.GetInvalidFileNameChars()
            printer = printer.Replace(c, "_"c)
        Next
        ' The string goes out as single-byte ANSI characters, as the spooler receives it.
        Dim bytes() As Byte = System.Text.Encoding.GetEncoding(28591).GetBytes(szString)
        Dim stamp As String = printer & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "_"
        Dim n As Integer = 1
        Do
            Dim jobFile As String = Path.Combine(folder, stamp & n.ToString("000") & ".txt")
            Try
                Using fs As New FileStream(jobFile, FileMode.CreateNew)
                    fs.Write(bytes, 0, bytes.Length)
                End Using
                Exit Do
            Catch ex As IOException When File.Exists(jobFile)
                n += 1
            End Try
        Loop
    End Sub

End Class
