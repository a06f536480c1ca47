Imports System.IO
Imports System.Windows.Forms
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order

''' <summary>
''' Shares the "Print spool" collection with PrintingTests. Tests in that collection therefore never
''' run at the same time as each other, which matters because the JALRATIX_SPOOL variable and the
''' Constants options they set are process-wide.
''' </summary>
<Collection("Print spool")>
Public Class PayTableTests
    Implements IDisposable

    ''' <summary>
    ''' The spool folder gets a fresh GUID (32 hex digits in "N" format) for each test instance.
    ''' Print jobs from one test therefore never mix with another's.
    ''' </summary>
    Private ReadOnly spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-paytable-" & Guid.NewGuid().ToString("N"))
    Private main As JALRATIX.frmMain

    Public Sub New()
        ' The variable is set before the database set-up and before startProgram. Every print job
        ' from the program started by this test is therefore written into this folder.
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        UseProgramDatabase()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The watcher stops first, so no tick reaches into forms while main is being disposed. The
        ' spool folder is then removed with everything in it.
        watch.Dispose()
        If main IsNot Nothing Then main.Dispose()
        If Directory.Exists(spool) Then Directory.Delete(spool, True)
    End Sub

    ' An order on the table, stored through the program's DAO: each item a product ID and its price with tax.
    Private driver As Integer = 0

    ''' <summary>
    ''' items is read as triplets of product ID, description and price with tax. Each line stores
    ''' the price less 10% tax: for example, 15 / 1.1 = 13.636… for a Burger. The order total adds
    ''' up the prices with tax, so (Burger 15, Coffee 4.5) gives 19.5.
    ''' </summary>
    Private Function tableOrder(ByVal table As Object, ByVal ParamArray items As Object()) As Integer
        Dim orders As New orderDAOImpl
        Dim lines As New List(Of orderItemsDTO)
        Dim total As Double = 0
        For k As Integer = 0 To items.Length - 1 Step 3
            Dim amt As Double = CDbl(items(k + 2)) / 1.1
            lines.Add(New orderItemsDTO With {.t_productIDProperty = items(k), .t_dscaProperty = items(k + 1), .t_qanaProperty = 1, .t_amtaProperty = amt, .t_coprProperty = amt, .t_taxProperty = 10})
            total += CDbl(items(k + 2))
        Next
        ' A string table, such as "TAKEAWAY: 77", is stored as the notes unchanged; a number
        ' becomes "TABLE: " followed by the number. The current value of the driver field is
        ' stored as the order's driver.
        Dim id As Integer = orders.createOrder(New orderDTO With {.t_customerProperty = "Cash Sale", .t_staffStringProperty = "Admin", .t_soldTo1Property = "", .t_soldTo2Property = "",
            .t_soldTo3Property = "", .t_deliveredTo1Property = "", .t_deliveredTo2Property = "", .t_deliveredTo3Property = "", .t_orderNotesProperty = If(TypeOf table Is String, table, "TABLE: " & table), .t_orderTotalProperty = total, .t_customerIDProperty = 1000, .t_showProperty = 1, .t_driverProperty = driver})
        ' The lines were built before the order existed, so they get its new ID only now, just
        ' before they are stored.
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
        ' Setting the shared selection and calling selectTableTakeaway stands in for touching the
        ' table on the floor. DoEvents lets its panel come up before Pay is pressed.
        JALRATIX.frmMain.TableTakeawaySelected = table
        main.selectTableTakeaway()
        Application.DoEvents()
        click(main, "btnPayTableOrder")
        ' At (15, 20) the pay-table panel is on screen; other panels are moved out to 5000 when
        ' hidden.
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_PayTable").Location)
    End Sub

    ' Answers the next dialog that opens (floorPlanTakeaway, frmPayOrder, the change dialog ...) by its
    ' button; messages (frmError, frmInformation) are answered with their OK whenever they show.
    Private ReadOnly answers As New Queue(Of Object())
    ''' <summary>
    ''' A Windows Forms timer ticks only while messages are pumped, for example inside a modal
    ''' dialog's loop or DoEvents. This lets it answer dialogs that block the test's own thread.
    ''' </summary>
    Private WithEvents watch As New Timer With {.Interval = 100, .Enabled = True}
    ''' <summary>
    ''' Starts when the test instance is built, so the 40-second limit counts from the start of each
    ''' test.
    ''' </summary>
    Private ReadOnly started As Stopwatch = Stopwatch.StartNew()
    Private busy As Boolean

    ''' <summary>
    ''' Handles at most one form per tick, and only when no earlier answer is still waiting to run.
    ''' </summary>
    Private Sub watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watch.Tick
        If busy Then Exit Sub
        ' A dialog left unanswered is closed after a while, so that a broken job fails instead of hanging.
        If started.Elapsed.TotalSeconds > 40 Then
            ' Closing each modal form ends its ShowDialog, so the blocked test code goes on and
            ' fails on its asserts.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                f.Close()
            Next
            Exit Sub
        End If
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
        ' Concat puts message forms ahead of all other open forms. An error raised on top of a
        ' queued dialog is therefore cleared before that dialog is answered.
        For Each f As Form In open.Where(Function(x) x.Name = "frmError" Or x.Name = "frmInformation").Concat(open)
            Dim a As Object() = Nothing
            If f.Name = "frmError" Or f.Name = "frmInformation" Then
                ' Messages are answered outside the queue: frmError with btnOk and frmInformation
                ' with btnPrintReport. A queued answer is taken only when the form at the head of
                ' the queue is the one open, so answers are used strictly in the order they were
                ' queued.
                a = New Object() {f.Name, If(f.Name = "frmError", "btnOk", "btnPrintReport"), Nothing}
            ElseIf answers.Count > 0 AndAlso f.Name = answers.Peek()(0) Then
                a = answers.Dequeue()
            End If
            If a IsNot Nothing Then
                ' Run after this tick, so that a dialog the click opens gets its own answers.
                busy = True
                ' busy stays True until the posted call runs. No second answer can start in
                ' between.
                f.BeginInvoke(New Action(Sub()
                                             busy = False
                                             ' The form's action runs before its button is
                                             ' pressed, so fields it fills are in place when the
                                             ' button reads them. A Nothing button leaves pressing
                                             ' to the action.
                                             If a(2) IsNot Nothing Then CType(a(2), Action(Of Form))(f)
                                             If a(1) IsNot Nothing Then CType(f.Controls.Find(a(1), True)(0), Button).PerformClick()
                                         End Sub))
                Exit Sub
            End If
        Next
    End Sub

    Private Sub answer(ByVal formName As String, ByVal button As String, Optional ByVal first As Action(Of Form) = Nothing)
        ' Stored as {form name, button name or Nothing, action or Nothing}, the shape that
        ' watch_Tick reads.
        answers.Enqueue(New Object() {formName, button, first})
    End Sub

    Private Shared Sub press(ByVal f As Form, ByVal ParamArray names As String())
        For Each n As String In names
            ' Find searches nested containers and takes the first match. A missing name fails on
            ' the index.
            CType(f.Controls.Find(n, True)(0), Button).PerformClick()
        Next
    End Sub

    Private Function spooled() As String
        ' Every .txt job in the spool folder, joined by line feeds, so that asserts can look for
        ' text in any job.
        Return String.Join(vbLf, Directory.GetFiles(spool, "*.txt").Select(Function(f) File.ReadAllText(f)))
    End Function

    Private Function scalar(ByVal sql As String) As Object
        ' Uses the connection string that UseProgramDatabase points the program at. ExecuteScalar
        ' gives the first column of the first row.
        Using conn As New Data.SqlClient.SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
            conn.Open()
            Return New Data.SqlClient.SqlCommand(sql, conn).ExecuteScalar()
        End Using
    End Function

    ' Touches a line of a split grid, as a click on its row does.
    Private Sub touchLine(ByVal grid As String, ByVal row As Integer)
        Dim dg As DataGridView = CType(control(main, grid), DataGridView)
        ' Column 1 is made current and the row selected before the click is raised. Handlers that
        ' read CurrentCell or SelectedRows then see this row.
        dg.CurrentCell = dg.Rows(row).Cells(1)
        dg.Rows(row).Selected = True
        ' OnCellMouseClick is protected, so it is reached through reflection. The call raises
        ' CellMouseClick for column 1 of the row with a left click.
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dg,
            {New DataGridViewCellMouseEventArgs(1, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Application.DoEvents()
    End Sub

    ' Touches a line of a split grid with the finger: the grid gets the mouse down and up on its row.
    Private Sub fingerOn(ByVal grid As String, ByVal row As Integer)
        Dim dg As DataGridView = CType(control(main, grid), DataGridView)
        ' The point is 2 pixels inside column 1 of the row's displayed cell. The grid's own
        ' hit-testing of the mouse events then lands on that row.
        Dim cell As Drawing.Rectangle = dg.GetCellDisplayRectangle(1, row, False)
        Dim at As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0)
        ' Sent in the order a real touch makes them: down, up, then click.
        For Each m As String In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dg, {at})
        Next
        Application.DoEvents()
    End Sub

    Private Function payments(ByVal id As Integer) As List(Of String)
        ' Each payment is written as method and amount to two decimals, for example "Cash 10.00",
        ' so whole lists can be compared.
        Return New orderDAOImpl().getPayments(id).Select(Function(p) p.t_paymentMethodProperty & " " & p.paidProperty.ToString("0.00")).ToList()
    End Function

    <Fact>
    Public Sub TableOfTwoOrdersIsSettledByCashAndCard()
        ' Two orders on table 41: 4.5 + 15 = 19.5 and 4.5, so the table shows 24.
        Dim first As Integer = tableOrder(41, 1, "Coffee", 4.5, 3, "Burger", 15)
        Dim second As Integer = tableOrder(41, 1, "Coffee", 4.5)
        openPayTable(41)
        Assert.Equal(String.Format("{0:C}", 24), control(main, "txtTotal_2").Text)
        ' With PC-Eftpos off and Tyro on, the Visa button takes the Tyro path.
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 1

        ' 10 in cash, the rest by Visa through Tyro; the change dialog prints the receipt.
        click(main, "YYbtn_1", "YYbtn_0", "YYbtnCash")
        ' Keys 1 and 0 enter 10 in cash, leaving 24 − 10 = 14.
        Assert.Equal(String.Format("{0:C}", 14), control(main, "txtTotal_2").Text)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "YYbtnVisa")
        ' The 14 by Visa is spread order by order. The first order's remaining 9.50 is paid first,
        ' then the second order's 4.50; the Tyro transaction records the whole 14.
        Assert.Equal({"Cash 10.00", "Visa 9.50"}, payments(first))
        Assert.Equal({"Visa 4.50"}, payments(second))
        Assert.Contains("Inv#: " & first & ", " & second, spooled())
        Assert.Contains("Visa", spooled())
        Assert.Equal(14.0, CDbl(scalar("select top 1 t_amount from tyroTransactions order by ID desc")))
        Assert.True(control(main, "xPanel_Floor").Visible)
    End Sub

    <Fact>
    Public Sub SplitIntoTwoBillsPaidByCashAndCard()
        ' Product 3 is the Burger at 15 and product 1 the Coffee at 4.5, 19.50 in all.
        Dim id As Integer = tableOrder(42, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(42)
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 0
        click(main, "btnSplit")
        ' The split panel counts as shown when it is not parked at X 5000.
        Assert.True(control(main, "xPanel_Split").Location.X < 5000)
        ' The calculator shares the bill's 19.50 between three.
        Dim perPerson As String = ""
        answer("frmCalculator", "btnClose", Sub(f)
                                                ' 3 people are set before Close is pressed, so
                                                ' lblEach reads 19.50 / 3 = 6.50.
                                                CType(f.Controls.Find("nudPeople", True)(0), NumericUpDown).Value = 3
                                                perPerson = f.Controls.Find("lblEach", True)(0).Text
                                            End Sub)
        click(main, "btnCalculatorEqual")
        Assert.Equal(String.Format("{0:C}", 6.5) & " each", perPerson)

        ' The burger to bill 1, the coffee to bill 2; bill 1 in cash, bill 2 by Visa.
        touchLine("dgSplitMain", 0)
        click(main, "btnBill_2")
        touchLine("dgSplitMain", 0)
        ' Only two bills are used, and the test expects no third bill button.
        Assert.False(control(main, "btnBill_3").Visible)
        click(main, "btnBill_1", "btnCASH_Split")
        Assert.Equal("PAID", control(main, "btnBill_1").Text)
        ' Cash again on the paid bill 1 records nothing.
        click(main, "btnCASH_Split")
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btnBill_2", "btnVisa_Split")
        ' Exactly two payments, so the second cash press on the paid bill added none.
        Assert.Equal({"Cash 15.00", "Visa 4.50"}, payments(id))
        Assert.Contains("Visa: ", spooled())
        Assert.True(control(main, "xPanel_Floor").Visible)
    End Sub

    <Fact>
    Public Sub WholeBillSplitByTouchingItsLastLinesThenEachBillPaid()
        Dim id As Integer = tableOrder(46, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(46)
        click(main, "btnSplit")
        ' The last line to bill 1, the last one left to bill 2, back from bill 2 and to it again.
        fingerOn("dgSplitMain", 1)
        click(main, "btnBill_2")
        fingerOn("dgSplitMain", 0)
        fingerOn("dgSplitSmall", 0)
        ' The main grid holds one line again after the Burger is touched back from bill 2.
        Assert.Equal(1, CType(control(main, "dgSplitMain"), DataGridView).Rows.Count)
        fingerOn("dgSplitMain", 0)
        click(main, "btnBill_1", "btnCASH_Split")
        Assert.Equal("PAID", control(main, "btnBill_1").Text)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btnBill_2", "btnCASH_Split")
        ' The payments' order is not asserted. Sorting by text length puts "Cash 4.50" (9
        ' characters) before "Cash 15.00" (10).
        Assert.Equal({"Cash 4.50", "Cash 15.00"}, payments(id).OrderBy(Function(p) p.Length).ToArray())
        Assert.True(control(main, "xPanel_Floor").Visible)
    End Sub

    <Fact>
    Public Sub PartPaymentOfOneLineThenTheRest()
        Dim id As Integer = tableOrder(43, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(43)
        click(main, "btnSplit")
        ' Row 1 is the Coffee; part-paying it leaves 19.50 − 4.50 = 15 on the pay-table panel.
        touchLine("dgSplitMain", 1)
        click(main, "btnPartialPay")
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_PayTable").Location)
        Assert.Equal(String.Format("{0:C}", 15), control(main, "txtTotal_2").Text)
        ' The part payment is expected to leave one partialPay row joined to the order's Coffee
        ' line.
        Assert.Equal(1, CInt(scalar("select count(*) from partialPay P, orderItems I where P.t_orderItemID = I.ID and I.t_orderID = " & id & " and I.t_dsca = 'Coffee'")))

        ' The rest: 20 in notes, 5 change.
        answer("frmChangeSimplePayTable", "btnPrint")
        ' A 20 note against the 15 left gives 5 change, which the change dialog's printed receipt
        ' shows.
        click(main, "btn20Dollars_2")
        Assert.Equal({"Cash 4.50", "Cash 15.00"}, payments(id))
        Assert.Contains("Change due", spooled())
    End Sub

    <Fact>
    Public Sub GiftVoucherPaysTheTable()
        ' The test expects a voucher with this code in the program database's voucher list.
        Dim code As String = "GV1001"
        Dim id As Integer = tableOrder(44, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(44)

        ' The voucher row is made current and selected before Apply, so the dialog applies that
        ' voucher.
        answer("frmGiftVouchers", "btnApply", Sub(f)
                                                   Dim dg As DataGridView = CType(f.Controls.Find("dg_Vouchers", True)(0), DataGridView)
                                                   Dim row As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = code)
                                                   dg.CurrentCell = row.Cells(0)
                                                   row.Selected = True
                                               End Sub)
        answer("frmChangeSimplePayTable", "btnPrint")
        click(main, "btnVoucher")
        Assert.Equal({"Voucher 19.50"}, payments(id))
        ' The payment row records which voucher paid it.
        Assert.Equal(code, CStr(scalar("select t_voucherID from payments where t_orderID = " & id)))
        Assert.Contains("Voucher", spooled())
    End Sub

    <Fact>
    Public Sub CardAmountOverTheRemainingIsRefused()
        Dim id As Integer = tableOrder(45, 3, "Burger", 15, 1, "Coffee", 4.5)
        openPayTable(45)
        JALRATIX.Common.Constants.optionsDTO.isPCEftposProperty = 0
        JALRATIX.Common.Constants.optionsDTO.isTyroProperty = 0
        ' Keys 5 and 0 enter 50 by Visa against 19.50 remaining, which is refused.
        click(main, "YYbtn_5", "YYbtn_0", "YYbtnVisa")
        ' Read from the dialog itself: another test's watcher may have answered it.
        Dim info As Form = GetType(JALRATIX.frmMain).Assembly.GetType("JALRATIX.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing).frmInformation
        ' The message formats money with the program's default culture, so the expected text uses
        ' the same culture and not the test thread's.
        Assert.Contains("less than the remaining or equal to: " & String.Format(New Globalization.CultureInfo(JALRATIX.Common.Constants.defaultCulture, False), "{0:C}", 19.5), info.Controls.Find("lblInformation", True)(0).Text)
        ' After the refusal the entered amount goes back to zero and no payment is stored.
        Assert.Equal(String.Format("{0:C}", 0), control(main, "txtAmountEntered_2").Text)
        Assert.Empty(payments(id))
    End Sub

    <Fact>
    Public Sub PayOrderScreenTakesADiscountRefusesCardsOverTheBillAndTakesCash()
        ' A string table is stored as the notes unchanged, which lists the order among the open
        ' takeaways.
        Dim id As Integer = tableOrder("TAKEAWAY: 77", 3, "Burger", 15, 1, "Coffee", 4.5)
        main = startProgram()
        login(main, "1234")
        JALRATIX.frmMain.TableTakeawaySelected = 77
        main.selectTableTakeaway()

        ' Pay Take lists the open takeaways; the order opens on frmPayOrder. Its bill prints; a 2.50
        ' discount reopens it at 17.00; a split with 20 by Visa is refused; 20 in cash pays it.
        answer("floorPlanTakeaway", Nothing, Sub(f) f.Controls.Find("Panel2", True)(0).Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, JALRATIX.DTO.Order.openOrders).theOrderIDProperty = id).PerformClick())
        ' The bill is printed before Discount is pressed, so it becomes the first print job.
        answer("frmPayOrder", "btnDiscount", Sub(f) press(f, "btnPrint"))
        ' 19.50 − 2.50 = 17.00 when the pay screen reopens.
        answer("frmDiscountTable", "btnDiscount", Sub(f) f.Controls.Find("txtAmount", True)(0).Text = "2.50")
        Dim reopenedAt As String = ""
        answer("frmPayOrder", "btnSplit", Sub(f) reopenedAt = f.Controls.Find("txtTotal", True)(0).Text)
        ' Splitting 20 by Visa is more than the 17.00 bill, so frmError is raised, and the watcher
        ' answers it with its OK.
        answer("frmSplitBill", "btnVisa", Sub(f) f.Controls.Find("txtAmount", True)(0).Text = "20")
        ' Keys 2 and 0 give 20 in cash against 17.00, leaving 3.00 change.
        answer("frmPayOrder", "btnCash", Sub(f) press(f, "btn_2", "btn_0"))
        answer("floorPlanTakeaway", "btnClose")
        click(main, "btnPayTake")

        Dim money As Func(Of Double, String) = Function(x) String.Format(New Globalization.CultureInfo(JALRATIX.Common.Constants.defaultCulture, False), "{0:C}", x)
        ' An empty queue shows that every expected dialog opened, in order.
        Assert.Empty(answers)
        Assert.Equal(money(17), reopenedAt)
        ' The error text is read from the frmError default instance after the watcher has answered
        ' it.
        Dim errorForm As Form = GetType(JALRATIX.frmMain).Assembly.GetType("JALRATIX.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing).frmError
        Assert.Contains("Please enter an amount less than: " & money(17), errorForm.Controls.Find("lblError", True)(0).Text)
        Assert.Equal(2.5, CDbl(scalar("select t_discount from orders where t_orderID = " & id)))
        Assert.Equal({"Cash 17.00"}, payments(id))
        Assert.Equal(3.0, CDbl(scalar("select t_change from orders where t_orderID = " & id)))
        ' Jobs are sorted by file name. The test expects the first one to be the printed bill,
        ' without a Cash line, and some later job to carry the cash payment.
        Dim jobs As String() = Directory.GetFiles(spool, "*.txt").OrderBy(Function(f) f).Select(Function(f) File.ReadAllText(f)).ToArray()
        Assert.Contains("Burger", jobs(0))
        Assert.DoesNotContain("Cash: ", jobs(0))
        Assert.Contains(jobs, Function(j) j.Contains("Cash: "))
    End Sub

    <Fact>
    Public Sub PayOrderScreenChangesTheDriver()
        ' Set before tableOrder, so the order is stored with driver 99. xUnit builds a new
        ' instance for each test, so this value stays inside this test.
        driver = 99
        Dim id As Integer = tableOrder("TAKEAWAY: 78", 1, "Coffee", 4.5)
        main = startProgram()
        login(main, "1234")
        JALRATIX.frmMain.TableTakeawaySelected = 78
        main.selectTableTakeaway()

        answer("floorPlanTakeaway", Nothing, Sub(f) f.Controls.Find("Panel2", True)(0).Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, JALRATIX.DTO.Order.openOrders).theOrderIDProperty = id).PerformClick())
        ' "Admin" is chosen as the delivery staff member before Update Driver is pressed.
        answer("frmPayOrder", "btnUpdateDriver", Sub(f) CType(f.Controls.Find("cboStaff_delivery", True)(0), ComboBox).SelectedItem = "Admin")
        answer("floorPlanTakeaway", "btnClose")
        click(main, "btnPayTake")

        Assert.Empty(answers)
        ' The stored driver becomes the logged-in staff member's ID, which replaces 99. Changing
        ' the driver records no payment.
        Assert.Equal(JALRATIX.frmMain.theStaffID, CInt(scalar("select t_driver from orders where t_orderID = " & id)))
        Assert.Empty(payments(id))
    End Sub
End Class
