Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The chefs' report (printController form 16): one line per row.
''' </summary>
Public Class chefsReport
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"*field chefReportDTO1 *")
    End Sub
End Class
