Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The Tyro merchant copy with the signature line (doPrint.printTyroSignature).
''' </summary>
Public Class tyroReceipt
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"*field tproductProperty1 t_productProperty")
    End Sub
End Class
