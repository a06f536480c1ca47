Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports JALRATIX
Imports JALRATIX.Common

''' <summary>
''' Taking an order on the order screen of a takeaway: the staff member logs in, opens takeaway 51
''' as the floor does (selectTableTakeaway), and works the panels by their buttons.
''' </summary>
Public Class OrderScreenTests

    Public Sub New()
        ' Fixes the thread culture so currency and decimal text, such as the "$23.50" totals and
        ' the "1.5" quantity typed below, are formatted and parsed the same way on any machine.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-AU")
        If Constants.dbConnectionString = "" Then UseProgramDatabase()
    End Sub

    ''' <summary>
    ''' Starts the program, logs in with code 1234 and opens takeaway 51 the way the floor does. The
    ''' cart and order discount are reached through frmMain itself rather than through the new
    ''' window, so they are cleared first. Otherwise lines or a discount left by an earlier test
    ''' would show up in this test's totals.
    ''' </summary>
    Private Shared Function openTakeaway() As frmMain
        Dim main = startProgram()
        login(main, "1234")
        frmMain.cartDTO.Clear()
        frmMain.orderDiscountExtra = 0
        ' The takeaway number must be set before selectTableTakeaway runs, because that call opens
        ' whichever takeaway is selected.
        frmMain.TableTakeawaySelected = 51
        main.selectTableTakeaway()
        ' Lets the messages queued by opening the takeaway run before the test starts pressing
        ' buttons.
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>The pressed button takes the focus, as under a finger (the popups look for it).</summary>
    Private Shared Sub press(ByVal main As frmMain, ByVal ParamArray names As String())
        ' Each button is cast to Button, so a name that belongs to some other kind of control
        ' throws InvalidCastException. DoEvents after each click lets its handlers and posted
        ' messages finish before the next button is pressed.
        For Each n As String In names
            Dim b As Button = CType(control(main, n), Button)
            b.Focus()
            b.PerformClick()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Once the named dialog shows, presses its button.</summary>
    Private Shared Function answer(ByVal formName As String, ByVal button As String, Optional ByVal typed As String = Nothing, Optional ByVal box As String = "txtInput") As System.Windows.Forms.Timer
        ' A WinForms timer ticks on the UI thread. It must be started before the call that shows
        ' the modal dialog: that call blocks until the dialog closes, and only the dialog's own
        ' message loop lets the tick run. The timer stops at its first match, so it answers one
        ' dialog only. It is returned so a caller can stop it if the dialog never shows.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = formName AndAlso f.Visible Then
                                       t.Stop()
                                       ' When text is given, it is put into the named box
                                       ' (txtInput by default) before the button is pressed.
                                       ' Find(...)(0) takes the first match anywhere in the
                                       ' dialog, so both controls must be on it.
                                       If typed IsNot Nothing Then f.Controls.Find(box, True)(0).Text = typed
                                       CType(f.Controls.Find(button, True)(0), Button).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Opens a new connection for each query and returns the first column of the first row. The
    ''' tests use it to count orders before and after an action.
    ''' </summary>
    Private Shared Function sql(ByVal theSQL As String) As Object
        Using conn As New SqlConnection(Constants.dbConnectionString)
            conn.Open()
            Return New SqlCommand(theSQL, conn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Presses the seed's product at the given place of the Specials page.</summary>
    Private Shared Sub special(ByVal main As frmMain, ByVal place As Integer)
        ' The left category button must be clicked first so that category 3, the Specials page, is
        ' there to press.
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_3", "btn_pro_" & place)
    End Sub

    ''' <summary>Keys from a keyboard-wedge scanner: "~", the code, Enter.</summary>
    Private Shared Sub scan(ByVal main As frmMain, ByVal code As String)
        ' Each character goes through frmMain's protected OnKeyPress by reflection. For example,
        ' "9300001" becomes nine key presses: "~", the seven digits, then a carriage return.
        For Each c As Char In "~" & code & vbCr
            main.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {New KeyPressEventArgs(c)})
        Next
        Application.DoEvents()
    End Sub

    ' The text of a label on one of the program's forms (its default instance, as the code uses it).
    Private Shared Function shown(ByVal formName As String, ByVal label As String) As String
        ' Reads the generated My.MyProject.Forms property by reflection. The property named after
        ' the form returns that form's default instance, so a label can still be read after the
        ' dialog has been answered and closed.
        Dim forms As Object = GetType(frmMain).Assembly.GetType("JALRATIX.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        Return control(forms.GetType().GetProperty(formName).GetValue(forms), label).Text
    End Function

    Private Shared Function lines() As String()
        ' Returns the product text of each cart line in cart order. Chosen options, extras and
        ' notes are part of that text, as the assertions below compare it.
        Return frmMain.cartDTO.Select(Function(c) CStr(c.t_productProperty)).ToArray()
    End Function

    <Fact>
    Public Sub BrowsesPagesAndAddsProductsWithTotals()
        Dim main = openTakeaway()
        ' The left category button opens the category page. A hidden next-page button means all
        ' products of the category fit on one page.
        click(main, "btn_left_cat_1")
        Assert.Equal("Drinks", control(main, "btn_cat_1").Text)
        Assert.Equal("Coffee", control(main, "btn_pro_1").Text)
        Assert.False(control(main, "btnNextPage").Visible)
        ' Pressing a category button changes the product buttons in place, so btn_pro_1 then means
        ' Burger instead of Coffee.
        press(main, "btn_pro_1", "btn_pro_2", "btn_cat_2")
        Assert.Equal("Burger", control(main, "btn_pro_1").Text)
        press(main, "btn_pro_1")
        Assert.Equal({"Coffee", "Tea", "Burger"}, lines())
        Assert.Equal("$23.50", control(main, "lblTotal").Text)
        ' The grid shows exactly one row per cart line, with no extra blank row.
        Assert.Equal(3, CType(control(main, "dgCart"), DataGridView).Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PopupOptionsWithBackSkipRestartAndSkipAll()
        Dim main = openTakeaway()
        special(main, 1)
        ' The panels are shown by moving them to (147, 68) and hidden by moving them to (5000,
        ' 5000). The tests check the location to tell which state a panel is in.
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_popup").Location)
        Assert.Equal("Soy", control(main, "x_btn_pro_1").Text)
        ' Choosing Soy moves the popup on to the next option group, whose first button is Large.
        press(main, "x_btn_pro_1")
        Assert.Equal("Large", control(main, "x_btn_pro_1").Text)
        ' Back returns to the first group, where Oat is chosen. Skip then leaves out the size, so
        ' the line reads "Latte • Oat".
        press(main, "btnPopupBack", "x_btn_pro_2", "btnSkip")
        Assert.Equal("Latte" & vbNewLine & " • Oat", lines()(0))
        ' The third argument compares the price to two decimal places.
        Assert.Equal(5.7, frmMain.cartDTO(0).t_sellingPriceProperty, 2)
        ' The Specials page is still showing, so btn_pro_1 is Latte again and opens the popup once
        ' more.
        press(main, "btn_pro_1")
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_popup").Location)
        ' Restart drops the choice just made and returns to the first group, so Soy shows again.
        press(main, "x_btn_pro_1", "btnRestart")
        Assert.Equal("Soy", control(main, "x_btn_pro_1").Text)
        press(main, "btnSkipAll")
        Assert.Equal("Latte (Options)", lines()(1))
        ' The total of $10.70 less the $5.70 first line leaves $5.00 for the Latte added through
        ' Skip All with no options.
        Assert.Equal("$10.70", control(main, "lblTotal").Text)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_popup").Location)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AnOptionAndAnExtraAreAddedAfterTheStockDialogs()
        Dim main = openTakeaway()
        ' The Cola raises an information panel, which must be acknowledged before anything else is
        ' pressed.
        special(main, 3)
        click(main, "btnOkInformation")
        ' The timer is armed before the second Cola so that the error dialog it raises gets OK.
        ' Both Colas still end up in the cart, as the assertion on the first two lines shows.
        answer("frmError", "btnOk")
        special(main, 3)
        click(main, "btnOkInformation")
        special(main, 1)
        ' After a dialog no button has the focus: the clicked one is taken.
        click(main, "x_btn_pro_2", "x_btn_pro_1", "btnAppend", "btnExtraAppend", "btn_append_pro_1", "btnCancelAppend")
        ' The Colas come first and the Latte third, with Oat, Large and the Cheese extra all on
        ' the Latte's one line.
        Assert.Equal({"Cola", "Cola"}, lines().Take(2))
        Assert.StartsWith("Latte" & vbNewLine & " • Oat" & vbNewLine & " • Large", lines()(2))
        Assert.EndsWith("EX: Cheese", lines()(2))
        Assert.Equal("$14.20", control(main, "lblTotal").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub BarcodeSearchAndScanWithStockWarnings()
        Dim main = openTakeaway()
        click(main, "btnBarcodeSearch")
        ' The search asks for its text through the keyboard dialog, so the answer types "Cola"
        ' into it before OK is pressed.
        answer("frmKeyboard", "btnOk", "Cola")
        CType(control(main, "cboProduct_BarcodeSearch"), CheckBox).Checked = True
        CType(control(main, "dg_BarcodeSearch"), DataGridView).Rows(0).Selected = True
        click(main, "btnSkip_BarcodeSearch")
        Assert.Equal({"Cola"}, lines())
        ' Adding the Cola leaves stock low, which shows a reminder on the information panel.
        Assert.StartsWith("REMINDER: You are running out of stock", control(main, "lblInformation").Text)
        click(main, "btnOkInformation")
        ' Scanning a second Cola asks for more than the single one in stock. The error dialog is
        ' cancelled, so the cart keeps its one line.
        answer("frmError", "btnCancel")
        scan(main, "9300001")
        Assert.Contains("We only have 1 in Stock!", shown("frmError", "lblError"))
        Assert.Single(lines())
        ' A code with no matching product adds nothing to the cart.
        scan(main, "NOSUCH")
        Assert.Single(lines())
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AppendsExtrasToALine()
        Dim main = openTakeaway()
        click(main, "btnAppend")
        ' Appending is refused while the cart is empty.
        Assert.StartsWith("Please make sure that you have added at least 1 item", control(main, "lblInformation").Text)
        click(main, "btnOkInformation")
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2")
        press(main, "btn_pro_1", "btnAppend")
        Assert.Equal("Cheese", control(main, "btn_append_pro_1").Text)
        ' In extra mode the first append product adds "EX: Cheese". In take-out mode the same
        ' button gives "NO: Onion". Cancel closes the append panel with both changes kept.
        press(main, "btnExtraAppend", "btn_append_pro_1", "btn2Append", "btnTakeOutAppend", "btn_append_pro_1", "btnCancelAppend")
        ' Compared after Trim, so only the inner text of the line matters.
        Assert.Equal("Burger" & vbNewLine & "EX: Cheese" & vbNewLine & "NO: Onion", lines()(0).Trim())
        Assert.Equal("$16.50", control(main, "lblTotal").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MiscProductTakesItsPriceOnTheKeypad()
        Dim main = openTakeaway()
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2", "btn_pro_3")
        ' This product has no fixed price, so it opens the keypad panel instead of going straight
        ' into the cart.
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Misc").Location)
        press(main, "btnCancel_Misc")
        ' Cancel adds nothing to the cart.
        Assert.Empty(lines())
        ' The category page is still showing, so btn_pro_3 opens the keypad again. The keys are
        ' read as cents: 1, 2, 5, 0 gives 1250, which is $12.50.
        press(main, "btn_pro_3", "btn_1_Misc", "btn_2_Misc", "btn_5_Misc", "btn_0_Misc", "btnGo_Misc")
        Assert.Equal({"Misc. GST Free"}, lines())
        Assert.Equal("$12.50", control(main, "lblTotal").Text)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_Misc").Location)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub EditsALineWithPriceQuantityNotesCourseFlagsAndDelete()
        Dim main = openTakeaway()
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2")
        press(main, "btn_pro_1", "btn_pro_2")
        Dim grid As DataGridView = CType(control(main, "dgCart"), DataGridView)
        ' A double-click on a cart row is simulated by setting the current cell and then calling
        ' the form's private handler by reflection with column 1 and that row.
        Dim openLine = Sub(row As Integer)
                           grid.CurrentCell = grid.Rows(row).Cells(1)
                           main.GetType().GetMethod("dgCart_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {grid, New DataGridViewCellEventArgs(1, row)})
                       End Sub
        openLine(0)
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Customize").Location)
        ' The quantity button sets the line's quantity to 3.
        press(main, "customize_btn_3")
        Assert.Equal(3.0, CDbl(frmMain.cartDTO(0).t_qtyProperty))
        openLine(0)
        control(main, "customize_t_product").Text = "NO ONION"
        ' Both the product text and the price are edited before OK. The new text shows under the
        ' product with the "••" note prefix.
        control(main, "customize_t_sellingPrice").Text = "12"
        press(main, "customize_btnOK")
        Assert.Equal("Burger" & vbNewLine & " •• NO ONION", lines()(0))
        ' The total of $42.00 is 3 × $12.00 for the Burger plus $6.00 for the Fries.
        Assert.Equal("$42.00", control(main, "lblTotal").Text)
        ' The flag buttons act on the current grid row, so row 1, the Fries, is selected first.
        grid.CurrentCell = grid.Rows(1).Cells(1)
        press(main, "btn_main")
        Assert.Equal(2, CInt(frmMain.cartDTO(1).t_itemCategoryProperty))
        press(main, "btnEnablePositionPanel", "btn_P1")
        Assert.Equal(1, CInt(frmMain.cartDTO(1).P1_Property))
        openLine(1)
        ' The link shows the line's full name in an information dialog. The timer answers that
        ' dialog, and shown reads the label afterwards.
        answer("frmInformation", "btnPrintReport")
        Dim link As LinkLabel = CType(control(main, "lnkLong"), LinkLabel)
        link.GetType().GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Assert.Equal("Fries", shown("frmInformation", "lblInformation"))
        press(main, "btnFree")
        ' Free takes the $6.00 Fries out of the total: $42.00 less $6.00 is $36.00.
        Assert.Equal("$36.00", control(main, "lblTotal").Text)
        openLine(0)
        ' The decimal quantity is typed into txtQty of the numpad dialog. At 1.5 × $12.00 the
        ' Burger alone is $18.00, since the Fries are free.
        answer("frmNumpadDecimal", "btnOk", "1.5", "txtQty")
        press(main, "customize_btn_decimal")
        Assert.Equal("$18.00", control(main, "lblTotal").Text)
        openLine(1)
        press(main, "customize_btnDelete")
        Assert.Single(lines())
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OrderDiscountAndSurcharge()
        Dim main = openTakeaway()
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2")
        ' Burger plus Fries is $21.00. Ten percent off gives $18.90.
        press(main, "btn_pro_1", "btn_pro_2", "btnAddDiscount", "btn10_Discount", "btnOK_Discount")
        Assert.Equal("$18.90", control(main, "lblTotal").Text)
        ' The plus sign adds $2 on top of the discount already given, so $18.90 becomes $20.90 and
        ' the 10% still applies.
        press(main, "btnAddDiscount", "btnPlus_Discount", "btn_2_Discount", "btnOK_Discount")
        Assert.Equal("$20.90", control(main, "lblTotal").Text)
        ' A keyed amount of 50 is more than the order, so it is refused with a message.
        press(main, "btnAddDiscount", "btn_5_Discount", "btn_0_Discount", "btnOK_Discount")
        Assert.StartsWith("Discount given is greater", control(main, "lblInformation").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SendsAPartialOrderToTheKitchen()
        Dim main = openTakeaway()
        click(main, "btn_print_half_way")
        ' Sending with an empty cart only shows a message.
        Assert.Equal("Your cart is empty!", control(main, "lblInformation").Text)
        click(main, "btnOkInformation")
        ' With a printer name set, a job file with that name as its prefix is written to the spool
        ' folder. The existing jobs are counted first so that only the new one is checked.
        Constants.optionsDTO.T_printerNameProperty = "Kitchen"
        Dim before = IO.Directory.GetFiles(Environment.GetEnvironmentVariable("JALRATIX_SPOOL") & "", "Kitchen_*").Length
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2")
        press(main, "btn_pro_1", "btn_pro_2", "btn_print_half_way")
        ' Jobs are ordered by write time, so the last one is the job just sent.
        Dim jobs = IO.Directory.GetFiles(Environment.GetEnvironmentVariable("JALRATIX_SPOOL") & "", "Kitchen_*").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).ToArray()
        ' The printer name is reset before any assertion runs, so a failing check does not leave
        ' it set for other tests.
        Constants.optionsDTO.T_printerNameProperty = ""
        Assert.Equal(before + 1, jobs.Length)
        Dim text = IO.File.ReadAllText(jobs.Last())
        Assert.Contains("PARTIAL ORDER", text)
        Assert.Contains("Fries", text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub WeighedProductWithoutAScaleGoesInAtItsPrice()
        Dim main = openTakeaway()
        special(main, 4)
        ' The weighed product opens the options popup first.
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_popup").Location)
        press(main, "btnSkipAll")
        Assert.Equal({"Prawns (per/Kg.)"}, lines())
        Assert.Equal("$30.00", control(main, "lblTotal").Text)
        ' The main window stays shown after the product is added.
        Assert.True(main.Visible)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PizzaSizeBaseToppingsAndExtras()
        Dim main = openTakeaway()
        click(main, "btn_left_cat_1")
        ' Fries go in as row 0 and the Margherita from category 3 as row 1. The pizza row is then
        ' opened for editing.
        press(main, "btn_cat_2", "btn_pro_2", "btn_cat_3", "btn_pro_2")
        Dim grid As DataGridView = CType(control(main, "dgCart"), DataGridView)
        grid.CurrentCell = grid.Rows(1).Cells(1)
        main.GetType().GetMethod("dgCart_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {grid, New DataGridViewCellEventArgs(1, 1)})
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Pizza").Location)
        Assert.Equal("Olives", control(main, "chk_topping_CustomPizza_1").Text)
        CType(control(main, "rd2_CustomPizza"), RadioButton).Checked = True
        ' A scanner's "~" starts a code while the size goes back to Regular: the change is priced all
        ' the same, so choosing Large again adds its $4 once.
        main.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {New KeyPressEventArgs("~"c)})
        CType(control(main, "rd1_CustomPizza"), RadioButton).Checked = True
        CType(control(main, "rd2_CustomPizza"), RadioButton).Checked = True
        CType(control(main, "rd7_CustomPizza"), RadioButton).Checked = True
        ' Clearing a topping records it as "(-) Olives" on the line.
        CType(control(main, "chk_topping_CustomPizza_1"), CheckBox).Checked = False
        Dim bacon As CheckBox = CType(control(main, "chk_additional_CustomPizza_1"), CheckBox)
        ' The extra sits on another tab, so that tab is selected and the box focused before it is
        ' checked, as a touch would do.
        CType(control(main, "TabControl1_CustomPizza"), TabControl).SelectedTab = CType(bacon.Parent, TabPage)
        bacon.Focus()
        bacon.Checked = True
        click(main, "btnOK_CustomPizza")
        Assert.Equal("Margherita" & vbCrLf & "** Large  | Thin " & vbCrLf & "(-) Olives" & vbCrLf & "(+) Bacon", lines()(1))
        ' With the Fries at $6.00, the customised Margherita comes to $20.00.
        Assert.Equal("$26.00", control(main, "lblTotal").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SeparatorsAndHurryGoInTheCart()
        Dim main = openTakeaway()
        click(main, "btn_left_cat_1")
        ' A separator and a hurry line go into the cart as lines of their own. The total stays at
        ' the $21.00 of Burger plus Fries, so neither adds to the price.
        press(main, "btn_cat_2", "btn_pro_1", "btnSeparators", "btn_Sep_3", "btn_pro_2", "btnHurry")
        Assert.Equal({"Burger", "******* MAIN *******", "Fries", "****** Hurry Please ******"}, lines())
        Assert.Equal("$21.00", control(main, "lblTotal").Text)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_Separators").Location)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub WasteRecordsTheCartAsAnOrder()
        Dim main = openTakeaway()
        Dim name = Constants.invoiceDTO.t_businessNameProperty
        ' With this business name set, the same button gives a different empty-cart message. It
        ' records the cart as an order noted WASTE and then empties the cart. The name is restored
        ' before the assertions.
        Constants.invoiceDTO.t_businessNameProperty = "SPROUT GROCER"
        Dim before = CInt(sql("select count(*) from orders where t_orderNotes = 'WASTE'"))
        click(main, "btn_print_half_way")
        Assert.StartsWith("Please make sure that you have added at least" & vbNewLine & " 1 item", control(main, "lblInformation").Text)
        click(main, "btnOkInformation", "btn_left_cat_1")
        press(main, "btn_cat_2", "btn_pro_1", "btn_pro_2", "btn_print_half_way")
        Constants.invoiceDTO.t_businessNameProperty = name
        Assert.Equal(before + 1, CInt(sql("select count(*) from orders where t_orderNotes = 'WASTE'")))
        Assert.Empty(lines())
        main.Dispose()
    End Sub

    <Fact>
    Public Sub IncompleteHalfAndHalfAndADiscountReasonBeforeTheOrderIsSent()
        Dim main = startProgram()
        login(main, "1234")
        frmMain.cartDTO.Clear()
        frmMain.orderDiscountExtra = 0
        frmMain.TableTakeawaySelected = 7
        main.selectTableTakeaway()
        ' The table options panel may show on opening the table. When it sits at X 15 it is
        ' dismissed by adding to the table.
        If control(main, "xPanel_TableOptions").Location.X = 15 Then click(main, "btnAddToTable")
        special(main, 2)
        Dim grid As DataGridView = CType(control(main, "dgCart"), DataGridView)
        grid.CurrentCell = grid.Rows(0).Cells(1)
        main.GetType().GetMethod("dgCart_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, New Object() {grid, New DataGridViewCellEventArgs(1, 0)})
        CType(control(main, "rd5_CustomPizza"), CheckBox).Checked = True
        click(main, "btnOK_CustomPizza")
        answer("frmError", "btnOk")
        ' The incomplete half-and-half pizza blocks sending. The timer closes the error dialog so
        ' shown can read its text.
        click(main, "btnSendThenPay")
        Assert.Equal("Please complete your Half & Half Pizzas before processing!", shown("frmError", "lblError"))
        ' With the discount-note option on, sending a discounted order first asks for a note.
        Constants.optionsDTO.staffDiscountNoteProperty = 1
        frmMain.cartDTO.Clear()
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2", "btn_pro_1", "btnAddDiscount", "btn10_Discount", "btnOK_Discount", "btnSendThenPay")
        Constants.optionsDTO.staffDiscountNoteProperty = 0
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_DiscoutNote").Location)
        Dim before = CInt(sql("select count(*) from orders where t_orderNotes = 'TABLE: 7'"))
        ' The change dialog that follows payment is answered. The timer is stopped afterwards in
        ' case the dialog never showed.
        Dim change = answer("frmChangeSimple", "btnOk")
        press(main, "presetDiscount1", "btnApply_DiscountNote")
        change.Stop()
        Assert.Equal(before + 1, CInt(sql("select count(*) from orders where t_orderNotes = 'TABLE: 7'")))
        ' The newest order must carry a discount note.
        Assert.NotEqual("", CStr(sql("select isnull(t_discount_note, '') from orders where t_orderID = (select max(t_orderID) from orders)")))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub CustomerDisplayShowsTheCart()
        Dim main = openTakeaway()
        Dim name = Constants.invoiceDTO.t_businessNameProperty
        ' Turning the customer display on makes the cart also show on the display form. The
        ' settings are restored before the assertions.
        Constants.optionsDTO.customerDisplayProperty = 1
        Constants.invoiceDTO.t_businessNameProperty = "GARNEREL"
        click(main, "btn_left_cat_1")
        press(main, "btn_cat_2")
        press(main, "btn_pro_1", "btn_pro_2")
        Constants.optionsDTO.customerDisplayProperty = 0
        Constants.invoiceDTO.t_businessNameProperty = name
        Assert.Equal("$21.00", shown("frmCustomerDisplayTest", "lblTotal"))
        Assert.Contains("-Fries", shown("frmCustomerDisplayTest", "lblProduct"))
        main.Dispose()
    End Sub

End Class
