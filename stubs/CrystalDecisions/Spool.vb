' Stands in for the Windows print spooler: one folder (environment variable JALRATIX_SPOOL, default
' <temp>/JALRATIX-spool), one file per print job named by printer and time. An empty printer name
' is the default printer.
Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine
    Friend Module Spool
        Friend Sub Write(ByVal printerName As String, ByVal data As Byte())
            Dim folder As String = Environment.GetEnvironmentVariable("JALRATIX_SPOOL")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "JALRATIX-spool")
            Directory.CreateDirectory(folder)
            Dim printer As String = If(String.IsNullOrEmpty(printerName), "Default", printerName)
            For Each c As Char In Path.GetInvalidFileNameChars()
                printer = printer.Replace(c, "_"c)
            Next
            Dim stamp As String = printer & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "_"
            Dim n As Integer = 1
            Do
                Dim jobFile As String = Path.Combine(folder, stamp & n.ToString("000") & ".txt")
                Try
                    Using fs As New FileStream(jobFile, FileMode.CreateNew)
                        fs.Write(data, 0, data.Length)
                    End Using
                    Return
                Catch ex As IOException When File.Exists(jobFile)
                    n += 1
                End Try
            Loop
        End Sub
    End Module
End Namespace
