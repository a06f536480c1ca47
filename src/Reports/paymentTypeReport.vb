Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Takings by payment type (printController form 10).
''' </summary>
Public Class paymentTypeReport
    Inherits ReportClass

    Public Sub New()
        ' Payment types ride in t_productProperty and their takings in t_valueProperty on the
        ' starred line; the closing line pairs t_product_totalProperty with t_value_totalProperty,
        ' and neither column has heading text.
        MyBase.New(
"field tbusinessNameProperty1 t_businessNameProperty
field taddressProperty1 t_addressProperty
field tphoneProperty1 t_phoneProperty
field tabnProperty1 t_abnProperty
field PrintingStringProperty1 PrintingStringProperty
field CreatedByProperty1 CreatedByProperty
*field tproductProperty1 t_productProperty | field tvalueProperty1 t_valueProperty
line Line1
field tproducttotalProperty1 t_product_totalProperty | field tvaluetotalProperty1 t_value_totalProperty")
    End Sub
End Class
