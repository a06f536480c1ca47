Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Sales by category and product (printController form 5).
''' </summary>
Public Class salesReport
    Inherits ReportClass

    Public Sub New()
        ' Seven headings sit above seven per-row fields in the same order, Category to Profit; the
        ' total line puts "Total" in the category column and then five totals from quantity to
        ' profit, so the product column has no total.
        MyBase.New(
"field tbusinessNameProperty1 t_businessNameProperty
field taddressProperty1 t_addressProperty
field tphoneProperty1 t_phoneProperty
field tabnProperty1 t_abnProperty
field PrintingStringProperty1 PrintingStringProperty
field CreatedByProperty1 CreatedByProperty
text Text1 Category | text Text2 Product | text Text3 Qty | text Text4 Value | text Text5 GST | text Text6 Paid | text Text7 Profit
*field tcategoryProperty1 t_categoryProperty | field tproductProperty1 t_productProperty | field tquantityProperty1 t_quantityProperty | field tvalueProperty1 t_valueProperty | field tgstProperty1 t_gstProperty | field tpaidProperty1 t_paidProperty | field tprofitProperty1 t_profitProperty
line Line1
text Text8 Total | field tquantitytotalProperty1 t_quantity_totalProperty | field tvaluetotalProperty1 t_value_totalProperty | field tgsttotalProperty1 t_gst_totalProperty | field tpaidtotalProperty1 t_paid_totalProperty | field tprofittotalProperty1 t_profit_totalProperty")
    End Sub
End Class
