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

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = culture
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

    Private Shared Sub click(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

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
        Dim main As New frmMain
        CType(main.GetType().GetProperty("btn_recall_pro_4", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main), Button).Name = CStr(orderID)
        answer("frmError", Sub(f) ctl(f, button).PerformClick())
        click(main, "btn_recall_pro_4_Click")
        Return sqlNumber("select count(*) from payments where t_orderID = " & orderID)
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
        click(New frmPayOrder, "btnTips_Click")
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
        click(New frmMain, "btnSearchCustomersTable_Click")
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
        click(New frmMain, "btnPayTake_Click")
        Assert.Equal(5.0, sqlNumber("select sum(t_paid) from payments where t_orderID = 12345 and t_paymentMethod = 'Visa'"))
        Assert.Equal(15.0, sqlNumber("select sum(t_paid) from payments where t_orderID = 12345 and t_paymentMethod = 'Cash'"))
    End Sub

End Class
