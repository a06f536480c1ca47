Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Sales by customer (printController form 15, from the sales rows).
''' </summary>
Public Class customerReport
    Inherits ReportClass

    Public Sub New()
        ' The starred line holds the per-row columns, and the Customer heading sits over
        ' t_productProperty, so the customer name travels in the product field; the total line
        ' after Line1 shows only the value total.
        MyBase.New(
"field tbusinessNameProperty1 t_businessNameProperty
field PrintingStringProperty1 PrintingStringProperty
field CreatedByProperty1 CreatedByProperty
text Text1 Customer | text Text2 Qty | text Text3 Value
*field tproductProperty1 t_productProperty | field tquantityProperty1 t_quantityProperty | field tvalueProperty1 t_valueProperty
line Line1
text Text4 Total | field tvaluetotalProperty1 t_value_totalProperty")
    End Sub
End Class
