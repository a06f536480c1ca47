Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports JALRATIX.Common

Public Class TillTests

    Private Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The till report on screen: amount by label.</summary>
    Private Function report(ByVal main As Form) As Dictionary(Of String, Double)
        click(main, "btnTillReport_Main")
        Dim rows As New Dictionary(Of String, Double)
        For Each r As DataRow In CType(CType(control(main, "dgSales_TillReport"), DataGridView).DataSource, DataTable).Rows
            ' Keeps only rows whose amount starts with '$', keyed by the trimmed label; rows
            ' without a dollar amount are skipped, and a repeated label keeps its last amount.
            If r(1).ToString().StartsWith("$") Then rows(r(0).ToString().Trim()) = Double.Parse(r(1).ToString(), Globalization.NumberStyles.Currency)
        Next
        click(main, "btnCloseTillReport")
        Return rows
    End Function

    <Fact>
    Public Sub FloatExpenseAndNoSaleThenTheTillReportShowsAndPrintsTheDay()
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-till-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Using dialogs As New DialogCloser
            ' Keys typed on the float panel set the $200.00 float that the report shows later; OK
            ' must move the panel off screen.
            click(main, "btnTillFloat_Main", "customer_Button31_TillFloat", "customer_Button39_TillFloat", "customer_Button39_TillFloat", "btnOkTillFloat")
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_TillFloat").Location)
            click(main, "btnGetTakeaway")
            main.updateCart(3, "", 0)
            ' This first cash sale comes before the baseline report, so that report already has a
            ' Cash row to index.
            click(main, "btn_show_pay", "btnCash")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
            ' The baseline is taken before the sales under test, so the asserts compare
            ' differences rather than totals left by earlier tests.
            Dim before = report(main)
            ' Item 2 is paid in cash; the asserts below show it adds $4.
            main.updateCart(2, "", 0)
            click(main, "btn_show_pay", "btnCash")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
            ' Item 1 at $4.50 is paid by card, so only Eftpos grows by it.
            main.updateCart(1, "", 0)
            click(main, "btn_show_pay", "btnEftpos")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)

            ' Keys 1, 2, dot, 5 enter a $12.50 expense.
            click(main, "btnTillExpenses_Main", "btn_1_TillExpenses", "btn_2_TillExpenses", "btn_Dot_TillExpenses", "btn_5_TillExpenses")
            ' The four note keys spell the note MILK that is looked for below.
            click(main, "tillExpenseNote_Button39", "tillExpenseNote_Button19", "tillExpenseNote_Button32", "tillExpenseNote_Button31", "btnOK_TillExpenses")
            Assert.Equal(12.5, CDbl(scalar("select t_total from tillExpenses where t_notes = 'MILK' order by ID desc")))

            ' A no-sale with the first reason is logged as 'Need Change' in tillHistory.
            click(main, "btnOpenTill_Main", "btnReasonTill_1", "btnNoSale")
            Assert.Equal("Need Change", scalar("select t_reason from tillHistory order by ID desc"))

            Dim after = report(main)
            Assert.Equal("Float: $200.00", control(main, "lblFloat_TillReport").Text)
            ' Cash grows by item 2's $4; the 2 is the decimal precision of the comparison.
            Assert.Equal(before("Cash") + 4, after("Cash"), 2)
            ' Eftpos may have no row before the first card sale, so its baseline falls back to 0.
            Assert.Equal(If(before.ContainsKey("Eftpos"), before("Eftpos"), 0) + 4.5, after("Eftpos"), 2)
            ' Cash plus float takes the $4 cash sale less the $12.50 expense: a baseline of
            ' $215.00 would become 215 + 4 − 12.5 = $206.50.
            Assert.Equal(before("Cash + Float ($200.00):") + 4 - 12.5, after("Cash + Float ($200.00):"), 2)

            click(main, "btnTillReport_Main")
            click(main, "btnPrintReport_TillReport", "btnDetailed_TillReport")
            Dim jobs As String() = Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591))).ToArray()
            Assert.Contains(jobs, Function(j) j = Chr(27) & "p" & ChrW(0) & Chr(25) & ChrW(250))
            ' The printed summary must carry the same cash-plus-float figure as the screen,
            ' formatted as currency.
            Assert.Contains(jobs, Function(j) j.Contains("TILL SUMMARY") And j.Contains(String.Format("{0:C}", after("Cash + Float ($200.00):"))))
            ' The detailed report lists the no-sale as 'Admin Need Change'.
            Assert.Contains(jobs, Function(j) j.Contains("GENERAL TILL INFORMATION") And j.Contains("Admin Need Change"))

            click(main, "btnCloseSession_TillReport")
            ' After the session closes, the report no longer has a Cash row.
            Assert.False(report(main).ContainsKey("Cash"))
        End Using
        main.Dispose()
    End Sub

    <Fact>
    Public Sub HelpCountShowsTheTillCountLineByLine()
        Dim main = startProgram()
        login(main, "1234")
        Using dialogs As New DialogCloser
            click(main, "btnGetTakeaway", "btn_pro_1", "btn_show_pay", "btnCash")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
            click(main, "btnTillReport_Main", "btnHelpCount_TillReport")
            ' The help count dialog's text, gathered by DialogCloser, is split into lines.
            Dim count As String() = dialogs.messages.Last().Split(New String() {vbCrLf}, StringSplitOptions.None)
            Dim grid = CType(CType(control(main, "dgSales_TillReport"), DataGridView).DataSource, DataTable)
            Assert.Contains(grid.Rows.Cast(Of DataRow), Function(r) r(0).ToString() = "Cash")
            For Each r As DataRow In grid.Rows
                ' Each grid row, label and amount joined by a space, must appear as a whole line
                ' of that message.
                Assert.Contains(r(0).ToString() & " " & r(1).ToString(), count)
            Next
        End Using
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AllTillsSalesCountTheAccountPaymentsOfEveryDrawer()
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-tills-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        ' A second till, whose drawer is "Bar Till", takes an account payment, then this one does.
        For Each drawer As String In {"Bar Till", "Main Till"}
            Dim key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\POS Inc.")
            key.SetValue("cashDrawer", drawer)
            key.Close()
            Dim main = startProgram()
            login(main, "1234")
            If drawer = "Bar Till" Then
                ' Only the first till creates an account customer named TILLS, adds a loyalty row
                ' of 50 charged as cash and reloads the customer cache; scope_identity returns the
                ' new id in the same batch.
                Dim id As Integer = CInt(scalar("insert into customers (t_name, t_surname, t_company, t_phone, t_mobile, t_email, t_loyaltyDiscount, t_account, t_show) values ('TILLS', 'TWO', '', '', '', '', '0', 1, 1); select scope_identity()"))
                scalar("insert into customerLoyalty (t_invoice, t_customerID, t_total, t_date, t_charge_how, t_charge) values (0, " & id & ", 0, {fn now()}, 'Cash', 50)")
                ' Call is needed in VB to invoke a method directly on a New expression.
                Call New JALRATIX.DAO.Cache.cacheDAOImpl().doCustomers()
            End If
            Using dialogs As New DialogCloser
                click(main, "btnGetTakeaway", "btnMyCustomer")
                control(main, "t_search_customer").Text = "TILLS"
                Dim dg = CType(control(main, "dgSearchResults"), DataGridView)
                dg.CurrentCell = dg.Rows(0).Cells(0)
                ' Both tills pay one product for this customer through the loyalty button.
                click(main, "btnSave_customer", "btn_pro_1", "btn_show_pay", "btnLoyalty")
                dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
                If drawer = "Main Till" Then
                    click(main, "btnTillReport_Main", "btnPrintReport_TillReport", "btnDetailed_TillReport")
                    ' The expected all-tills figure is the sum of every non-Account payment in the
                    ' table, whichever drawer took it.
                    Dim all As Double = CDbl(scalar("select sum(t_paid) from payments where t_paymentMethod <> 'Account'"))
                    Dim jobs As String() = Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591))).ToArray()
                    Assert.Contains(jobs, Function(j) j.Contains("ALL TILLS") And j.Contains(String.Format("{0:C}", all)))
                End If
            End Using
            main.Dispose()
        Next
    End Sub

End Class
