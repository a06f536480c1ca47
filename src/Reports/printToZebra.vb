Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' One label per cart line: table or delivery address and quantity with product (frmMain.printToZebra).
''' </summary>
Public Class printToZebra
    Inherits ReportClass

    Public Sub New()
        MyBase.New(
"*field TaddressProperty1 T_addressProperty | field TbusinessNameProperty1 T_businessNameProperty")
    End Sub
End Class
