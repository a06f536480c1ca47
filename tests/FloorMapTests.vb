Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The floor map, seating a table, bar tabs, the takeaway floor plan and table options, driven
''' through frmMain. Tables 31-36 and tab 107 are these tests' own; each test closes them before
''' and after.
''' </summary>
Public Class FloorMapTests
    Implements IDisposable
    Private Shared ReadOnly Grey As Color = Color.FromArgb(51, 51, 51)
    Private ReadOnly watches As New List(Of Timer)

    Public Sub Dispose() Implements IDisposable.Dispose
        watches.ForEach(Sub(t) t.Dispose())
    End Sub

    Private Shared Function sql(ByVal text As String, ByVal ParamArray values As Object()) As Object
        Using c As New SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
            c.Open()
            Dim cmd As New SqlCommand(text, c)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>An open order of $20 on the table (one item, 18.18 + 10% tax), 12 minutes old.</summary>
    Private Shared Function openOrder(ByVal table As String, ByVal people As Integer) As Integer
        Dim id As Integer = CInt(sql("insert into orders (t_orderNotes, t_orderTotal, t_discount, t_gst, t_date, numberOfPeople, t_show, t_staff) values (@p0, 20, 0, 1.82, @p1, @p2, 1, 1); select scope_identity()", "TABLE: " & table, Now.AddMinutes(-12), people))
        sql("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (@p0, 1, N'Soup', 1, 18.18, 5, 10)", id)
        Return id
    End Function

    Private Shared Sub closeTables(ByVal ParamArray tables As String())
        For Each t As String In tables
            sql("update orders set t_show = 0 where t_orderNotes = @p0", "TABLE: " & t)
            sql("update reservations set t_show = 0 where tableID = @p0", CInt(t))
        Next
    End Sub

    ''' <summary>The half-hour slot column of a time, as the program names it (t_14, t_14_half).</summary>
    Private Shared Function slot(ByVal t As Date) As String
        Return "t_" & t.Hour & If(t.Minute >= 30, "_half", "")
    End Function

    ''' <summary>Bookings are kept in half-hour slots from 07:00; the floor checks them until 23:29.</summary>
    Private Shared Function bookingsChecked() As Boolean
        Return Now.Hour >= 7 And (Now.Hour < 23 Or Now.Minute < 30)
    End Function

    Private Shared Sub reserve(ByVal table As Integer, ByVal at As Date, ByVal name As String, ByVal covers As Integer)
        Dim id As Integer = CInt(sql("insert into reservations (t_staffID, tableID, t_year, t_month, t_day, t_duration, t_notes, t_date, isSeated, t_show) values (1, @p0, @p1, @p2, @p3, 1, N'', @p4, 0, 1); select scope_identity()", table, at.Year, at.Month, at.Day, at))
        sql("insert into reservationContacts (reservationID, t_name, t_contact, t_covers) values (@p0, @p1, N'0400', @p2)", id, name, covers)
        If at.Hour >= 7 Then sql("insert into reservationTimes (reservationID, tableID, t_year, t_month, t_day, " & slot(at) & ") values (@p0, @p1, @p2, @p3, @p4, 1)", id, table, at.Year, at.Month, at.Day)
    End Sub

    Private Shared Function field(ByVal main As Object, ByVal name As String) As Object
        Return main.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(main)
    End Function

    ''' <summary>Lets the program run (its timers refresh the floor) until the condition holds.</summary>
    Private Shared Sub waitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        While Not condition() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.True(condition())
    End Sub

    ''' <summary>When a modal form of that name opens, runs the action on it (e.g. presses its button).</summary>
    Private Function onDialog(ByVal name As String, ByVal action As Action(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If (f.Name = name Or f.GetType().Name = name) And f.Visible Then
                                       t.Stop()
                                       action(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        watches.Add(t)
        Return t
    End Function

    Private Shared Function loggedIn() As JALRATIX.frmMain
        Dim main = startProgram()
        login(main, "1234")
        Return main
    End Function

    Private Shared ReadOnly Taken As Color = Color.FromArgb(0, 173, 238)

    ''' <summary>Seats a free table from the floor with its covers, touches the buttons (category, products) and sends the order.</summary>
    Private Shared Sub seatAndSend(ByVal main As Object, ByVal table As String, ByVal covers As Integer, ByVal ParamArray buttons As String())
        Dim tbl = control(main, "tbl" & table)
        waitFor(Function() tbl.BackColor = Grey)
        click(main, "tbl" & table, "btn_" & covers & "_covers")
        click(main, buttons)
        click(main, "btnAccount_2")
        waitFor(Function() control(main, "xPanel_Floor").Visible And tbl.BackColor = Taken)
    End Sub

    <Fact>
    Public Sub FloorMapShowsTablesAtTheirPlacesWithOpenOrdersAndBookings()
        Dim main = loggedIn()
        closeTables("33", "34", "35")
        openOrder("33", 2)
        openOrder("34", 5)
        reserve(35, Now.AddMinutes(20), "Floortest", 6)

        Dim tbl33 = control(main, "tbl33")
        waitFor(Function() tbl33.BackColor = Color.FromArgb(0, 173, 238) And control(main, "tbl34").BackColor = Color.FromArgb(0, 173, 238))
        Assert.Equal("33" & vbCrLf & "12Min.", tbl33.Text)
        Assert.Equal(Grey, control(main, "tbl32").BackColor)
        Assert.True(control(main, "tbl1").Visible)
        Assert.Equal(New Point(0, 0), control(main, "tbl1").Location)
        Assert.Equal(New Size(60, 49), control(main, "tbl1").Size)
        Assert.False(control(main, "tbl151").Visible)
        If bookingsChecked() Then
            waitFor(Function() control(main, "tbl35").BackColor = Color.FromArgb(245, 152, 41))
            Dim grid = CType(control(main, "dgReservations"), DataGridView)
            waitFor(Function() grid.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) = "Floortest")))
        End If
        closeTables("33", "34", "35")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SeatingAFreeTableAsksForCoversThenOpensTheOrderScreen()
        Dim main = loggedIn()
        closeTables("32")
        Dim booked As String = ""
        If bookingsChecked() Then reserve(32, Now, "Seattest", 2)
        onDialog("frmTableBooked", Sub(f)
                                       booked = f.Controls("lblInformation").Text
                                       CType(f.Controls("btnContinue"), Button).PerformClick()
                                   End Sub)
        Dim tbl32 = control(main, "tbl32")
        waitFor(Function() tbl32.BackColor = Grey Or tbl32.BackColor = Color.FromArgb(245, 152, 41))
        click(main, "tbl32")
        If bookingsChecked() Then Assert.Contains("Seattest", booked)
        Assert.Equal(control(main, "Panel3").Location, control(main, "xPanel_covers").Location)
        Assert.Equal("Table: 32", control(main, "lblTableForCovers").Text)

        click(main, "btn_3_covers")
        Assert.True(control(main, "xPanel_Main").Visible)
        Assert.Equal("TABLE: 32", control(main, "btnSelectTable").Text)
        Assert.Equal(3, JALRATIX.frmMain.numberOfPeople)

        ' A coffee sent to the kitchen is the table's open order; the floor shows the table taken.
        click(main, "btn_pro_1", "btnAccount_2")
        Assert.Equal(4.5, CDbl(sql("select t_orderTotal from orders where t_orderNotes = N'TABLE: 32' and t_show = 1")))
        waitFor(Function() control(main, "xPanel_Floor").Visible And tbl32.BackColor = Color.FromArgb(0, 173, 238))
        closeTables("32")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub BarTabTakesNameNumberAndCoversThenOpensTheOrderScreen()
        Dim main = loggedIn()
        closeTables("107")
        click(main, "btn5", "tbl107")
        Assert.Equal(New Point(CInt(Screen.PrimaryScreen.Bounds.Width / 2 - 408), 63), control(main, "xPanel_Tap").Location)
        control(main, "t_name").Text = "ANNA"
        control(main, "t_number").Focus()
        click(main, "btnKey_A", "btnKey_B")
        click(main, "btnCovers_2", "btnGo")
        Assert.True(control(main, "xPanel_Main").Visible)
        Assert.Equal("TABLE: 107", control(main, "btnSelectTable").Text)
        Assert.Equal("ANNA", field(main, "tapName"))
        Assert.Equal("AB", field(main, "tapNumber"))
        Assert.Equal(2, JALRATIX.frmMain.numberOfPeople)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TakeawayFloorPlanListsOpenTakeaways()
        Dim main = loggedIn()
        sql("update orders set t_show = 0 where t_orderNotes = N'TAKEAWAY: 99'")
        Dim id As Integer = CInt(sql("insert into orders (t_orderNotes, t_orderTotal, t_discount, t_gst, t_date, numberOfPeople, t_show, t_staff) values (N'TAKEAWAY: 99', 12, 0, 1.09, @p0, 0, 1, 1); select scope_identity()", Now))
        sql("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (@p0, 1, N'Chips', 1, 10.91, 3, 10)", id)
        closeTables("31")
        waitFor(Function() control(main, "tbl31").BackColor = Grey)
        click(main, "tbl31", "btn_1_covers")
        Dim listed As String = ""
        onDialog("floorPlanTakeaway", Sub(f)
                                          listed = String.Join("|", f.Controls.Find("Panel2", True)(0).Controls.Cast(Of Control).Select(Function(b) b.Text))
                                          f.Close()
                                      End Sub)
        click(main, "btnPayTake")
        Assert.Contains("TAKEAWAY: 99" & vbNewLine & "#" & If(id < 1000, CStr(id), Right(CStr(id), 3)), listed)
        Assert.True(control(main, "xPanel_Main").Enabled)
        closeTables("31")
        sql("update orders set t_show = 0 where t_orderNotes = N'TAKEAWAY: 99'")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TableOptionsShowTheBillTakeATipAndLeadToPaymentOrderAndFloor()
        Dim main = loggedIn()
        closeTables("36")
        openOrder("36", 4)
        openOrder("36", 4)
        Dim tbl36 = control(main, "tbl36")
        waitFor(Function() tbl36.BackColor = Color.FromArgb(0, 173, 238))
        click(main, "tbl36")
        Assert.Equal(New Point(15, 20), control(main, "xPanel_TableOptions").Location)
        Assert.Equal("TABLE: 36", control(main, "lblTableNumber").Text)
        Assert.Equal("Covers: 4", control(main, "btnCovers").Text)
        Assert.Equal(40.0, Double.Parse(control(main, "lblTableTotal").Text, Globalization.NumberStyles.Currency))
        click(main, "btnDisplayOrderItems")
        Assert.Equal(2, CType(control(main, "dgTableCart"), DataGridView).Rows.Count)

        onDialog("frmTips", Sub(f)
                                f.Controls("txtAmount").Text = "5"
                                CType(f.Controls("btnOk"), Button).PerformClick()
                            End Sub)
        click(main, "btnTableAddTips")
        Assert.Equal(45.0, Double.Parse(control(main, "lblTableTotal").Text, Globalization.NumberStyles.Currency))
        Assert.True(control(main, "lblTipsTotal").Visible)

        ' Orders that other runs left without items today are reported in a message box first.
        onDialog("MessageBoxForm", Sub(f) f.Close())
        click(main, "btnPayTableOrder")
        Assert.Equal(New Point(15, 20), control(main, "xPanel_PayTable").Location)

        click(main, "btnCancelTableOptions")
        Assert.True(control(main, "xPanel_Floor").Visible)
        click(main, "tbl36", "btnAddToTable")
        Assert.True(control(main, "xPanel_Main").Visible)
        Assert.Equal("TABLE: 36", control(main, "btnSelectTable").Text)
        closeTables("36")
        main.Dispose()
    End Sub
    <Fact>
    Public Sub PayTableAttachesACustomerAndTakesTheirLoyaltyDiscount()
        Dim main = loggedIn()
        closeTables("35")
        Dim first As Integer = openOrder("35", 2)
        openOrder("35", 2)
        Dim id As Integer = CInt(sql("insert into customers (t_name, t_surname, t_company, t_phone, t_mobile, t_email, t_loyaltyDiscount, t_show) values (N'Ann', N'Loyal', N'', N'', N'', N'', N'10', 1); select scope_identity()"))
        waitFor(Function() control(main, "tbl35").BackColor = Color.FromArgb(0, 173, 238))
        onDialog("MessageBoxForm", Sub(f) f.Close())
        click(main, "tbl35", "btnPayTableOrder")
        onDialog("frmSearch", Sub(f)
                                  f.Controls.Find("txtSearch", True)(0).Text = "Loyal"
                                  CType(f.Controls.Find("btnSearch", True)(0), Button).PerformClick()
                                  Dim grid = CType(f.Controls.Find("dg_Search", True)(0), DataGridView)
                                  grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = id).Selected = True
                                  CType(f.Controls.Find("btnSelect", True)(0), Button).PerformClick()
                              End Sub)
        click(main, "btnSearchCustomersTable")

        ' 10% of the table's 40.00 comes off its first order, which notes whose loyalty it was; the
        ' payment screen stays, now for 36.00.
        Assert.Equal("Ann Loyal", control(main, "btnSearchCustomersTable").Text)
        Assert.Equal(New Point(15, 20), control(main, "xPanel_PayTable").Location)
        Assert.Equal(36.0, Double.Parse(control(main, "txtTotal_2").Text, Globalization.NumberStyles.Currency))
        Assert.Equal(4.0, CDbl(sql("select t_discount from orders where t_orderID = @p0", first)))
        Assert.Contains("**Loyalty - Ann Loyal : 10%.", CStr(sql("select t_discount_note from orders where t_orderID = @p0", first)))
        closeTables("35")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub LevelTwoTableShowsTakenAndReopensToItsOptions()
        Dim main = loggedIn()
        closeTables("55")
        click(main, "btn2")
        seatAndSend(main, "155", 2, "btn_cat_1", "btn_pro_1")
        Assert.StartsWith("55" & vbCrLf, control(main, "tbl155").Text)
        Assert.EndsWith("Min.", control(main, "tbl155").Text)
        click(main, "tbl155")
        Assert.Equal(New Point(15, 20), control(main, "xPanel_TableOptions").Location)
        Assert.Equal("TABLE: 55", control(main, "lblTableNumber").Text)
        closeTables("55")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub CoversOfATableAreChangedFromItsOptions()
        Dim main = loggedIn()
        closeTables("37")
        seatAndSend(main, "37", 2, "btn_cat_1", "btn_pro_1")
        click(main, "tbl37")
        Assert.Equal("Covers: 2", control(main, "btnCovers").Text)
        onDialog("frmNumberOfPeople", Sub(f)
                                          f.Controls("txtCovers").Text = "4"
                                          CType(f.Controls("btnOk"), Button).PerformClick()
                                      End Sub)
        click(main, "btnCovers")
        Assert.Equal("Covers: 4", control(main, "btnCovers").Text)
        Assert.Equal(4, CInt(sql("select numberOfPeople from orders where t_orderNotes = N'TABLE: 37' and t_show = 1")))
        closeTables("37")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TableOptionsListTheTablesKitchenDockets()
        Dim main = loggedIn()
        closeTables("38")
        JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty = "Kitchen"
        seatAndSend(main, "38", 3, "btn_cat_2", "btn_pro_1")
        JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty = ""
        click(main, "tbl38")
        Assert.StartsWith("TABLE: 38 [ Covers: 3 ]" & vbCrLf & "=====================" & vbCrLf & vbCrLf & "1X BURGER", control(main, "lblPrinterLogsRightByTable").Text)
        closeTables("38")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub FloorListsADocketSentAfterPrinterLogsWereOpened()
        Dim main = loggedIn()
        closeTables("39")
        JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty = "Kitchen"
        seatAndSend(main, "39", 2, "btn_cat_2", "btn_pro_1")
        ' The floor's docket log opens Printer Logs; closed, the floor shows the next docket first.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control(main, "lblPrinterLogsRight"), New Object() {EventArgs.Empty})
        Assert.Equal(New Point(15, 20), control(main, "xPanel_PrinterLogs").Location)
        click(main, "btnClose_PrinterLogs", "tbl39", "btnAddToTable", "btn_cat_2", "btn_pro_2", "btnAccount_2")
        JALRATIX.Common.Constants.optionsDTO.T_printerNameProperty = ""
        waitFor(Function() control(main, "lblPrinterLogsRight").Text.StartsWith("TABLE: 39 [ Covers: 2 ]" & vbCrLf & "=====================" & vbCrLf & vbCrLf & "1X FRIES"))
        closeTables("39")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub RefreshShowsTheLatestDocketAtOnce()
        Dim main = loggedIn()
        ' A docket sent from another till: Refresh lists it before the next 5-second refresh.
        sql("insert into kitchenDisplay (orderID, tableName, orderItems, staffName, dateSent, kitchenNumber, t_date) values (0, N'TABLE: 28', N'2X SOUP\r\n', N'Admin', N'@ 6:00 PM', 0, @p0)", Now)
        CType(control(main, "btnRefresh"), Button).PerformClick()
        Assert.StartsWith("TABLE: 28" & vbCrLf & "=====================" & vbCrLf & vbCrLf & "2X SOUP", control(main, "lblPrinterLogsRight").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PrintBillPrintsTheTablesBillAndTheFloorShowsItBilled()
        Dim main = loggedIn()
        closeTables("40")
        seatAndSend(main, "40", 2, "btn_cat_1", "btn_pro_1")
        Dim spool As String = Environment.GetEnvironmentVariable("JALRATIX_SPOOL") & ""
        Dim start As Date = Now.AddSeconds(-1)
        click(main, "tbl40", "btnPrint")
        Dim bill As String = IO.Directory.GetFiles(spool, "*.txt").Where(Function(f) IO.File.GetLastWriteTime(f) >= start).Select(Function(f) IO.File.ReadAllText(f)).Single()
        Assert.Contains("TABLE: 40", bill)
        Assert.Contains("1x Coffee", bill)
        click(main, "btnCancelTableOptions")
        waitFor(Function() control(main, "tbl40").BackColor = Color.FromArgb(255, 120, 124))
        Assert.Equal("LEAVING-40", control(main, "tbl40").Text.Replace("&", ""))
        closeTables("40")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TableBillLinesAddUpToTheTotal()
        Dim main = loggedIn()
        closeTables("29")
        seatAndSend(main, "29", 2, "btn_cat_1", "btn_pro_1", "btn_pro_2")
        click(main, "tbl29", "btnDisplayOrderItems")
        Dim lines = CType(control(main, "dgTableCart"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) Double.Parse(CStr(r.Cells("t_totalProperty").Value), Globalization.NumberStyles.Currency)).ToList()
        Assert.Equal({4.5, 4.0}, lines)
        Assert.Equal(lines.Sum(), Double.Parse(control(main, "lblTableTotal").Text, Globalization.NumberStyles.Currency))
        closeTables("29")
        main.Dispose()
    End Sub
End Class
