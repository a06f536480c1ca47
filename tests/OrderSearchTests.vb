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
        ' Opens a new connection for each statement and returns the first column of the first row,
        ' or the new ID when a batch ends in select scope_identity().
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A paid order of one Coffee on the table, made today; returns its ID.</summary>
    Private Shared Function newOrder(ByVal table As String) As Integer
        ' The table text goes into t_orderNotes, which the screens and tests use to tell tables
        ' apart. t_show is 1 so the order is listed. scope_identity() in the same batch returns
        ' this insert's ID, converted with CInt.
        Dim id As Integer = CInt(scalar("insert into orders (t_customer, t_staff, t_staffString, t_orderNotes, t_gst, t_discount, t_orderTotal, t_given, t_change, t_date, t_customerID, t_driver, t_show) values ('Cash Sale', 1, 'Admin', '" & table & "', 0.41, 0, 4.5, 4.5, 0, {fn now()}, 1000, 0, 1); select scope_identity()"))
        scalar("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (" & id & ", 1, 'Coffee', 1, 4.09, 0, 10)")
        ' A matching Cash payment of the whole 4.5 total makes the order paid.
        scalar("insert into payments (t_orderID, t_paid, t_datePaid, t_paymentMethod, paidBy) values (" & id & ", 4.5, {fn now()}, 'Cash', 1)")
        Return id
    End Function

    ''' <summary>Selects the grid row of the order, as a touch on it does.</summary>
    Private Shared Sub pick(ByVal main As Form, ByVal orderID As Integer)
        Dim dg = CType(control(main, "dg_Search"), DataGridView)
        ' First throws if the order is not in the grid, so the screen must list it. Both the
        ' current cell and the selection are set, so code that reads either sees this row.
        Dim row = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = orderID)
        dg.CurrentCell = row.Cells(0)
        row.Selected = True
    End Sub

    ''' <summary>Answers each modal dialog by the given action each time it shows; lists them in seen.</summary>
    Private Shared Function answering(ByVal answer As Action(Of Form), ByVal seen As List(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim answered As New List(Of Form)
        AddHandler t.Tick, Sub()
                               ' Forms that have been hidden are dropped from the answered list,
                               ' so a form shown again is answered again. A form still visible is
                               ' never answered twice.
                               answered.RemoveAll(Function(f) Not f.Visible)
                               ' The list of open forms is copied first, because answering a
                               ' dialog can close it while the loop runs.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal And f.Visible And Not answered.Contains(f) Then
                                       answered.Add(f)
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
        ' Falls back to closing the dialog when it has no OK button.
        If ok.Length > 0 Then CType(ok(0), Button).PerformClick() Else f.Close()
    End Sub

    <Fact>
    Public Sub ViewsAPastOrderAndReprintsItsReceipt()
        ' A fresh spool folder for each run, so only this test's print jobs are searched.
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-search-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Dim first As Integer = newOrder("TABLE: 7")
        Dim second As Integer = newOrder("TABLE: 8")
        Dim seen As New List(Of Form)
        ' The timer closes every modal dialog and is disposed, and so stopped, when the Using
        ' block ends.
        Using answering(Sub(f) f.Close(), seen)
            main.showMainPanel()
            click(main, "btnViewOrder_Main")
            Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_Search").Location)
            Assert.True(control(main, "dg_Search").Visible)
            pick(main, first)
            click(main, "btnSelect_Search")
            ' Viewing an order opens exactly one print preview, with form number 1.
            Assert.Single(seen.OfType(Of JALRATIX.printController))
            Assert.Equal(1, JALRATIX.printController.formNumber)
            ' Gathers every string property of every receipt line, so the item and the order
            ' number can be searched in one text.
            Dim shown As String = String.Join("|", JALRATIX.printController.receiptToPrint.SelectMany(Function(l) l.GetType().GetProperties().Where(Function(p) p.PropertyType Is GetType(String)).Select(Function(p) CStr(p.GetValue(l)))))
            Assert.Contains("Coffee", shown)
            Assert.Contains(CStr(first), shown)
            pick(main, second)
            click(main, "btnPrint_Search")
        End Using
        ' Printing writes a job with the second order's number and its Coffee.
        Assert.Contains(Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f)), Function(j) j.Contains("Coffee") And j.Contains(CStr(second)))
        main.Dispose()
    End Sub
    <Fact>
    Public Sub ReprintsATablesInvoicesTogether()
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-search-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Dim a As Integer = newOrder("TABLE: 9")
        Dim b As Integer = newOrder("TABLE: 9")
        ' A reprint record for table 9 with a count of 2, linked below to both invoices. The grid
        ' lists these records by their own ID.
        Dim id As Integer = CInt(scalar("insert into reprintTable (t_staff, t_staffName, t_table, t_count, t_date) values (1, 'Admin', 'TABLE: 9', 2, {fn now()}); select scope_identity()"))
        scalar("insert into reprintInvoices (tableID, t_invoice) values (" & id & ", " & a & "); insert into reprintInvoices (tableID, t_invoice) values (" & id & ", " & b & ")")
        main.showMainPanel()
        click(main, "btnReprintTable_Main")
        Assert.Equal("Invoices", control(main, "lbl5_customer_Search").Text)
        pick(main, id)
        click(main, "btnSelect_Search")
        ' Selecting a record hides the search panel and prints one job that lists both invoice
        ' numbers.
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_Search").Location)
        Assert.Contains(Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f)), Function(j) j.Contains("Inv#: " & a & ", " & b))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AShiftManagerDeletesAnOrderWithAReason()
        Dim main = startProgram()
        ' This staff code is the one the delete flow treats as a shift manager, as the dialog
        ' title checked below shows.
        login(main, "4744")
        Dim keep As Integer = newOrder("TABLE: 10")
        Dim gone As Integer = newOrder("TABLE: 11")
        Dim second As Integer = newOrder("TABLE: 12")
        Dim seen As New List(Of Form)
        Dim boxes As New List(Of String)
        ' Each delete-reason dialog has its title and preselected text recorded in boxes. The
        ' first time a preset is pressed. The second time a reason is typed over the selection.
        ' Every other modal dialog gets OK.
        Using answering(Sub(f)
                            If TypeOf f Is JALRATIX.frmDeleteReason Then
                                Dim reason = CType(control(f, "t_name_DiscountNote"), TextBox)
                                boxes.Add(f.Text & "|" & reason.SelectedText)
                                ' A typed reason replaces the selected one.
                                If boxes.Count = 1 Then CType(control(f, "presetDiscount1"), Button).PerformClick() Else reason.SelectedText = "Wrong table"
                                CType(control(f, "btnApply_DiscountNote"), Button).PerformClick()
                            Else
                                pressOk(f)
                            End If
                        End Sub, seen)
            main.showMainPanel()
            click(main, "btnDeleteOrder_Main")
            Assert.True(control(main, "btnDeleteOrder_Search").Visible)
            pick(main, gone)
            click(main, "btnDeleteOrder_Search")
            ' The first dialog seen is the confirmation, which names the order.
            Assert.Contains("delete Order ID " & gone, control(seen(0), "lblError").Text)
            click(main, "btnDeleteOrder_Main")
            pick(main, second)
            click(main, "btnDeleteOrder_Search")
        End Using
        ' A deleted order is only hidden: t_show goes to 0, and the reason goes to deletedOrders.
        Assert.Equal(0, CInt(scalar("select t_show from orders where t_orderID = " & gone)))
        Assert.Equal(1, CInt(scalar("select t_show from orders where t_orderID = " & keep)))
        Assert.Equal("Staff Order", scalar("select t_notes from deletedOrders where orderID = " & gone))
        ' The second dialog opened with the earlier preset already selected, which is why typing
        ' replaced it.
        Assert.Equal("Shift Manager, please enter a reason, or select a preset favorite.|Staff Order", boxes(1))
        Assert.Equal("Wrong table", scalar("select t_notes from deletedOrders where orderID = " & second))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MovesAnOrderToAnotherTable()
        Dim main = startProgram()
        login(main, "1234")
        Dim moved As Integer = newOrder("TABLE: 13")
        Dim stays As Integer = newOrder("TABLE: 13")
        Dim seen As New List(Of Form)
        Using answering(Sub(f)
                            If TypeOf f Is JALRATIX.floorPlanTables Then
                                ' The floor plan is answered by pressing the table button whose
                                ' Tag is 14.
                                f.Controls.Find("pnlTables", True)(0).Controls.OfType(Of Button).First(Function(t) CInt(t.Tag) = 14).PerformClick()
                            Else
                                f.Close()
                            End If
                        End Sub, seen)
            main.showMainPanel()
            click(main, "btnMergeOrder_Main")
            pick(main, moved)
            click(main, "btnSelect_Search")
        End Using
        ' Only the chosen order moves. The other order on table 13 stays.
        Assert.Equal("TABLE: 14", scalar("select t_orderNotes from orders where t_orderID = " & moved))
        Assert.Equal("TABLE: 13", scalar("select t_orderNotes from orders where t_orderID = " & stays))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub RecallsAnInvoiceFromTheFirstSlots()
        Dim main = startProgram()
        login(main, "1234")
        Dim held As Integer = newOrder("TABLE: 15")
        Dim seen As New List(Of Form)
        Using answering(AddressOf pressOk, seen)
            main.showMainPanel()
            click(main, "btnReCallOrder_Main")
            ' The first recall slot is a button named after the order's ID, and the newest order
            ' is shown there.
            Assert.Equal(CStr(held), control(main, "btn_recall_pro_1").Name)
            click(main, "btn_recall_pro_1")
        End Using
        ' Reopening asks for confirmation. Once it is answered with OK, the order's payments are
        ' removed.
        Assert.Contains("re-open Invoice#: " & held, control(seen.Single(), "lblError").Text)
        Assert.Equal(0, CInt(scalar("select count(*) from payments where t_orderID = " & held)))
        main.Dispose()
    End Sub
End Class
