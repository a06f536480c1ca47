Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The customer receipt (doPrint.printReceipt, printController form 1). Formulas by index: 0 line prices, 1 lines, 2 docket offer, 3 credit line, 4 customer number, 5 subtotal.
''' </summary>
Public Class printOrderSmall
    Inherits ReportClass

    Public Sub New()
        ' The first line names the formulas in index order, and {@n} in a text item places formula
        ' n: Text2 shows the customer number, txt7 the lines beside txt15's prices, Text3 the
        ' subtotal and Text1 the credit line, while t_dockerOffer is bound to @2 rather than to a
        ' property.
        MyBase.New(
"formulas linePrices, lines, docketOffer, credit, customerNumber, subtotal
field TbusinessNameProperty1 T_businessNameProperty
field TaddressProperty1 T_addressProperty
field TphoneProperty1 T_phoneProperty
field TabnProperty1 T_abnProperty
field TdateProperty1 T_dateProperty
field ServerByProperty1 ServerByProperty
field TnotesProperty1 T_notesProperty
field tcustomerNameTopLineProperty1 t_customerNameTopLineProperty
text Text2 {@4}
field LineGapProperty1 LineGapProperty
text txt7 {@1} | text txt15 {@0}
field LineGap1Property1 LineGap1Property
text Text3 {@5}
field TadjustmentProperty1 T_adjustmentProperty
field TtotalProperty1 T_totalProperty
field TgstProperty1 T_gstProperty
field LineGap2Property1 LineGap2Property
field TpaymentProperty1 T_paymentProperty
field TchangeDueProperty1 T_changeDueProperty
field TthanksProperty1 T_thanksProperty
line Line1
field t_dockerOffer @2
text Text1 {@3}")
    End Sub
End Class
