Imports JALRATIX.DAO

Public Class frmHeadOffice

    ''' <summary>
    ''' The store chosen in the Head Office menu: its address, port (0 when none) and name.
    ''' </summary>
    Public storeIP As String = ""
    Public storePortNumber As Integer = 0
    Public storeName As String = ""

    ''' <summary>
    ''' Today's sales, profit, GST and sales by payment type for the store.
    ''' </summary>
    Private Sub frmHeadOffice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Head Office | " & storeName
        lblStore.Text = storeName & " (" & storeIP & If(storePortNumber > 0, ":" & storePortNumber, "") & ")"
        ' The figures are read from the chosen store's own database, at its address and port (a
        ' store without a port by its instance name); the DAO takes its connection when it is made.
        Dim ownConnection As String = JALRATIX.Common.Constants.dbConnectionString
        JALRATIX.Common.Constants.dbConnectionString = "Data Source=" & storeIP & If(storePortNumber > 0, "," & storePortNumber, "\SIMPLYTOUCH") & ";Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>"
        Dim dao As New dashboardDAOImpl
        JALRATIX.Common.Constants.dbConnectionString = ownConnection
        Dim todaySales = dao.getPage1SalesTop(storeIP, Now.Day, Now.Month, Now.Year)
        If todaySales.Count = 3 Then
            lblSales.Text = "Sales: " & String.Format("{0:C}", CDbl(todaySales(0).t_nameProperty))
            lblProfit.Text = "Profit: " & String.Format("{0:C}", CDbl(todaySales(1).t_nameProperty))
            lblGST.Text = "GST: " & String.Format("{0:C}", CDbl(todaySales(2).t_nameProperty))
        End If
        dg_Types.DataSource = dao.getPage1TypeSalesByType(storeIP, Now.Day, Now.Month, Now.Year).Select(Function(t) New With {.Type = t.t_typeProperty, .Sales = String.Format("{0:C}", t.t_salesProperty), .Percent = t.t_percentageProperty}).ToList()
    End Sub

End Class
