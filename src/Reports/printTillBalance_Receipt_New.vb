Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The till slip from printTillReportDTO (doPrint.printTillReport): lines 1-6 as fields, formula 1 line 7, formula 0 line 8.
''' </summary>
Public Class printTillBalance_Receipt_New
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"formulas line8, line7
field tline1Property1 t_line1Property
field tline2Property1 t_line2Property
field tline3Property1 t_line3Property
field tline4Property1 t_line4Property
field tline5Property1 t_line5Property
field tline6Property1 t_line6Property
text txt6 {@1}
text txt7 {@0}")
    End Sub
End Class
