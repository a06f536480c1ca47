Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Stock with sales of the three months before the chosen date (printController form 4 sets the headings Text22-Text24).
''' </summary>
Public Class stockReport
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"field tbusinessNameProperty1 t_businessNameProperty
field PrintingStringProperty1 PrintingStringProperty
field CreatedByProperty1 CreatedByProperty
text Text21 Product | text Text22 | text Text23 | text Text24 | text Text25 Average | text Text26 Stock
*field tproductProperty1 t_productProperty | field JanProperty1 JanProperty | field FebProperty1 FebProperty | field MarProperty1 MarProperty | field AverageProperty1 AverageProperty | field tstockProperty1 t_stockProperty")
    End Sub
End Class
