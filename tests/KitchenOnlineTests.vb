Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports JALRATIX.Common
Imports Microsoft.Win32

''' <summary>
''' Kitchen dockets and their logs, the kitchen preview, printer status and online (iTakeOut)
''' orders, driven through frmMain. Each confirm is answered OK and each other dialog closed.
''' </summary>
<Collection("Print spool")>
Public Class KitchenOnlineTests
    Implements IDisposable

    ''' <summary>
    ''' A spool folder unique to each test instance. New points JALRATIX_SPOOL at it, jobs() reads
    ''' the print files from it, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-kitchen-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Label text of every modal dialog the closer dismissed, in order. Tests read messages.Last()
    ''' to check the wording of the most recent dialog.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer, so it ticks on the UI thread only while messages are pumped. That
    ''' happens inside a ShowDialog loop or Application.DoEvents, which is when these tests' dialogs
    ''' are open.
    ''' </summary>
    Private WithEvents closer As New Timer With {.Interval = 100}

    Public Sub New()
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        ' Tests set the global options' printer to "Kitchen", so it is cleared to keep that value
        ' from reaching later tests.
        Constants.optionsDTO.T_printerNameProperty = ""
        If Directory.Exists(spool) Then Directory.Delete(spool, True)
    End Sub

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        ' ToList copies the modal forms first, because closing a form changes
        ' Application.OpenForms while it is being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            ' Looks only at the form's own controls and their direct children, each control listed
            ' after its children. Labels nested deeper are not collected.
            messages.Add(String.Join(" ", f.Controls.OfType(Of Control).SelectMany(Function(c) c.Controls.OfType(Of Control).Concat({c})).OfType(Of Label).Select(Function(l) l.Text)))
            Dim ok As Button = f.Controls.Find("btnOk", True).OfType(Of Button).FirstOrDefault()
            ' A dialog with a btnOk anywhere in it is confirmed. Any other dialog is simply
            ' closed, so a confirm always goes ahead.
            If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
        Next
    End Sub

    Private Sub waitFor(ByVal test As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        ' Polls for up to 20 seconds, pumping messages between checks so timers and handlers can
        ' run. A timeout does not fail here; the assertion that follows catches it.
        While Not test() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Function scalar(ByVal sql As String) As Object
        ' Opens a new connection on each call. ExecuteScalar returns the first column of the first
        ' row, or Nothing when there are no rows.
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function jobs(ByVal printer As String) As String()
        If Not Directory.Exists(spool) Then Return New String() {}
        ' Matches files named with the printer name and an underscore. Returns an empty array when
        ' nothing has been spooled yet and the folder does not exist.
        Return Directory.GetFiles(spool, printer & "_*.txt").Select(Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591))).ToArray()
    End Function

    Private Shared Sub touchLabel(ByVal main As Object, ByVal name As String)
        ' Control.OnClick is protected, so it is invoked through reflection to raise the label's
        ' Click as a touch would. DoEvents then lets the handler's queued work run.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control(main, name), New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub DocketsOfAPaidOrderShowInThePrinterLogsAndOneIsResentToItsPrinter()
        Dim main = startProgram()
        login(main, "1234")
        Constants.optionsDTO.T_printerNameProperty = "Kitchen"
        JALRATIX.frmMain.TableTakeawaySelected = 51
        main.showMainPanel()
        main.updateCart(3, "", 0)
        main.updateCart(4, "", 0)
        ' isnull turns an empty table into 0. The highest ID is recorded before paying so waitFor
        ' can tell when the payment has added a kitchen row.
        Dim last As Integer = CInt(scalar("select isnull(max(ID), 0) from kitchenDisplay"))
        click(main, "btn_show_pay", "btn_5", "btn_0", "btnCash")
        waitFor(Function() CInt(scalar("select isnull(max(ID), 0) from kitchenDisplay")) > last)

        touchLabel(main, "lblPrinterLogsRight")
        ' An open panel sits at (15, 20). A closed panel is parked at (5000, 5000), as checked
        ' after Close below.
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_PrinterLogs").Location)
        Assert.Contains("1X BURGER", control(main, "lbl_1_PrinterLogs").Text)
        Assert.Contains("1X FRIES", control(main, "lbl_1_PrinterLogs").Text)
        Assert.Equal("Kitchen", control(main, "lbl_printer_1_PrinterLogs").Text)

        Dim before As Integer = jobs("Kitchen").Length
        click(main, "btnReprint_1_PrinterLogs")
        ' The closer answered the resend confirm while the click was running, so messages.Last()
        ' holds that confirm's text.
        Assert.Contains("resend this order to the Kitchen Printer", messages.Last())
        ' The resend must add exactly one file to the Kitchen spool.
        Assert.Equal(before + 1, jobs("Kitchen").Length)
        Assert.Contains(jobs("Kitchen"), Function(j) j.Contains("Reprinted by: Admin") And j.Contains("1X BURGER"))
        click(main, "btnClose_PrinterLogs")
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_PrinterLogs").Location)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PrinterStatusFailsOnWmiWhereTheCodeCatchesItAndTheFloorLogStillRefreshes()
        Dim main = startProgram()
        login(main, "1234")
        ' VB string literals have no escapes, so "\r\n" here is stored as the four characters
        ' backslash, r, backslash, n.
        Dim docket As New JALRATIX.DTO.KitchenDisplay.kitchenDisplayDTO With {.orderIDProperty = 0, .tableNameProperty = "TABLE: 9", .orderItemsProperty = "2X SOUP\r\n", .staffNameProperty = "Admin", .dateSentProperty = "@ 6:00 PM"}
        Call New JALRATIX.DAO.KitchenDisplay.kitchenDisplayDAOImpl().addLog(docket, 0)

        main.openMeLogin_Printing()
        Assert.StartsWith("TABLE: 9", control(main, "lblPrinterLogsRight").Text)
        Assert.Contains("2X SOUP", control(main, "lblPrinterLogsRight").Text)
        Assert.NotEqual("", control(main, "lblTimeNowFloor").Text)

        Using status As New JALRATIX.frmPrinterStatus With {.printerName = "Kitchen"}
            ' ShowDialog blocks until the closer dismisses the dialog. Only then does the dialog's
            ' text appear in messages.
            status.ShowDialog()
        End Using
        Assert.Contains("The printer status cannot be read on this computer.", messages.Last())
        main.Dispose()
    End Sub

    <Fact>
    Public Sub KitchenPreviewShowsWhatEachKitchenScreenShows()
        Dim main = startProgram()
        login(main, "1234")
        Dim orders As New JALRATIX.DAO.Order.orderDAOImpl
        ' createOrder returns the new order's ID. The items, the kitchen monitor rows and the
        ' cleanup in Finally all use it.
        Dim id As Integer = orders.createOrder(New JALRATIX.DTO.Order.orderDTO With {.t_customerProperty = "Cash Sale", .t_staffStringProperty = "Admin", .t_soldTo1Property = "", .t_soldTo2Property = "",
            .t_soldTo3Property = "", .t_deliveredTo1Property = "", .t_deliveredTo2Property = "", .t_deliveredTo3Property = "", .t_orderNotesProperty = "TABLE: 8", .t_orderTotalProperty = 30, .t_customerIDProperty = 1000})
        ' Two at 13.6364 each gives 27.2728, which matches the line amount of 27.2727 to within
        ' rounding.
        Dim items As New List(Of JALRATIX.DTO.Order.orderItemsDTO) From {New JALRATIX.DTO.Order.orderItemsDTO With {.t_orderIDProperty = id, .t_productIDProperty = 3, .t_dscaProperty = "Burger", .t_qanaProperty = 2, .t_amtaProperty = 27.2727, .t_coprProperty = 13.6364, .t_taxProperty = 10}}
        orders.createOrderItems(items, items)
        orders.addToKitchenMonitor(id, 1, "Burger", 2)
        orders.addToKitchenMonitor(id, 1, "Bread", 1)
        ' The Finally removes the created order even if an assertion fails.
        Try
            JALRATIX.frmMain.TableTakeawaySelected = 51
            main.showMainPanel()
            click(main, "btnPreview")
            Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_PrinterPreview").Location)
            Dim screen2 As String = control(main, "lbl_2_PrinterPreview").Text
            Assert.StartsWith("TABLE: 8", screen2)
            Assert.Contains("2 X BURGER" & vbNewLine & "1 X BREAD", screen2)
            Assert.Equal("Bar", control(main, "lbl_printer_2_PrinterPreview").Text)
            Assert.Equal("Admin", control(main, "lbl_sent_by_2_PrinterPreview").Text)
            click(main, "btnClose_PrinterPreview")
            Assert.True(control(main, "xPanel_Main").Enabled)
        Finally
            ' Items are deleted before their order.
            scalar("delete from orderItems where t_orderID = " & id & "; delete from orders where t_orderID = " & id)
        End Try
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OnlineOrderShowsInTheWatchPanelPrintsToTheKitchenAndIsPaidCash()
        UseProgramDatabase()
        Dim fields As New JALRATIX.DAO.DB.dbFieldsDAOImpl
        ' Each create runs only when its check returns 1.
        If fields.checkOnlineOrdering = 1 Then fields.createOnlineOrdering()
        If fields.checkLocalCustomerIDOnlineOrdering = 1 Then fields.createLocalCustomerIDOnlineOrdering()
        If fields.checkDiscountOnlineOrdering = 1 Then fields.createDiscountOnlineOrdering()
        ' The online ID is the highest ID plus 7001 so each run uses a new one; for example, a
        ' highest ID of 5 gives "7006".
        Dim online As String = CStr(CInt(scalar("select isnull(max(ID), 0) from onlineOrders")) + 7001)
        scalar("insert into onlineOrders (onlineOrderID, t_firstname, t_eta, t_notes, t_onlineDate, t_total, t_discount, t_paid) values ('" & online & "', 'Sam', 'ETA 18:30', 'No nuts', '15/12 18:00', 36, 0, 'NOT PAID'); " &
               "insert into onlineOrderItems (onlineOrderID, t_product, t_productExtras, t_qty, t_printerID) values ('" & online & "', 'Burger', 'no pickles', '2', 1)")
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
            ' Set before startProgram so the program starts with online ordering on. The Finally
            ' block sets it back to "0" even when an assertion fails.
            key.SetValue("iTakeOut", "1")
        End Using
        Try
            Dim main = startProgram()
            login(main, "1234")
            Constants.optionsDTO.T_printerNameProperty = "Kitchen"
            ' The assertions below expect this refresh alone to have spooled the kitchen docket
            ' and set t_isPrinted to 1.
            click(main, "btnOnlineOrdering", "btnRefresh_OnlineLogs")
            Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_OnlineLogs").Location)
            Assert.Equal("Online ID #:" & online, control(main, "lbl_inv_1_OnlineLogs").Text)
            Assert.Contains("2* Burger" & vbNewLine & "      no pickles", control(main, "lbl_1_OnlineLogs").Text)
            Assert.Equal("Kitchen", control(main, "lbl_printer_1_OnlineLogs").Text)
            Assert.Contains(jobs("Kitchen"), Function(j) j.Contains("2* Burger") And j.Contains("Notes: No nuts") And j.Contains("Order ID#: " & online))
            Assert.Equal(1, CInt(scalar("select t_isPrinted from onlineOrders where onlineOrderID = '" & online & "'")))

            click(main, "btnPrintOrder_1_OnlineLogs")
            Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_PayiTakeOut").Location)
            Assert.Equal(String.Format("{0:C}", 36), control(main, "txtTotal_i").Text)
            ' Keying 3 then 6 enters 36, the order's full total, so the cash payment below settles
            ' it.
            click(main, "btn_3_i", "btn_6_i")
            Assert.Equal(String.Format("{0:C}", 36), control(main, "txtAmountEntered_i").Text)
            click(main, "btnCash_i")
            Assert.Equal("Cash", scalar("select t_paid from onlineOrders where onlineOrderID = '" & online & "'"))
            Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_PayiTakeOut").Location)
            main.Dispose()
        Finally
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
                key.SetValue("iTakeOut", "0")
            End Using
        End Try
    End Sub

End Class
