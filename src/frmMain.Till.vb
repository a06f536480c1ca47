Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Till float"
    Private Sub btnTillFloat_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTillFloat_Main.Click
        doLoadTillFloat()
    End Sub

    Public Sub doLoadTillFloat()
        t_float_TillFloat.Text = ""
        ' Passing False ignores the user's regional overrides, so the symbol is the culture's own
        ' default.
        lblCurrency.Text = New Globalization.CultureInfo(defaultCulture, False).NumberFormat.CurrencySymbol
        xPanel_TillFloat.Location = New Point(15, 20)
        xPanel_TillFloat.BringToFront()
    End Sub
#End Region

#Region "Till report"
    ''' <summary>
    ''' The report of the session in the grid: one row per line, label and amount (both parts with
    ''' All Report).
    ''' </summary>
    Public Sub showTillReport(ByVal partOneOrTwo As Integer)
        Dim table As New DataTable
        table.Columns.Add("Till Report")
        table.Columns.Add("Amount")
        ' With All Report checked, partOneOrTwo is ignored and parts 1 then 2 are appended to the
        ' same table in that order.
        For Each part As Integer In If(chkAllReport_TillReport.Checked, New Integer() {1, 2}, New Integer() {partOneOrTwo})
            ' The Advanced checkbox is passed as the flag 1 or 0.
            For Each row As String() In tillReportRows(mainFunctions.printTillReport(If(chkAdvanced_TillReport.Checked, 1, 0), tillFloat(), part))
                table.Rows.Add(row)
            Next
        Next
        dgSales_TillReport.DataSource = table
        ' The widths are set after binding, once the grid has generated its columns from the
        ' table.
        dgSales_TillReport.Columns(0).Width = 560
        dgSales_TillReport.Columns(1).Width = 180
    End Sub

    ''' <summary>
    ''' Pairs each label of a printTillReport list (its last item) with its amount (the item
    ''' before).
    ''' </summary>
    Private Function tillReportRows(ByVal lines As List(Of String)) As List(Of String())
        ' VB strings have no escapes, so this splits on the literal four characters backslash, r,
        ' backslash, n. The list must hold at least two items.
        Dim amounts() As String = lines(lines.Count - 2).Split(New String() {"\r\n"}, StringSplitOptions.None)
        Dim labels() As String = lines(lines.Count - 1).Split(New String() {"\r\n"}, StringSplitOptions.None)
        Dim rows As New List(Of String())
        ' Labels set the row count. With 3 labels and 2 amounts, the third row gets an empty
        ' amount, and any extra amounts are dropped.
        For i As Integer = 0 To labels.Length - 1
            rows.Add(New String() {labels(i), If(i < amounts.Length, amounts(i), "")})
        Next
        Return rows
    End Function
#End Region

#Region "Open till"
    Private Sub btnOpenTill_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenTill_Main.Click
        doLoadOpenTill()
        xPanel_OpenTill.BringToFront()
    End Sub
#End Region

End Class
