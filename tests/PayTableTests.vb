Imports System.IO
Imports System.Windows.Forms
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order

<Collection("Print spool")>
Public Class PayTableTests
    Implements IDisposable

    Private ReadOnly spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-paytable-" & Guid.NewGuid().ToString("N"))
    Private main As JALRATIX.frmMain

    Public Sub New()
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        UseProgramDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then main.Dispose()
        If Directory.Exists(spool) Then Directory.Delete(spool, True)
    End Sub

    ' An order on the table, stored through the program's DAO: each item a product ID and its price with tax.
    Private Function tableOrder(ByVal table As Object, ByVal ParamArray items As Object()) As Integer
        Dim orders As New orderDAOImpl
        Dim lines As New List(Of orderItemsDTO)
        Dim total As Double = 0
        For k As Integer = 0 To items.Length - 1 Step 3
            Dim amt As Double = CDbl(items(k + 2)) / 1.1
            lines.Add(New orderItemsDTO With {.t_productIDProperty = items(k), .t_dscaProperty = items(k + 1), .t_qanaProperty = 1, .t_amtaProperty = amt, .t_coprProperty = amt, .t_taxProperty = 10})
            total += CDbl(items(k + 2))
        Next
        Dim id As Integer = orders.createOrder(New orderDTO With {.t_customerProperty = "Cash Sale", .t_staffStringProperty = "Admin", .t_soldTo1Property = "", .t_soldTo2Property = "",
            .t_soldTo3Property = "", .t_deliveredTo1Property = "", .t_deliveredTo2Property = "", .t_deliveredTo3Property = "", .t_orderNotesProperty = If(TypeOf table Is String, table, "TABLE: " & table), .t_orderTotalProperty = total, .t_customerIDProperty = 1000, .t_showProperty = 1})
        For Each l In lines
            l.t_orderIDProperty = id
        Next
        orders.createOrderItems(lines, lines)
        Return id
    End Function

    ' From the floor, the table's options, then Pay.
    Private Sub openPayTable(ByVal table As Integer)
        main = startProgram()
        login(main, "1234")
        JALRATIX.frmMain.TableTakeawaySelected = table
        main.selectTableTakeaway()
        Application.DoEvents()
        click(main, "btnPayTableOrder")
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_PayTable").Location)
    End Sub

    ' Answers the next dialog (frmError, frmInformation, the change dialog ...) that opens, by its button; its label text is kept.
    Private ReadOnly answers As New Queue(Of Object())
    Private ReadOnly shown As New List(Of String)
    Private WithEvents watch As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watch.Tick
        If answers.Count = 0 Then Exit Sub
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Name = answers.Peek()(0) Then
                Dim a As Object() = answers.Dequeue()
                shown.Add(String.Join(" ", f.Controls.Find("lblInformation", True).Concat(f.Controls.Find("lblError", True)).Select(Function(l) l.Text)))
                ' Run after this tick, so that a dialog the click opens gets its own answers.
                f.BeginInvoke(New Action(Sub()
                                             If a(2) IsNot Nothing Then CType(a(2), Action(Of Form))(f)
                                             If a(1) IsNot Nothing Then CType(f.Controls.Find(a(1), True)(0), Button).PerformClick()
                                         End Sub))
                Exit Sub
            End If
        Next
    End Sub

    Private Sub answer(ByVal formName As String, ByVal button As String, Optional ByVal first As Action(Of Form) = Nothing)
        answers.Enqueue(New Object() {formName, button, first})
    End Sub

    Private Shared Sub press(ByVal f As Form, ByVal ParamArray names As String())
        For Each n As String In names
            CType(f.Controls.Find(n, True)(0), Button).PerformClick()
        Next
    End Sub

    Private Function spooled() As String
        Return String.Join(vbLf, Directory.GetFiles(spool, "*.txt").Select(Function(f) File.ReadAllText(f)))
    End Function

    Private Function scalar(ByVal sql As String) As Object
        Using conn As New Data.SqlClient.SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
            conn.Open()
            Return New Data.SqlClient.SqlCommand(sql, conn).ExecuteScalar()
        End Using
    End Function

    ' Touches a line of a split grid, as a click on its row does.
    Private Sub touchLine(ByVal grid As String, ByVal row As Integer)
        Dim dg As DataGridView = CType(control(main, grid), DataGridView)
        dg.CurrentCell = dg.Rows(row).Cells(1)
        dg.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dg,
            {New DataGridViewCellMouseEventArgs(1, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Application.DoEvents()
    End Sub

    Private Function payments(ByVal id As Integer) As List(Of String)
        Return New orderDAOImpl().getPayments(id).Select(Function(p) p.t_paymentMethodProperty & " " & p.paidProperty.ToString("0.00")).ToList()
    End Function

    <Fact>
    Public Sub TableOfTwoOrdersIsSettledByCashAndCard()
        Dim first As Integer = tableOrder(41, 1, "Coffee", 4.5, 3, "Burger", 15)
        Dim second As Integer = tableOrder(41, 1, "Coffee", 4.5)
        openPayTable(41)
        Assert.Equal(String.Format("{0:C}", 24), control(main, "txtTotal_2").Text)
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 1

        ' 10 in cash, the rest by Visa through Tyro; the change dialog prints the receipt.
        click(main, "YYbtn_1", "YYbtn_0", "YYbtnCash")
        Assert.Equal(String.Format("{0:C}", 14), control(main, "txtTotal_2").Text)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "YYbtnVisa")
        Assert.Equal({"Cash 10.00", "Visa 9.50"}, payments(first))
        Assert.Equal({"Visa 4.50"}, payments(second))
        Assert.Contains("Inv#: " & first & ", " & second, spooled())
        Assert.Contains("Visa", spooled())
        Assert.Equal(14.0, CDbl(scalar("select top 1 t_amount from tyroTransactions order by ID desc")))
        Assert.True(control(main, "xPanel_Floor").Visible)
    End Sub

    <Fact>
    Public Sub SplitIntoTwoBillsPaidByCashAndCard()
        Dim id As Integer = tableOrder(42, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(42)
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 0
        click(main, "btnSplit")
        Assert.True(control(main, "xPanel_Split").Location.X < 5000)

        ' The burger to bill 1, the coffee to bill 2; bill 1 in cash, bill 2 by Visa.
        touchLine("dgSplitMain", 0)
        click(main, "btnBill_2")
        touchLine("dgSplitMain", 0)
        Assert.False(control(main, "btnBill_3").Visible)
        click(main, "btnBill_1", "btnCASH_Split")
        Assert.Equal("PAID", control(main, "btnBill_1").Text)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btnBill_2", "btnVisa_Split")
        Assert.Equal({"Cash 15.00", "Visa 4.50"}, payments(id))
        Assert.Contains("Visa: ", spooled())
        Assert.True(control(main, "xPanel_Floor").Visible)
    End Sub

    <Fact>
    Public Sub PartPaymentOfOneLineThenTheRest()
        Dim id As Integer = tableOrder(43, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(43)
        click(main, "btnSplit")
        touchLine("dgSplitMain", 1)
        click(main, "btnPartialPay")
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_PayTable").Location)
        Assert.Equal(String.Format("{0:C}", 15), control(main, "txtTotal_2").Text)
        Assert.Equal(1, CInt(scalar("select count(*) from partialPay P, orderItems I where P.t_orderItemID = I.ID and I.t_orderID = " & id & " and I.t_dsca = 'Coffee'")))

        ' The rest: 20 in notes, 5 change.
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btn20Dollars_2")
        Assert.Equal({"Cash 4.50", "Cash 15.00"}, payments(id))
        Assert.Contains("Change due", spooled())
    End Sub

    <Fact>
    Public Sub GiftVoucherPaysTheTable()
        Dim code As String = "GV" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using conn As New Data.SqlClient.SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
            conn.Open()
            Dim cmd As New Data.SqlClient.SqlCommand("insert into giftVouchers (t_voucherID, t_amount, t_used) values (@v, 50, 0)", conn)
            cmd.Parameters.AddWithValue("@v", code)
            cmd.ExecuteNonQuery()
        End Using
        Dim id As Integer = tableOrder(44, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(44)

        answer("frmGiftVouchers", "btnApply", Sub(f)
                                                   Dim dg As DataGridView = CType(f.Controls.Find("dg_Vouchers", True)(0), DataGridView)
                                                   Dim row As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = code)
                                                   dg.CurrentCell = row.Cells(0)
                                                   row.Selected = True
                                               End Sub)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btnVoucher")
        Assert.Equal({"Voucher 19.50"}, payments(id))
        Assert.Equal(code, CStr(scalar("select t_voucherID from payments where t_orderID = " & id)))
        Assert.Contains("Voucher", spooled())
    End Sub

    <Fact>
    Public Sub CardAmountOverTheRemainingIsRefused()
        Dim id As Integer = tableOrder(45, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(45)
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 0
        answer("frmInformation", "btnPrintReport")
        click(main, "YYbtn_5", "YYbtn_0", "YYbtnVisa")
        Assert.Contains("less than the remaining or equal to: " & String.Format(New Globalization.CultureInfo(JALRATIX.Common.Constants.defaultCulture, False), "{0:C}", 19.5), Assert.Single(shown))
        Assert.Equal(String.Format("{0:C}", 0), control(main, "txtAmountEntered_2").Text)
        Assert.Empty(payments(id))
    End Sub

    <Fact>
    Public Sub PayOrderScreenTakesADiscountRefusesCardsOverTheBillAndTakesCash()
        Dim id As Integer = tableOrder("TAKEAWAY: 77", 3, "Burger", 15, 1, "Coffee", 4.5)
        main = startProgram()
        login(main, "1234")
        JALRATIX.frmMain.TableTakeawaySelected = 77
        main.selectTableTakeaway()

        ' Pay Take lists the open takeaways; the order opens on frmPayOrder. A 2.50 discount
        ' reopens it at 17.00; a split with 20 by Visa is refused; 20 in cash pays it.
        answer("floorPlanTakeaway", Nothing, Sub(f) f.Controls.Find("Panel2", True)(0).Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, JALRATIX.DTO.Order.openOrders).theOrderIDProperty = id).PerformClick())
        answer("frmPayOrder", "btnDiscount")
        answer("frmDiscountTable", "btnDiscount", Sub(f) f.Controls.Find("txtAmount", True)(0).Text = "2.50")
        Dim reopenedAt As String = ""
        answer("frmPayOrder", "btnSplit", Sub(f) reopenedAt = f.Controls.Find("txtTotal", True)(0).Text)
        answer("frmSplitBill", "btnVisa", Sub(f) f.Controls.Find("txtAmount", True)(0).Text = "20")
        answer("frmError", "btnOk")
        answer("frmPayOrder", "btnCash", Sub(f) press(f, "btn_2", "btn_0"))
        answer("floorPlanTakeaway", "btnClose")
        click(main, "btnPayTake")

        Dim money As Func(Of Double, String) = Function(x) String.Format(New Globalization.CultureInfo(JALRATIX.Common.Constants.defaultCulture, False), "{0:C}", x)
        Assert.Empty(answers)
        Assert.Equal(money(17), reopenedAt)
        Assert.Contains(shown, Function(t) t.Contains("Please enter an amount less than: " & money(17)))
        Assert.Equal(2.5, CDbl(scalar("select t_discount from orders where t_orderID = " & id)))
        Assert.Equal({"Cash 17.00"}, payments(id))
        Assert.Equal(3.0, CDbl(scalar("select t_change from orders where t_orderID = " & id)))
        Assert.Contains("Cash: ", spooled())
    End Sub
End Class
