Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports JALRATIX.Common
Imports JALRATIX.DAO.Order

''' <summary>
''' The dialogs as their callers use them: the caller's own handler opens the form through its
''' default instance, the test answers it as a user would, then checks what the caller did.
''' </summary>
Public Class FormsTests
    Implements IClassFixture(Of FormsDbFixture), IDisposable

    Private ReadOnly culture As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Amounts are typed and shown as the program's default culture writes them.
    ''' </summary>
    Public Sub New(ByVal fixture As FormsDbFixture)
        Thread.CurrentThread.CurrentCulture = New CultureInfo(Constants.defaultCulture)
    End Sub

    ''' <summary>
    ''' The program's default form instances (My.Forms), as the code reaches them by class name.
    ''' </summary>
    Private Shared ReadOnly myForms As Object = GetType(frmTips).Assembly.GetType("JALRATIX.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)

    ''' <summary>
    ''' A default frmMain made here (frmGiftVouchers writes to it) is let go, so the start makes its own.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = culture
        myForms.GetType().GetProperty("frmMain").SetValue(myForms, Nothing)
    End Sub

    ''' <summary>
    ''' Once the named form is on screen, does what the user would.
    ''' </summary>
    Private Shared Sub answer(ByVal formName As String, ByVal userAction As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = formName AndAlso f.Visible Then
                                       t.Stop()
                                       userAction(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Private Shared Function ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub click(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function member(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
    End Function

    Private Shared Function sqlNumber(ByVal theSQL As String) As Double
        Using conn As New SqlConnection(Constants.dbConnectionString)
            conn.Open()
            Return CDbl(New SqlCommand(theSQL, conn).ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' frmMain's recall panel asks before re-opening a paid invoice (its payments go): Cancel
    ''' keeps them, Okay goes ahead.
    ''' </summary>
    Private Shared Function paymentsLeftAfterRecall(ByVal orderID As Integer, ByVal button As String) As Double
        sqlNumber("insert into payments (t_orderID, t_paid, t_datePaid, t_paymentMethod, cashDrawer, paidBy, t_voucherID) values (" & orderID & ", 10, {fn now()}, 'Cash', '', 1, ''); select 1")
        Using main As New frmMain
            CType(main.GetType().GetProperty("btn_recall_pro_4", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main), Button).Name = CStr(orderID)
            answer("frmError", Sub(f) ctl(f, button).PerformClick())
            click(main, "btn_recall_pro_4_Click")
            Return sqlNumber("select count(*) from payments where t_orderID = " & orderID)
        End Using
    End Function

    <Fact>
    Public Sub ErrorDialogCancelStopsTheCaller()
        Assert.Equal(1.0, paymentsLeftAfterRecall(9101, "btnCancel"))
    End Sub

    <Fact>
    Public Sub ErrorDialogOkayLetsTheCallerGoOn()
        Assert.Equal(0.0, paymentsLeftAfterRecall(9102, "btnOk"))
    End Sub

    <Fact>
    Public Sub TipsTypedAreAddedToTheOrderByPayOrder()
        frmPayOrder.orderID = 9103
        frmPayOrder.isMulti = 0
        answer("frmTips", Sub(f)
                              ctl(f, "txtAmount").Text = "$12.50"
                              ctl(f, "btnOk").PerformClick()
                          End Sub)
        answer("frmInformation", Sub(f) ctl(f, "btnPrintReport").PerformClick())
        Using form As New frmPayOrder
            click(form, "btnTips_Click")
        End Using
        Assert.Equal(12.5, New orderDAOImpl().getTips(9103))
    End Sub

    <Fact>
    Public Sub CustomerChosenInSearchBecomesTheTablesCustomer()
        Dim id As Double = sqlNumber("insert into customers (t_name, t_surname, t_phone, t_show) values ('Ada', 'Quibble', '0400', 1); select max(t_customerID) from customers")
        frmMain.customerDiscount = 0
        answer("frmSearch", Sub(f)
                                ctl(f, "txtSearch").Text = "Quibble"
                                ctl(f, "btnSearch").PerformClick()
                                ctl(f, "btnSelect").PerformClick()
                            End Sub)
        Using form As New frmMain
            click(form, "btnSearchCustomersTable_Click")
        End Using
        Assert.Equal(CInt(id), frmMain.customerID)
        Assert.Equal("Ada Quibble", frmMain.customerName)
    End Sub

    ''' <summary>
    ''' frmMain's $ button lists the open takeaways; the one chosen opens in frmPayOrder, whose Split
    ''' button takes the bill in two tenders (5 on Visa, the rest in cash).
    ''' </summary>
    <Fact>
    Public Sub TakeawayChosenOnTheFloorPlanIsPaidInSplitTenders()
        sqlNumber("insert into orders (t_orderID, t_orderNotes, t_orderTotal, t_discount, t_show, t_date, t_customerID, t_staff) values (12345, 'TAKEAWAY: 5', 20, 0, 1, {fn now()}, 1000, 1); select 1")
        answer("floorPlanTakeaway", Sub(f)
                                        answer("frmPayOrder", Sub(pay)
                                                                  answer("frmSplitBill", Sub(split)
                                                                                             ctl(split, "txtAmount").Text = "5"
                                                                                             ctl(split, "btnVisa").PerformClick()
                                                                                             ctl(split, "btnCash").PerformClick()
                                                                                         End Sub)
                                                                  ctl(pay, "btnSplit").PerformClick()
                                                                  If pay.Visible Then pay.Close()
                                                              End Sub)
                                        CType(CType(ctl(f, "Panel2"), Control).Controls(0), Button).PerformClick()
                                        f.Close()
                                    End Sub)
        Using form As New frmMain
            click(form, "btnPayTake_Click")
        End Using
        Assert.Equal(5.0, sqlNumber("select sum(t_paid) from payments where t_orderID = 12345 and t_paymentMethod = 'Visa'"))
        Assert.Equal(15.0, sqlNumber("select sum(t_paid) from payments where t_orderID = 12345 and t_paymentMethod = 'Cash'"))
    End Sub

    ''' <summary>
    ''' The customer statement link tops up the customer's account in frmRechargeLoyaltyFrontend,
    ''' then shows the new balance on the Account button.
    ''' </summary>
    <Fact>
    Public Sub AccountTopUpShowsOnTheAccountButton()
        frmMain.customerID = 1888
        frmMain.customerName = "Ada Quibble"
        answer("frmRechargeLoyaltyFrontend", Sub(f)
                                                 ctl(f, "txtAmount").Text = "25"
                                                 ctl(f, "btnCash").PerformClick()
                                                 ctl(f, "btnClose").PerformClick()
                                             End Sub)
        Using main As New frmMain
            click(main, "lnkCustomerStatement_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
            Assert.Equal("Account" & vbCrLf & "$25.00", member(main, "btnLoyalty").Text)
        End Using
    End Sub

    ''' <summary>
    ''' On the pay-table screen ($80 left), the seed's gift voucher chosen pays its $50 balance.
    ''' </summary>
    <Fact>
    Public Sub GiftVoucherChosenPaysPartOfTheTable()
        Dim main As frmMain = member(myForms, "frmMain")
        member(main, "lblTableNumber").Text = "5"
        member(main, "txtTotal_2").Text = "$80.00"
        main.GetType().GetField("YYremainingTotal", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(main, 80.0)
        answer("frmGiftVouchers", Sub(f)
                                      CType(ctl(f, "dg_Vouchers"), DataGridView).Rows(0).Selected = True
                                      ctl(f, "btnApply").PerformClick()
                                  End Sub)
        click(main, "btnVoucher_Click")
        Assert.Equal("GV1001", frmMain.voucherToUse.Last().t_voucherIDProperty)
        Assert.Equal("5", frmMain.voucherToUse.Last().tableNameProperty)
        Assert.Equal("$30.00", member(main, "txtTotal_2").Text)
    End Sub

    ''' <summary>
    ''' The back office opens on its login; an admin's passcode (not another) opens the dashboard, and closing the
    ''' dashboard (frmDashboard's own FormClosing) brings the login back.
    ''' </summary>
    <Fact>
    Public Sub BackOfficeLoginOpensTheDashboard()
        Dim back As Form = member(myForms, "frmBack")
        back.Show()
        Dim login As Form = back.MdiChildren.Single()
        ctl(login, "txtPassword").Text = "4321"
        ctl(login, "btnLogin").PerformClick()
        Assert.False(member(back, "MenuStrip1").Visible)
        ctl(login, "txtPassword").Text = "1234"
        ctl(login, "btnLogin").PerformClick()
        Application.DoEvents()
        Assert.Equal("frmDashboard", back.MdiChildren.Single().Name)
        Assert.True(member(back, "MenuStrip1").Visible)
        back.MdiChildren.Single().Close()
        Application.DoEvents()
        Assert.Equal("frmBackLogin", back.MdiChildren.Single().Name)
        back.Close()
    End Sub

    ''' <summary>
    ''' The POS settings button edits the stored options; they are saved and in force at once.
    ''' </summary>
    <Fact>
    Public Sub PosSettingsSavedAreInForce()
        answer("frmOptions", Sub(f)
                                 Dim options As JALRATIX.DTO.SimplyTouchForTakeaway.optionsDTO = CType(ctl(f, "pgOptions"), PropertyGrid).SelectedObject
                                 options.T_printerNameProperty = "KITCHEN 2"
                                 options.alwaysPrintProperty = 1
                                 ctl(f, "btnSave").PerformClick()
                             End Sub)
        Dim before = Constants.optionsDTO
        Using form As New frmMain
            click(form, "btnPOSSettings_Click")
        End Using
        Dim inForce = Constants.optionsDTO
        Constants.optionsDTO = before
        Assert.Equal("KITCHEN 2", inForce.T_printerNameProperty)
        Dim saved = New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getOptions()
        Assert.Equal("KITCHEN 2", saved.T_printerNameProperty)
        Assert.Equal(1, saved.alwaysPrintProperty)
    End Sub

    ''' <summary>
    ''' A double click on a table of the floor-map editor sets its level and shape in frmTableLevel.
    ''' </summary>
    <Fact>
    Public Sub TableLevelAndShapeChosenAreStoredForTheTable()
        answer("frmTableLevel", Sub(f)
                                    CType(ctl(f, "nudLevel"), NumericUpDown).Value = 2
                                    CType(ctl(f, "cboShape"), ComboBox).SelectedIndex = 1
                                    ctl(f, "btnSave").PerformClick()
                                End Sub)
        Using floor As New frmFloorMap
            floor.GetType().GetMethod("tbl1_MouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(floor, New Object() {Nothing, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        End Using
        Dim table1 = New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getFloorMap()(0)
        Assert.Equal(2, table1.t_levelProperty)
        Assert.Equal(1, table1.t_styleProperty)
    End Sub

End Class
