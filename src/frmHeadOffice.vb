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
        Dim dao As New dashboardDAOImpl
        Dim todaySales = dao.getPage1SalesTop(storeIP, Now.Day, Now.Month, Now.Year)
        If todaySales.Count = 3 Then
            lblSales.Text = "Sales: " & String.Format("{0:C}", CDbl(todaySales(0).t_nameProperty))
            lblProfit.Text = "Profit: " & String.Format("{0:C}", CDbl(todaySales(1).t_nameProperty))
            lblGST.Text = "GST: " & String.Format("{0:C}", CDbl(todaySales(2).t_nameProperty))
        End If
        dg_Types.DataSource = dao.getPage1TypeSalesByType(storeIP, Now.Day, Now.Month, Now.Year).Select(Function(t) New With {.Type = t.t_typeProperty, .Sales = String.Format("{0:C}", t.t_salesProperty), .Percent = t.t_percentageProperty}).ToList()
    End Sub

End Class
