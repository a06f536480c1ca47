Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Kitchen, bar, pizza and A-E dockets (doPrint.printReceipt_Kitchen fills formula 0, printController forms 9-17 formula 1; txt7 shows both).
''' </summary>
Public Class printOrderSmallKitchen
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"formulas lines, linesNetwork
field TbusinessNameProperty1 T_businessNameProperty
field TdateProperty1 T_dateProperty
field ServerByProperty1 ServerByProperty
field TnotesProperty1 T_notesProperty
field LineGapProperty1 LineGapProperty
text txt7 {@0}{@1}")
    End Sub
End Class
