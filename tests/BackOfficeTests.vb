Imports System.Reflection
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' The back office (frmBack), opened from the floor with btnBackoffice, as a person runs its jobs.
''' </summary>
Public Class BackOfficeTests
    ''' <summary>
    ''' Drives the back office through its own forms, then checks the database or form state the
    ''' actions left behind. Each test starts the program and reaches frmBack through backOffice. In
    ''' Finally it closes any visible frmBack and disposes the main form, so the next test starts
    ''' without leftover windows. Private controls, menu items and protected On... event methods are
    ''' reached by reflection with Flags, which covers instance members of any visibility. This lets
    ''' the tests raise mouse and link events as user input would. Stored results are read back
    ''' either with SQL or from the floor map the data layer returns.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Returns the first open form with that Name that is also visible. A closed or hidden form
    ''' gives Nothing, which is how the tests check that a window went away.
    ''' </summary>
    Private Shared Function openForm(ByVal name As String) As Form
        For Each f As Form In Application.OpenForms
            If f.Name = name AndAlso f.Visible Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The order matters: the floor login comes first, then btnBackoffice brings up frmBackLogin,
    ''' and only then can the password be typed. The first test calls this with a wrong password and
    ''' still uses the returned frmBack, so frmBack is expected to be visible before the password is
    ''' accepted.
    ''' </summary>
    Private Shared Function backOffice(ByVal main As Form, ByVal password As String) As Form
        login(main, "1234")
        click(main, "btnBackoffice")
        Dim theLogin As Form = openForm("frmBackLogin")
        control(theLogin, "txtPassword").Text = password
        click(theLogin, "btnLogin")
        Return openForm("frmBack")
    End Function

    ''' <summary>
    ''' The menu item is read through its property by reflection and clicked. One message pump then
    ''' lets frmFloorMap show before openForm looks for it. Calling this again after the editor has
    ''' closed opens a fresh one.
    ''' </summary>
    Private Shared Function floorMapEditor(ByVal back As Form) As Form
        CType(back.GetType().GetProperty("FloorMapToolStripMenuItem", Flags).GetValue(back), ToolStripMenuItem).PerformClick()
        Application.DoEvents()
        Return openForm("frmFloorMap")
    End Function

    ''' <summary>
    ''' Simulates a drag: a press at (5, 5) inside the table, a move given relative to the table,
    ''' then a release. For a table at Left 100, Top 50 dragged to (300, 400), the move goes to
    ''' (205, 355), which is 5 + 300 - 100 and 5 + 400 - 50. The pointer therefore keeps the same
    ''' offset from the table's corner as at the press.
    ''' </summary>
    Private Shared Sub drag(ByVal table As Control, ByVal target As Drawing.Point)
        table.Focus()
        mouse(table, "Down", 5, 5)
        mouse(table, "Move", 5 + target.X - table.Left, 5 + target.Y - table.Top)
        mouse(table, "Up", 5, 5)
    End Sub

    ''' <summary>
    ''' Reads the floor map straight from the data layer rather than from the editor and takes
    ''' element tableNumber - 1, so table 7 is index 6. This expects the list in table-number order
    ''' starting at 1.
    ''' </summary>
    Private Shared Function storedAt(ByVal tableNumber As Integer) As Drawing.Point
        Dim stored = New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getFloorMap()(tableNumber - 1)
        Return New Drawing.Point(stored.theXProperty, stored.theYProperty)
    End Function

    ''' <summary>
    ''' Calls the control's protected OnMouseDown, OnMouseMove or OnMouseUp, chosen by what, with
    ''' the left button at (x, y) in the control's own coordinates. Passing clicks = 2 makes the
    ''' press a double-click press. The message pump afterwards lets posted work finish before the
    ''' next step.
    ''' </summary>
    Private Shared Sub mouse(ByVal c As Control, ByVal what As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal clicks As Integer = 1)
        c.GetType().GetMethod("OnMouse" & what, Flags).Invoke(c, New Object() {New MouseEventArgs(MouseButtons.Left, clicks, x, y, 0)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TheBackOfficeTakesTheAdminPasswordAndCloses()
        Dim main = startProgram()
        Try
            Dim back As Form = backOffice(main, "999")
            ' The first attempt used 999, so frmBackLogin is still showing its error text, and the
            ' same dialog then takes the right password.
            Assert.Equal("Wrong password, please try again.", control(openForm("frmBackLogin"), "lblError").Text)
            control(openForm("frmBackLogin"), "txtPassword").Text = "1234"
            click(openForm("frmBackLogin"), "btnLogin")
            ' The menu strip shows only once the password is accepted, and the dashboard opens
            ' along with it.
            Assert.True(CType(back.GetType().GetProperty("MenuStrip1", Flags).GetValue(back), MenuStrip).Visible)
            Assert.NotNull(openForm("frmDashboard"))
            back.Close()
            Application.DoEvents()
            Assert.Null(openForm("frmBack"))
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheDashboardTotalsMatchTheDaysOrders()
        Dim main = startProgram()
        Try
            ' An order dated now, shown, with a 1.5 discount. scope_identity returns its new ID so
            ' the item and payment below can point at it.
            Dim id As Integer = CInt(StartLoginTests.sql("insert into orders (t_date, t_show, t_discount) values ({fn now()}, 1, 1.5); select scope_identity()"))
            ' One line of quantity 2, amount 20 and 10 percent tax, worth 20 * (1 + 10 / 100) = 22
            ' in the sales sum below. The cash payment below matches that 22.
            StartLoginTests.sql("insert into orderItems (t_orderID, t_productID, t_qana, t_amta, t_tax, t_copr) values (" & id & ", 1, 2, 20, 10, 4)")
            StartLoginTests.sql("insert into payments (t_orderID, t_paid, t_paymentMethod, t_datePaid) values (" & id & ", 22, 'Cash', {fn now()})")
            ' Matches rows of the current day by year, month and day. The expected totals
            ' therefore also include any other orders already stored for today.
            Dim today As String = " year(t_date) = year({fn now()}) and month(t_date) = month({fn now()}) and day(t_date) = day({fn now()})"
            Dim sales As Double = CDbl(StartLoginTests.sql("select sum(t_amta * (1 + t_tax / 100.0)) from orderItems where t_orderID in (select t_orderID from orders where t_show = 1 and" & today & ")"))
            Dim discount As Double = CDbl(StartLoginTests.sql("select isnull(sum(t_discount), 0) from orders where t_show = 1 and" & today))
            Dim cash As Double = CDbl(StartLoginTests.sql("select sum(t_paid) from payments where t_paymentMethod = 'Cash' and" & today.Replace("t_date", "t_datePaid")))
            Dim back As Form = backOffice(main, "1234")
            Dim dashboard As Form = openForm("frmDashboard")
            ' The dashboard fills its labels after it opens, so the test waits for the cash figure
            ' before comparing the others.
            StartLoginTests.waitFor(Function() control(dashboard, "lblCash").Text = String.Format("{0:C}", cash))
            ' Each sum is rounded by CInt before subtracting, and CInt rounds halves to even. With
            ' only this order today, 22 and 1.5 give 22 - 2 = 20.
            Assert.Equal(String.Format("{0:C}", CInt(sales) - CInt(discount)), control(dashboard, "lblSales").Text)
            Assert.Equal(String.Format("{0:C}", discount), control(dashboard, "lblDiscount").Text)
            Assert.Equal(String.Format("{0:C}", cash), control(dashboard, "lblCash").Text)
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ATableMovedInTheFloorMapEditorIsStoredAtItsNewPlace()
        Dim main = startProgram()
        Try
            Dim back As Form = backOffice(main, "1234")
            Dim table As Control = control(floorMapEditor(back), "tbl7")
            ' Picks an X that differs from where tbl7 already is, so the check can't pass if
            ' nothing moved. A table at Left 300 goes to 310 and any other to 300, always at Y
            ' 400.
            Dim target As New Drawing.Point(If(table.Left = 300, 310, 300), 400)
            drag(table, target)
            ' Checked in storage, so the drag alone must save the new place, with no separate save
            ' step.
            Assert.Equal(target, storedAt(7))
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub OtherStoresOpensThisStoresHeadOfficeWindowWithTodaysSales()
        Dim main = startProgram()
        Try
            Dim back As Form = backOffice(main, "1234")
            Dim dashboard As Form = openForm("frmDashboard")
            ' The title gains its "Dashboard | " prefix once the dashboard has loaded. The menu is
            ' used only after that.
            Assert.True(StartLoginTests.waitFor(Function() dashboard.Text.StartsWith("Dashboard | ")))
            Dim stores As ToolStripMenuItem = CType(back.GetType().GetProperty("MenuStrip1", Flags).GetValue(back), MenuStrip).Items.OfType(Of ToolStripMenuItem)().Last(Function(i) i.Text = "Other Stores")
            ' This till's own connection leads nowhere: the figures come from the address the store names.
            Dim own As String = Constants.dbConnectionString
            ' Port 9 with a two-second connect timeout makes any query through this connection
            ' fail quickly instead of hanging.
            Constants.dbConnectionString = "Data Source=" & Constants.serverIP & ",9;Connect Timeout=2;User ID=sa"
            stores.DropDownItems(0).PerformClick()
            Application.DoEvents()
            ' Put back right after the click, so the dashboard and the rest of the test read
            ' through the real connection.
            Constants.dbConnectionString = own
            Dim store As Form = openForm("frmHeadOffice")
            ' The store label ends with the port of the address the store names, showing where the
            ' figures came from.
            Assert.EndsWith(":43279)", control(store, "lblStore").Text)
            Assert.Equal("Sales: " & control(dashboard, "lblSales").Text, control(store, "lblSales").Text)
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ResetLeavesEveryTableWithinTheEditorOnItsLevel()
        Dim main = startProgram()
        Try
            Dim editor As Form = floorMapEditor(backOffice(main, "1234"))
            ' Registered before btnReset is clicked, so a frmError shown during the reset is
            ' answered with btnOk rather than holding up the click.
            StartLoginTests.answer("frmError", Sub(f) click(f, "btnOk"))
            click(editor, "btnReset")
            Dim map = New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getFloorMap()
            ' After a reset the stored map has 100 tables. Indexes 0 to 49 are on level 1 and 50
            ' to 99 on level 2, each placed within 0..551 across and 0..452 down.
            Assert.Equal(100, map.Count)
            For i As Integer = 0 To map.Count - 1
                Assert.InRange(map(i).theXProperty, 0, 551)
                Assert.InRange(map(i).theYProperty, 0, 452)
                Assert.Equal(If(i < 50, 1, 2), map(i).t_levelProperty)
            Next
            click(editor, "btn2")
            Assert.True(control(editor, "tbl150").Visible)
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheSupportCodeIsRefusedByTheLicenceServer()
        Dim main = startProgram()
        Dim told As Boolean = False
        ' A WinForms timer ticks on the UI thread, so it still runs while the link handler's
        ' message box pumps its own loop. Every 200 ms it closes the first visible MessageBoxForm
        ' and records that one appeared.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.GetType().Name = "MessageBoxForm" And f.Visible Then
                                            told = True
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        Try
            Dim back As Form = backOffice(main, "1234")
            Dim dashboard As Form = openForm("frmDashboard")
            Dim reveal As LinkLabel = CType(control(dashboard, "lnkRevealCode"), LinkLabel)
            Assert.True(reveal.Visible)
            closer.Start()
            ' Invoked through the protected OnLinkClicked with the link's first Link, so the
            ' handler runs as it would for a real click.
            reveal.GetType().GetMethod("OnLinkClicked", Flags).Invoke(reveal, New Object() {New LinkLabelLinkClickedEventArgs(reveal.Links(0))})
            ' The refusal is told in a message box; the link stays for another try and no code is kept.
            Assert.True(told)
            Assert.True(reveal.Visible)
            ' OpenSubKey gives Nothing when the key is absent, so this check expects the key to
            ' exist already, with no supportCode value in it.
            Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.").GetValue("supportCode"))
        Finally
            ' The timer is disposed first, so it stops looking for message boxes before the forms
            ' are closed.
            closer.Dispose()
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub POSSettingsStoresTheOptions()
        Dim main = startProgram()
        Try
            login(main, "1234")
            ' The ticks make the printer name new on each run, so a value left by an earlier run
            ' can't satisfy the checks.
            Dim printer As String = "Printer A " & Now.Ticks
            ' When frmOptions appears, the printer is changed on the object the property grid
            ' edits and then saved.
            StartLoginTests.answer("frmOptions", Sub(f)
                                                     CType(CType(control(f, "pgOptions"), PropertyGrid).SelectedObject, JALRATIX.DTO.SimplyTouchForTakeaway.optionsDTO).t_printerAProperty = printer
                                                     click(f, "btnSave")
                                                 End Sub)
            click(main, "btnPOSSettings")
            ' The value must reach both the options table and the program's cached optionsDTO.
            Assert.Equal(printer, StartLoginTests.sql("select t_printerA from options"))
            Assert.Equal(printer, Constants.optionsDTO.t_printerAProperty)
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ASavedFloorMapLoadsBackAndIsDeleted()
        Dim main = startProgram()
        Try
            Dim back As Form = backOffice(main, "1234")
            Dim editor As Form = floorMapEditor(back)
            ' tbl8 is moved to (200, 300) before saving and to (250, 300) after, so only loading
            ' the saved map can bring it back to this point.
            Dim saved As New Drawing.Point(200, 300)
            drag(control(editor, "tbl8"), saved)
            Dim name As String = "map " & Now.Ticks
            ' The nickname prompt is found by its title. The timer stops itself, types the name
            ' and presses the accept button. It is started before the link click so it is already
            ' running when the prompt appears.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Text = "Floor Map Nickname" AndAlso f.Visible Then
                                           t.Stop()
                                           f.Controls.OfType(Of TextBox)().First().Text = name
                                           CType(f.AcceptButton, Button).PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            CType(control(editor, "lnkSaveAs"), LinkLabel).GetType().GetMethod("OnLinkClicked", Flags).Invoke(control(editor, "lnkSaveAs"), New Object() {New LinkLabelLinkClickedEventArgs(CType(control(editor, "lnkSaveAs"), LinkLabel).Links(0))})
            Application.DoEvents()
            ' Saving under a new name closes the editor, so it is opened again before the next
            ' drag.
            Assert.Null(openForm("frmFloorMap"))
            editor = floorMapEditor(back)
            drag(control(editor, "tbl8"), New Drawing.Point(250, 300))
            ' Choosing the saved name in cboMaps loads that map, which must move tbl8 back to
            ' (200, 300) both on screen and in storage.
            CType(control(editor, "cboMaps"), ComboBox).SelectedItem = name
            Application.DoEvents()
            Assert.Equal(saved, control(editor, "tbl8").Location)
            Assert.Equal(saved, storedAt(8))
            StartLoginTests.answer("frmError", Sub(f) click(f, "btnOk"))
            Dim lnk As LinkLabel = CType(control(editor, "lnkDeleteMap"), LinkLabel)
            lnk.GetType().GetMethod("OnLinkClicked", Flags).Invoke(lnk, New Object() {New LinkLabelLinkClickedEventArgs(lnk.Links(0))})
            ' The nickname holds only letters, digits and a space, so it can be placed in the SQL
            ' text. A count of 0 shows the delete removed its row.
            Assert.Equal(0, CInt(StartLoginTests.sql("select count(*) from floorMapNames where t_nickname = '" & name & "'")))
        Finally
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ATableSetToLevelTwoAndRoundShowsOnLevelTwo()
        Dim main = startProgram()
        Try
            Dim editor As Form = floorMapEditor(backOffice(main, "1234"))
            Dim table As Control = control(editor, "tbl45")
            ' Answered when frmTableLevel appears after the double press below. It sets level 2,
            ' shape index 1, and saves.
            StartLoginTests.answer("frmTableLevel", Sub(f)
                                                        CType(control(f, "nudLevel"), NumericUpDown).Value = 2
                                                        CType(control(f, "cboShape"), ComboBox).SelectedIndex = 1
                                                        click(f, "btnSave")
                                                    End Sub)
            table.Focus()
            ' clicks = 2 makes this a double-click press. The release completes the click.
            mouse(table, "Down", 5, 5, 2)
            mouse(table, "Up", 5, 5)
            ' The table now belongs to level 2, so it is hidden while the editor shows level 1. It
            ' appears after btn2, at 60 by 60 for the chosen shape.
            Assert.False(table.Visible)
            click(editor, "btn2")
            Assert.True(table.Visible)
            Assert.Equal(New Drawing.Size(60, 60), table.Size)
        Finally
            ' Done in Finally, so table 45 goes back to level 1 and style 0 even when an assertion
            ' fails.
            StartLoginTests.sql("update floorMap set t_level = 1, t_style = 0 where tableNumber = 45")
            If openForm("frmBack") IsNot Nothing Then openForm("frmBack").Close()
            main.Dispose()
        End Try
    End Sub
End Class
