Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' The order search screen (View, Reprint Table, Delete, Merge) and the recall screen, over
''' orders made for each test; each modal dialog the program opens is answered as a person would.
''' </summary>
Public Class OrderSearchTests

    Private Shared Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A paid order of one Coffee on the table, made today; returns its ID.</summary>
    Private Shared Function newOrder(ByVal table As String) As Integer
        Dim id As Integer = CInt(scalar("insert into orders (t_customer, t_staff, t_staffString, t_orderNotes, t_gst, t_discount, t_orderTotal, t_given, t_change, t_date, t_customerID, t_driver, t_show) values ('Cash Sale', 1, 'Admin', '" & table & "', 0.41, 0, 4.5, 4.5, 0, {fn now()}, 1000, 0, 1); select scope_identity()"))
        scalar("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (" & id & ", 1, 'Coffee', 1, 4.09, 0, 10)")
        scalar("insert into payments (t_orderID, t_paid, t_datePaid, t_paymentMethod, paidBy) values (" & id & ", 4.5, {fn now()}, 'Cash', 1)")
        Return id
    End Function

    ''' <summary>Selects the grid row of the order, as a touch on it does.</summary>
    Private Shared Sub pick(ByVal main As Form, ByVal orderID As Integer)
        Dim dg = CType(control(main, "dg_Search"), DataGridView)
        Dim row = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = orderID)
        dg.CurrentCell = row.Cells(0)
        row.Selected = True
    End Sub

    ''' <summary>Answers each modal dialog by the given action; keeps the forms seen.</summary>
    Private Shared Function answering(ByVal answer As Action(Of Form), ByVal seen As List(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal And Not seen.Contains(f) Then
                                       seen.Add(f)
                                       answer(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub pressOk(ByVal f As Form)
        Dim ok = f.Controls.Find("btnOk", True)
        If ok.Length > 0 Then CType(ok(0), Button).PerformClick() Else f.Close()
    End Sub

    <Fact>
    Public Sub ViewsAPastOrderAndReprintsItsReceipt()
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-search-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Dim first As Integer = newOrder("TABLE: 7")
        Dim second As Integer = newOrder("TABLE: 8")
        Dim seen As New List(Of Form)
        Using answering(Sub(f) f.Close(), seen)
            main.showMainPanel()
            click(main, "btnViewOrder_Main")
            Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_Search").Location)
            Assert.True(control(main, "dg_Search").Visible)
            pick(main, first)
            click(main, "btnSelect_Search")
            Assert.Single(seen.OfType(Of JALRATIX.printController))
            Assert.Equal(1, JALRATIX.printController.formNumber)
            Dim shown As String = String.Join("|", JALRATIX.printController.receiptToPrint.SelectMany(Function(l) l.GetType().GetProperties().Where(Function(p) p.PropertyType Is GetType(String)).Select(Function(p) CStr(p.GetValue(l)))))
            Assert.Contains("Coffee", shown)
            Assert.Contains(CStr(first), shown)
            pick(main, second)
            click(main, "btnPrint_Search")
        End Using
        Assert.Contains(Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f)), Function(j) j.Contains("Coffee") And j.Contains(CStr(second)))
        main.Dispose()
    End Sub
End Class
