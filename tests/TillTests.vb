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

    <Fact>
    Public Sub FloatExpenseAndNoSaleThenTheTillReportShowsAndPrintsTheDay()
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-till-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Using dialogs As New DialogCloser
            JALRATIX.frmMain.TableTakeawaySelected = 51
            main.showMainPanel()
            main.updateCart(3, "", 0)
            click(main, "btn_show_pay", "btnCash")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
            JALRATIX.frmMain.TableTakeawaySelected = 52
            main.updateCart(1, "", 0)
            click(main, "btn_show_pay", "btnEftpos")
            dialogs.waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)

            click(main, "btnTillFloat_Main", "customer_Button31_TillFloat", "customer_Button39_TillFloat", "customer_Button39_TillFloat", "btnOkTillFloat")
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_TillFloat").Location)

            click(main, "btnTillExpenses_Main", "btn_1_TillExpenses", "btn_2_TillExpenses", "btn_Dot_TillExpenses", "btn_5_TillExpenses")
            click(main, "tillExpenseNote_Button39", "tillExpenseNote_Button19", "tillExpenseNote_Button32", "tillExpenseNote_Button31", "btnOK_TillExpenses")
            Assert.Equal(12.5, CDbl(scalar("select t_total from tillExpenses where t_notes = 'MILK' order by ID desc")))

            click(main, "btnOpenTill_Main", "btnReasonTill_1", "btnNoSale")
            Assert.Equal("Need Change", scalar("select t_reason from tillHistory order by ID desc"))

            click(main, "btnTillReport_Main")
            Assert.Equal("Float: $200.00", control(main, "lblFloat_TillReport").Text)
            Dim rows = CType(CType(control(main, "dgSales_TillReport"), DataGridView).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString().Trim() & "=" & r(1).ToString()).ToList()
            Dim cash As Double = CDbl(scalar("select sum(t_paid) from payments where t_paymentMethod = 'Cash'"))
            Dim card As Double = CDbl(scalar("select sum(t_paid) from payments where t_paymentMethod = 'Eftpos'"))
            Dim expenses As Double = CDbl(scalar("select sum(t_total) from tillExpenses"))
            Assert.Contains("Cash=" & String.Format("{0:C}", cash), rows)
            Assert.Contains("Eftpos=" & String.Format("{0:C}", card), rows)
            Assert.Contains("MILK=-12.5", rows)
            Assert.Contains("Cash + Float ($200.00):=" & String.Format("{0:C}", cash + 200 - expenses), rows)

            click(main, "btnPrintReport_TillReport")
            Dim jobs As String() = Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591))).ToArray()
            Assert.Contains(jobs, Function(j) j = Chr(27) & "p" & ChrW(0) & Chr(25) & ChrW(250))
            Assert.Contains(jobs, Function(j) j.Contains("TILL SUMMARY") And j.Contains(String.Format("{0:C}", cash + 200 - expenses)))
        End Using
        main.Dispose()
    End Sub

End Class
