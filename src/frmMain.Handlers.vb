Imports JALRATIX.Common
Imports JALRATIX.DAO.Order

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Table options"
    ''' <summary>
    ''' The barcode guard and the staff login that every table option asks for; false stops it.
    ''' </summary>
    Private Function tableOptionAllowed(ByVal loginCode As Integer) As Boolean
        ' While barcodeFlag is 1 no table option runs; the barcode error is shown only when
        ' enterKeyPressed() also returns 1, otherwise the click is dropped silently.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Return False
        End If
        ' A login is asked for only when both isLoggedIn and dontAskForLoginAgain are 0; a
        ' logged-in user, or one excused from logging in again, passes straight through.
        If isLoggedIn = 0 And dontAskForLoginAgain = 0 Then
            ' Each option handler passes its own code (4, 5, 6, 7, 8, 10, 11 or 13), so
            ' goBackAfterLogin records which option was asked for before showLogin is called and
            ' False stops the option for now.
            goBackAfterLogin = loginCode
            showLogin()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Calls a course away: the line goes to the kitchen screen on the table's first order.
    ''' </summary>
    Private Sub callAway(ByVal course As String)
        Dim dao As New orderDAOImpl
        ' Looks up the orders by the text "TABLE: " plus the table name of TableTakeawaySelected,
        ' with 0 as the second argument; the same name is read again for the kitchen line and the
        ' message.
        Dim orders As List(Of DTO.Order.paymentRestaurantDTO) = dao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)
        ' A table with no order has nothing to attach the kitchen line to, so the call-away is
        ' dropped with no message.
        If orders.Count = 0 Then Exit Sub
        ' Only orders(0) is used even if several come back. For course "MAINS" and table "12", the
        ' kitchen line reads "*** AWAY MAINS *** 12".
        dao.addToKitchenMonitor(orders(0).OrderIDProperty, 1, "*** AWAY " & course & " *** " & getTableName(TableTakeawaySelected), 1)
        ' The message text is set before hideThenShow(1) is called, so it is already in
        ' frmInformation's label when that runs.
        frmInformation.lblInformation.Text = course & " called away for table " & getTableName(TableTakeawaySelected) & "."
        hideThenShow(1)
    End Sub

    Private Sub btnAwayEntree_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(4) Then callAway("ENTREE")
    End Sub

    Private Sub btnAwayMains_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(5) Then callAway("MAINS")
    End Sub

    Private Sub btnAwayDessert_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(6) Then callAway("DESSERT")
    End Sub

    Private Sub btnAwayLogs_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(7) Then hideThenShow(8)
    End Sub

    Private Sub btnMerge_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(8) Then btnMergeOrder_Main_Click(sender, e)
    End Sub

    Private Sub btnDiscountOrder_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The same guard, then hideThenShow with a panel number, then populateTableOptions, is the
        ' pattern shared by the discount, covers and cart double-click handlers; only the two
        ' numbers differ.
        If tableOptionAllowed(10) Then
            hideThenShow(15)
            populateTableOptions()
        End If
    End Sub

    Private Sub btnCovers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCovers.Click
        If tableOptionAllowed(11) Then
            hideThenShow(17)
            populateTableOptions()
        End If
    End Sub

    Private Sub dgTableCart_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgTableCart.DoubleClick
        If tableOptionAllowed(13) Then
            hideThenShow(16)
            populateTableOptions()
        End If
    End Sub
#End Region

#Region "Keypads"
    ''' <summary>
    ''' A keypad key on an amount label: digits are appended, only the first dot counts.
    ''' </summary>
    Private Function keyIn(ByRef theLabel As String, ByRef dots As Integer, ByVal key As String) As Double
        ' Every dot press raises the counter, but only the first adds a dot, so "12" then "." then
        ' "." gives "12." with dots at 2; the counter is reset by the callers' clear handlers, not
        ' here.
        If key = "." Then
            dots += 1
            If dots = 1 Then theLabel &= "."
        Else
            theLabel &= key
        End If
        ' An empty label or a lone dot would fail in CDbl, so both count as 0; "12." parses as 12
        ' and "12.5" as 12.5.
        If theLabel = "" Or theLabel = "." Then Return 0
        ' theLabel and dots are ByRef, so the caller's own label and counter are updated as well
        ' as the value returned.
        Return CDbl(theLabel)
    End Function

    ''' <summary>
    ''' A coin or note adds its value: the first for ar-AE, the second for ar-SA, the third else.
    ''' </summary>
    Private Function addMoney(ByVal theLabel As String, ByVal ae As Double, ByVal sa As Double, ByVal other As Double) As String
        ' Only the exact culture names "ar-AE" and "ar-SA" pick the first or second value; every
        ' other culture, including an empty one, takes the third. For example, 20 Cents adds 0.1
        ' under ar-AE, 0.25 under ar-SA and 0.2 elsewhere.
        Dim value As Double = If(Constants.defaultCulture = "ar-AE", ae, If(Constants.defaultCulture = "ar-SA", sa, other))
        ' An empty label or a lone dot starts from the coin's value, so 50 Cents under any culture
        ' but ar-AE gives "0.5".
        If theLabel = "" Or theLabel = "." Then Return CStr(value)
        ' Otherwise the coin is added to the current amount: "1.5" plus 0.25 gives "1.75". The dot
        ' counter of the keypad is not touched here.
        Return CStr(CDbl(theLabel) + value)
    End Function

    ''' <summary>
    ''' True while a barcode is being read; the handlers that call this exit at once on True, and
    ''' the error is shown only when enterKeyPressed() returns 1.
    ''' </summary>
    Private Function barcodePending() As Boolean
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Return True
        End If
        Return False
    End Function
#End Region

#Region "Order screen money"
    Private Sub mainMoney(ByVal ae As Double, ByVal sa As Double, ByVal other As Double)
        If barcodePending() Then Exit Sub
        ' theLabel, AmountEntered and the display are updated in that order, so makeDouble runs
        ' after the new amount is in place.
        theLabel = addMoney(theLabel, ae, sa, other)
        AmountEntered = CDbl(theLabel)
        makeDouble()
    End Sub

    Private Sub btn100Dollars_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn100Dollars.Click
        ' The three values are the amounts for ar-AE, ar-SA and other cultures; here 100 under
        ' ar-AE, 500 under ar-SA and 100 otherwise.
        mainMoney(100, 500, 100)
    End Sub

    Private Sub btn5Cents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn5Cents.Click
        mainMoney(0.01, 0.05, 0.05)
    End Sub

    Private Sub btn10Cents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn10Cents.Click
        mainMoney(0.05, 0.1, 0.1)
    End Sub

    Private Sub btn20Cents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn20Cents.Click
        mainMoney(0.1, 0.25, 0.2)
    End Sub

    Private Sub btn50Cents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn50Cents.Click
        mainMoney(0.25, 0.5, 0.5)
    End Sub

    Private Sub btn1Dollar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn1Dollar.Click
        mainMoney(0.5, 1, 1)
    End Sub

    Private Sub btn2Dollars_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn2Dollars.Click
        mainMoney(1, 2, 2)
    End Sub
#End Region

#Region "Pay online order (_i)"
    Private Sub makeDouble_i()
        ' Shows the typed amount as currency in the current culture; an empty label or a lone dot
        ' shows as zero rather than failing in CDbl.
        txtAmountEntered_i.Text = String.Format("{0:C}", If(theLabel_i = "" Or theLabel_i = ".", 0, CDbl(theLabel_i)))
    End Sub

    Private Sub keypad_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_0_i.Click, btn_1_i.Click, btn_2_i.Click, btn_3_i.Click, btn_4_i.Click, btn_5_i.Click, btn_6_i.Click, btn_7_i.Click, btn_8_i.Click, btn_9_i.Click, btn_Dot_i.Click
        If barcodePending() Then Exit Sub
        ' The button's own caption is the key, so the eleven buttons share this handler; the value
        ' keyIn returns is not used, as makeDouble_i parses the label again.
        keyIn(theLabel_i, DotEntered_i, CType(sender, Button).Text)
        makeDouble_i()
    End Sub

    Private Sub btnClearLast_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearLast_i.Click
        If barcodePending() Then Exit Sub
        theLabel_i = ""
        ' The dot counter is cleared together with the label, so the next dot pressed is accepted
        ' again.
        DotEntered_i = 0
        makeDouble_i()
    End Sub

    Private Sub money_i(ByVal ae As Double, ByVal sa As Double, ByVal other As Double)
        If barcodePending() Then Exit Sub
        ' Unlike mainMoney, only theLabel_i changes here; no separate amount variable is kept for
        ' the online order.
        theLabel_i = addMoney(theLabel_i, ae, sa, other)
        makeDouble_i()
    End Sub

    Private Sub btn5Dollars_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn5Dollars_i.Click
        money_i(5, 5, 5)
    End Sub

    Private Sub btn10Dollars_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn10Dollars_i.Click
        money_i(10, 10, 10)
    End Sub

    Private Sub btn20Dollars_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn20Dollars_i.Click
        ' This note adds 20 under ar-AE and other cultures but 50 under ar-SA, as btn50Dollars_i
        ' adds 100 under ar-SA.
        money_i(20, 50, 20)
    End Sub

    Private Sub btn50Dollars_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn50Dollars_i.Click
        money_i(50, 100, 50)
    End Sub

    Private Sub btn5Cents_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn5Cents_i.Click
        money_i(0.01, 0.05, 0.05)
    End Sub

    Private Sub btn10Cents_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn10Cents_i.Click
        money_i(0.05, 0.1, 0.1)
    End Sub

    Private Sub btn20Cents_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn20Cents_i.Click
        money_i(0.1, 0.25, 0.2)
    End Sub

    Private Sub btn50Cents_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn50Cents_i.Click
        money_i(0.25, 0.5, 0.5)
    End Sub

    Private Sub btn1Dollar_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn1Dollar_i.Click
        money_i(0.5, 1, 1)
    End Sub

    Private Sub btn2Dollars_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn2Dollars_i.Click
        money_i(1, 2, 2)
    End Sub

    ''' <summary>
    ''' Cash for the online order: the order is marked paid by cash, the drawer opens and the panel closes as paid.
    ''' </summary>
    Private Sub btnCash_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCash_i.Click
        If barcodePending() Then Exit Sub
        ' Call is needed because a Visual Basic statement cannot begin with New; the order of
        ' boxID is marked paid before the drawer opens and the panel closes.
        Call New DAO.OnlineOrdering.onlineOrderingDAOImpl().setOrderAsPaid(boxID, "Cash")
        Common.mainFunctions.opendrawer()
        ' doHidePayiTakeOut gets 1 here and 0 from the cancel handler below, so the paid and
        ' cancelled closes are told apart.
        doHidePayiTakeOut(1)
    End Sub

    Private Sub btnCancelPayTakeaway_i_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelPayTakeaway_i.Click
        If barcodePending() Then Exit Sub
        doHidePayiTakeOut(0)
    End Sub
#End Region

#Region "Till expenses"
    Private Sub keypad_TillExpenses_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_0_TillExpenses.Click, btn_1_TillExpenses.Click, btn_2_TillExpenses.Click, btn_3_TillExpenses.Click, btn_4_TillExpenses.Click, btn_5_TillExpenses.Click, btn_6_TillExpenses.Click, btn_7_TillExpenses.Click, btn_8_TillExpenses.Click, btn_9_TillExpenses.Click, btn_Dot_TillExpenses.Click
        If barcodePending() Then Exit Sub
        ' The till expense keypad shows keyIn's returned value directly as currency, while
        ' theLabel_TillExpenses and DotEntered_TillExpenses keep the raw text and dot count.
        lblAmount_TillExpenses.Text = String.Format("{0:C}", keyIn(theLabel_TillExpenses, DotEntered_TillExpenses, CType(sender, Button).Text))
    End Sub

    ''' <summary>
    ''' The on-screen keyboard of the expense note, as the other note keyboards.
    ''' </summary>
    Private Sub tillExpenseNote_KeyboardClick(ByVal sender As Object, ByVal e As EventArgs) Handles tillExpenseNote_Button1.Click, tillExpenseNote_Button3.Click, tillExpenseNote_Button4.Click, tillExpenseNote_Button5.Click, tillExpenseNote_Button6.Click, tillExpenseNote_Button7.Click, tillExpenseNote_Button8.Click, tillExpenseNote_Button9.Click, tillExpenseNote_Button10.Click, tillExpenseNote_Button11.Click, tillExpenseNote_Button12.Click, tillExpenseNote_Button13.Click, tillExpenseNote_Button14.Click, tillExpenseNote_Button15.Click, tillExpenseNote_Button16.Click, tillExpenseNote_Button17.Click, tillExpenseNote_Button18.Click, tillExpenseNote_Button19.Click, tillExpenseNote_Button20.Click, tillExpenseNote_Button21.Click, tillExpenseNote_Button22.Click, tillExpenseNote_Button23.Click, tillExpenseNote_Button24.Click, tillExpenseNote_Button25.Click, tillExpenseNote_Button26.Click, tillExpenseNote_Button27.Click, tillExpenseNote_Button28.Click, tillExpenseNote_Button31.Click, tillExpenseNote_Button32.Click, tillExpenseNote_Button33.Click, tillExpenseNote_Button34.Click, tillExpenseNote_Button35.Click, tillExpenseNote_Button36.Click, tillExpenseNote_Button37.Click, tillExpenseNote_Button38.Click, tillExpenseNote_Button39.Click, tillExpenseNote_Button40.Click, tillExpenseNote_Button41.Click, tillExpenseNote_Button43.Click
        If barcodePending() Then Exit Sub
        Dim key As String = CType(sender, Button).Text
        ' The Backspace caption includes the ampersand of its access key, so the comparison has to
        ' include it too.
        If key = "&Backspace" Then
            ' The empty check keeps Substring from being called with a length of -1 on an empty
            ' note.
            If t_notes_TillExpenses.Text <> "" Then t_notes_TillExpenses.Text = t_notes_TillExpenses.Text.Substring(0, t_notes_TillExpenses.Text.Length - 1)
        ElseIf key = "SPACE" Then
            t_notes_TillExpenses.Text &= " "
        Else
            t_notes_TillExpenses.Text &= key
        End If
        ' Focus goes back to the note box and the caret moves to its end, so typing on a real
        ' keyboard carries on after the on-screen keys.
        t_notes_TillExpenses.Select()
        t_notes_TillExpenses.SelectionStart = t_notes_TillExpenses.Text.Length
    End Sub

    Private Sub t_notes_TillExpenses_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles t_notes_TillExpenses.GotFocus
        ' The focused box turns blue (the colour also used for the level buttons) and turns grey
        ' again when it loses focus.
        t_notes_TillExpenses.BackColor = Color.FromArgb(0, 173, 238)
    End Sub

    Private Sub t_notes_TillExpenses_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles t_notes_TillExpenses.LostFocus
        t_notes_TillExpenses.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Records the expense (or wages) taken from the till by the staff member logged in.
    ''' </summary>
    Private Sub btnOK_TillExpenses_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK_TillExpenses.Click
        If barcodePending() Then Exit Sub
        ' An empty label or a lone dot counts as 0, which the next check rejects.
        Dim amount As Double = If(theLabel_TillExpenses = "" Or theLabel_TillExpenses = ".", 0, CDbl(theLabel_TillExpenses))
        ' A zero amount records nothing and leaves the panel open.
        If amount <= 0 Then Exit Sub
        Dim dao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        ' The expense is recorded against theStaffName with the note text, and the wages box is
        ' passed as 1 or 0.
        dao.insertTillExpense(theStaffName, t_notes_TillExpenses.Text, amount, If(chkWages_TillExpenses.Checked, 1, 0))
        doHideTillExpenses()
    End Sub

    Private Sub btnCloseTillExpenses_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseTillExpenses.Click
        If barcodePending() Then Exit Sub
        doHideTillExpenses()
    End Sub
#End Region

#Region "Till float"
    Private Sub tillFloatKeys_Click(ByVal sender As Object, ByVal e As EventArgs) Handles customer_Button1_TillFloat.Click, customer_Button31_TillFloat.Click, customer_Button32_TillFloat.Click, customer_Button33_TillFloat.Click, customer_Button34_TillFloat.Click, customer_Button35_TillFloat.Click, customer_Button36_TillFloat.Click, customer_Button37_TillFloat.Click, customer_Button38_TillFloat.Click, customer_Button39_TillFloat.Click
        If barcodePending() Then Exit Sub
        ' Keys are appended without any check; the text is only tested as a number when OK is
        ' pressed.
        t_float_TillFloat.Text &= CType(sender, Button).Text
    End Sub

    ''' <summary>
    ''' Clears the float typed so far.
    ''' </summary>
    Private Sub Button1_TillFloat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1_TillFloat.Click
        If barcodePending() Then Exit Sub
        t_float_TillFloat.Text = ""
    End Sub

    Private Sub t_float_TillFloat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles t_float_TillFloat.KeyPress
        If barcodePending() Then Exit Sub
        ' Keys typed on a physical keyboard are passed to checkIfNumberIsDouble with the event,
        ' unless a barcode is pending.
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub

    Private Sub t_float_TillFloat_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles t_float_TillFloat.GotFocus
        t_float_TillFloat.BackColor = Color.FromArgb(0, 173, 238)
        ' Selecting the whole text on focus lets the next entry replace the old float instead of
        ' being appended to it.
        t_float_TillFloat.SelectAll()
    End Sub

    Private Sub t_float_TillFloat_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles t_float_TillFloat.LostFocus
        t_float_TillFloat.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' The float counted into the till is kept as the registry value tillFloat, which the till
    ''' report starts from.
    ''' </summary>
    Private Sub btnOkTillFloat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOkTillFloat.Click
        If barcodePending() Then Exit Sub
        ' Text that is not numeric, such as an empty box, leaves the panel open and stores
        ' nothing.
        If Not IsNumeric(t_float_TillFloat.Text) Then Exit Sub
        Try
            ' The key is opened for writing under HKEY_LOCAL_MACHINE; if it is missing or cannot
            ' be written, the exception is swallowed and nothing is stored.
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            ' The float is written as the string form of the Double, which tillFloat later reads
            ' back with Val.
            key.SetValue("tillFloat", CStr(CDbl(t_float_TillFloat.Text)))
            key.Close()
        Catch ex As Exception
        End Try
        ' This runs after the Try block, so the panel closes whether or not the value was saved.
        doHideTillFloat()
    End Sub

    Private Sub btnCloseTillFloat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseTillFloat.Click
        If barcodePending() Then Exit Sub
        doHideTillFloat()
    End Sub
#End Region

#Region "Till report"
    Private Sub btnCloseTillReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseTillReport.Click
        If barcodePending() Then Exit Sub
        doHideTillReport()
    End Sub

    Private Sub tillReportOptions_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAdvanced_TillReport.CheckedChanged, chkAllReport_TillReport.CheckedChanged
        If barcodePending() Then Exit Sub
        ' Either check box changing reloads the report, so each option change is shown at once.
        doLoadTillReport()
    End Sub

    Private Sub btnPrintReport_TillReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintReport_TillReport.Click
        If barcodePending() Then Exit Sub
        printTillReportLines(1)
    End Sub

    Private Sub btnDetailed_TillReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDetailed_TillReport.Click
        If barcodePending() Then Exit Sub
        printTillReportLines(2)
    End Sub

    ''' <summary>
    ''' The till count: the float and the expected takings, to be checked against the drawer.
    ''' </summary>
    Private Sub btnHelpCount_TillReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelpCount_TillReport.Click
        If barcodePending() Then Exit Sub
        ' The count uses the basic report (first argument 0) and part 1, whatever the Advanced box
        ' shows.
        Dim lines As List(Of String) = Common.mainFunctions.printTillReport(0, tillFloat(), 1)
        ' All lines but the last two are kept as they are; this needs at least two lines, as
        ' GetRange throws for a negative count.
        Dim count As List(Of String) = lines.GetRange(0, lines.Count - 2)
        For Each row As String() In tillReportRows(lines)
            ' Each row from tillReportRows adds one line made of its first two fields joined by a
            ' space.
            count.Add(row(0) & " " & row(1))
        Next
        ' After joining with real line breaks, any literal backslash-r-backslash-n text in the
        ' lines is turned into a real line break too.
        frmInformation.lblInformation.Text = String.Join(vbCrLf, count.ToArray()).Replace("\r\n", vbCrLf)
        hideThenShow(1)
    End Sub

    Private Sub lnkOpenTables_TillReport_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkOpenTables_TillReport.LinkClicked
        If barcodePending() Then Exit Sub
        doHideTillReport()
        ' numberOfPeople is reset to 0 before the floor map is shown, the same step btnShowFloor
        ' takes.
        numberOfPeople = 0
        showFloorMap()
    End Sub

    ''' <summary>
    ''' Closes the session: the till report is printed, a new till session starts and the panel
    ''' closes.
    ''' </summary>
    Private Sub btnCloseSession_TillReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseSession_TillReport.Click
        If barcodePending() Then Exit Sub
        ' ShowDialog in printTillReportLines does not return until the print dialog is closed, so
        ' the report is handled before insertTill is called.
        printTillReportLines(1)
        Dim tillDao As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        tillDao.insertTill()
        doHideTillReport()
    End Sub

    Private Function tillFloat() As Double
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
            ' A missing value defaults to "0", and Val returns 0 for text that does not begin with
            ' a number.
            Dim value As Double = CDbl(Val(key.GetValue("tillFloat", "0")))
            key.Close()
            Return value
        Catch ex As Exception
            ' Any failure, such as a missing registry key, gives a float of 0 instead of an error.
            Return 0
        End Try
    End Function

    Private Sub printTillReportLines(ByVal partOneOrTwo As Integer)
        ' The Advanced box sets the first argument to 1 or 0; the stored float and the part number
        ' are passed on as given.
        printController.receiptToPrintTill = Common.mainFunctions.printTillReport(If(chkAdvanced_TillReport.Checked, 1, 0), tillFloat(), partOneOrTwo)
        ' Part 1 uses form number 8 and any other part uses 88.
        printController.formNumber = If(partOneOrTwo = 1, 8, 88)
        printController.ShowDialog()
    End Sub
#End Region

#Region "Dialog panels"
    Private Sub errorPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk_Error.Click, btnCancel_Error.Click
        doHideError()
    End Sub

    Private Sub btnCancelPayTakeaway_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelPayTakeaway.Click
        If barcodePending() Then Exit Sub
        doHidePayTakeaway()
    End Sub

    Private Sub inviteKeys_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Invite_0.Click, btn_Invite_1.Click, btn_Invite_2.Click, btn_Invite_3.Click, btn_Invite_4.Click, btn_Invite_5.Click, btn_Invite_6.Click, btn_Invite_7.Click, btn_Invite_8.Click, btn_Invite_9.Click
        If barcodePending() Then Exit Sub
        lblInviteError.Text = ""
        lblInviteNumber.Text &= CType(sender, Button).Text
    End Sub

    Private Sub btn_Invite_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Invite_Clear.Click
        If barcodePending() Then Exit Sub
        lblInviteNumber.Text = ""
    End Sub

    Private Sub btnCancelInviteSMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelInviteSMS.Click
        If barcodePending() Then Exit Sub
        doHideSMSInvite()
    End Sub

    Private Sub btnCancelSMSPro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelSMSPro.Click
        If barcodePending() Then Exit Sub
        doHideSMSPro()
    End Sub

    Private Sub btnOkayGotIt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOkayGotIt.Click
        ' Panels are shown and hidden by moving them: (5000, 5000) puts this one off screen.
        xPanel_Trial.Location = New Point(5000, 5000)
        showNumpad()
    End Sub
#End Region

#Region "Floor"
    Private Function levelTables() As Button()
        ' These 100 buttons run tbl1 to tbl50 and then tbl151 to tbl200; showLevel pairs them by
        ' position with the floor map cache, so the first cache entry drives tbl1 and the 51st
        ' drives tbl151.
        Return New Button() {tbl1, tbl2, tbl3, tbl4, tbl5, tbl6, tbl7, tbl8, tbl9, tbl10, tbl11, tbl12, tbl13, tbl14, tbl15, tbl16, tbl17, tbl18, tbl19, tbl20, tbl21, tbl22, tbl23, tbl24, tbl25, tbl26, tbl27, tbl28, tbl29, tbl30, tbl31, tbl32, tbl33, tbl34, tbl35, tbl36, tbl37, tbl38, tbl39, tbl40, tbl41, tbl42, tbl43, tbl44, tbl45, tbl46, tbl47, tbl48, tbl49, tbl50, tbl151, tbl152, tbl153, tbl154, tbl155, tbl156, tbl157, tbl158, tbl159, tbl160, tbl161, tbl162, tbl163, tbl164, tbl165, tbl166, tbl167, tbl168, tbl169, tbl170, tbl171, tbl172, tbl173, tbl174, tbl175, tbl176, tbl177, tbl178, tbl179, tbl180, tbl181, tbl182, tbl183, tbl184, tbl185, tbl186, tbl187, tbl188, tbl189, tbl190, tbl191, tbl192, tbl193, tbl194, tbl195, tbl196, tbl197, tbl198, tbl199, tbl200}
    End Function

    Private Function tabTables() As Button()
        ' The 50 buttons tbl101 to tbl150 are shown only for level 5.
        Return New Button() {tbl101, tbl102, tbl103, tbl104, tbl105, tbl106, tbl107, tbl108, tbl109, tbl110, tbl111, tbl112, tbl113, tbl114, tbl115, tbl116, tbl117, tbl118, tbl119, tbl120, tbl121, tbl122, tbl123, tbl124, tbl125, tbl126, tbl127, tbl128, tbl129, tbl130, tbl131, tbl132, tbl133, tbl134, tbl135, tbl136, tbl137, tbl138, tbl139, tbl140, tbl141, tbl142, tbl143, tbl144, tbl145, tbl146, tbl147, tbl148, tbl149, tbl150}
    End Function

    ''' <summary>
    ''' Shows the tables of one floor level (1-4, 6) at their stored places; 5 shows the tabs.
    ''' </summary>
    Private Sub showLevel(ByVal level As Integer)
        levelSelected = level
        Dim levels As Button() = {btn1, btn2, btn3, btn4, btn5, btn6}
        For Each b As Button In levels
            ' Every level button is reset to blue before the chosen one is marked red, so only one
            ' shows as selected.
            b.BackColor = Color.FromArgb(0, 173, 238)
        Next
        ' level must be 1 to 6; any other value makes levels(level - 1) throw.
        levels(level - 1).BackColor = Color.FromArgb(243, 73, 74)
        For Each b As Button In tabTables()
            ' The tab buttons are shown only on level 5 and hidden on every other level.
            b.Visible = (level = 5)
        Next
        If level = 5 Then
            populateTap()
            ' Level 5 returns before the loop below, so the level tables keep whatever visibility
            ' they had.
            Exit Sub
        End If
        Dim maps As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO) = New DAO.Cache.cacheDAOImpl().getFloorMapCache()
        Dim tables As Button() = levelTables()
        ' Only as many buttons as the cache has entries are set, up to 100; buttons past the
        ' cache's count keep their visibility, and entries past 100 are ignored.
        For i As Integer = 1 To Math.Min(maps.Count, 100)
            ' A table is shown only when its stored level matches; a table stored at exactly X 612
            ' and Y 602 stays hidden even on its own level.
            tables(i - 1).Visible = maps(i - 1).t_levelProperty = level And Not (maps(i - 1).theXProperty = 612 And maps(i - 1).theYProperty = 602)
        Next
    End Sub

    Private Sub levelButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click
        If barcodePending() Then Exit Sub
        ' The clicked button's place in the list gives the level, so btn1 gives 1 and btn6 gives
        ' 6.
        showLevel(Array.IndexOf(New Button() {btn1, btn2, btn3, btn4, btn5, btn6}, sender) + 1)
    End Sub

    Private Sub btnReservationUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReservationUp.Click
        If barcodePending() Then Exit Sub
        ' The scroll stops at the first row, and any upward move turns off the scroll-to-bottom
        ' flag.
        If dgReservations.FirstDisplayedScrollingRowIndex > 0 Then dgReservations.FirstDisplayedScrollingRowIndex -= 1
        alwaysScrollReservationsToBottom = 0
    End Sub

    Private Sub btnReservationDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReservationDown.Click
        If barcodePending() Then Exit Sub
        If dgReservations.FirstDisplayedScrollingRowIndex < dgReservations.RowCount - 1 Then dgReservations.FirstDisplayedScrollingRowIndex += 1
        ' The flag is set to 1 only once the last row is the first one shown: with 10 rows, moving
        ' from index 8 to 9 sets it to 1.
        alwaysScrollReservationsToBottom = If(dgReservations.FirstDisplayedScrollingRowIndex >= dgReservations.RowCount - 1, 1, 0)
    End Sub

    ''' <summary>
    ''' Shows or hides today's reservations beside the floor map.
    ''' </summary>
    Private Sub btnFloorMapDGVisible_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFloorMapDGVisible.Click
        If barcodePending() Then Exit Sub
        dgReservations.Visible = Not dgReservations.Visible
        ' The arrow buttons follow the grid's new visibility, so they are never shown without it.
        btnReservationUp.Visible = dgReservations.Visible
        btnReservationDown.Visible = dgReservations.Visible
    End Sub

    Private Sub btnOnlineOrdering_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOnlineOrdering.Click
        If barcodePending() Then Exit Sub
        doLoadOnlineOrdering()
    End Sub

    ''' <summary>
    ''' Back to the floor map from the order screen, as Escape does there.
    ''' </summary>
    Private Sub btnShowFloor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowFloor.Click
        If barcodePending() Then Exit Sub
        numberOfPeople = 0
        showFloorMap()
    End Sub

    Private Sub btnDisplayOrderItems_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplayOrderItems.Click
        If barcodePending() Then Exit Sub
        ' The button hides itself as the cart grid is shown in its place.
        btnDisplayOrderItems.Visible = False
        dgTableCart.Visible = True
    End Sub

#End Region

#Region "Start"
    Private Sub btnClocksApp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClocksApp.Click
        If barcodePending() Then Exit Sub
        showClocksApp()
    End Sub

    ''' <summary>
    ''' The back office; it opens on its own login (frmBack_Load).
    ''' </summary>
    Private Sub btnBackoffice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackoffice.Click
        If barcodePending() Then Exit Sub
        frmBack.Show()
        ' Activate is called after Show so that a back office window already open is brought to
        ' the front as well.
        frmBack.Activate()
    End Sub

    Private Sub t_appID_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles t_appID.GotFocus
        t_appID.BackColor = Color.FromArgb(0, 173, 238)
        ' Selecting all on focus lets a new ID replace the old one.
        t_appID.SelectAll()
    End Sub

    Private Sub lnkBuyNow_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkBuyNow.LinkClicked
        showAddDays()
    End Sub
#End Region

#Region "Remaining panels"
    ''' <summary>
    ''' Same flow as btn_recall_pro_4_Click, for the invoice number held in the button's Name.
    ''' </summary>
    Private Sub btn_recall_pro_1to3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_recall_pro_1.Click, btn_recall_pro_2.Click, btn_recall_pro_3.Click
        If barcodePending() Then Exit Sub
        ' The invoice number is the button's Name, not its caption.
        Dim invoice As String = CType(sender, Button).Name
        frmError.lblError.Text = "You are about to re-open Invoice#: " & invoice & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        ' The recall panel is disabled while the modal confirmation is shown and enabled again
        ' after it closes.
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True
        ' A returnClick of 2 leaves without reopening the invoice or refreshing the list.
        If frmError.returnClick = 2 Then Exit Sub
        Dim tmp As New orderDAOImpl()
        tmp.reOpenInvoice(invoice)
        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' The other pizza sizes, as rd1 and rd2: the size price joins the extra charges while checked.
    ''' </summary>
    Private Sub pizzaSize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rd3_CustomPizza.CheckedChanged, rd4_CustomPizza.CheckedChanged, rd6_CustomPizza.CheckedChanged, rd7_CustomPizza.CheckedChanged, rd8_CustomPizza.CheckedChanged, rd9_CustomPizza.CheckedChanged, rd10_CustomPizza.CheckedChanged
        ' The result is ignored, so the size change below still runs while a barcode is pending.
        barcodePending()
        Dim rd As RadioButton = CType(sender, RadioButton)
        If rd.Text.Contains("($") And rd.Text.Contains(").") Then
            ' The price is the text between "($" and ")."; for "Large ($12.50)." that is "12.50",
            ' which becomes 12.5.
            Dim pizzaPrice As Double = rd.Text.Substring(rd.Text.IndexOf("($") + 2, (rd.Text.IndexOf(").") - (rd.Text.IndexOf("($") + 2)))
            If rd.Checked = True Then
                lblHalf_CustomPizza.Text = String.Format("{0:C}", 0)
                ' CheckedChanged fires for both the size turned off and the size turned on, so
                ' moving between sizes subtracts the old price and adds the new one.
                lblExtraCharges_CustomPizza.Text += pizzaPrice
            Else
                lblExtraCharges_CustomPizza.Text -= pizzaPrice
            End If
        End If
        Try
            ' The running total is put back into currency form; if the text cannot be read as a
            ' number, it is left as it is.
            lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The line editor's keyboard writes to the box entered last: "1" the price, "2" the notes.
    ''' </summary>
    Private Sub customize_t_product_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles customize_t_product.Enter, customize_t_product.Click
        If barcodePending() Then Exit Sub
        ' Clicking the box also sets the flag, so the keyboard goes back to the notes even when
        ' the box already has focus.
        str = "2"
    End Sub

    Private Sub customize_t_sellingPrice_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles customize_t_sellingPrice.Enter
        If barcodePending() Then Exit Sub
        str = "1"
    End Sub

    Private Sub timesPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTimes_Exit.Click, btnCancel.Click
        ' Both the exit and cancel buttons only move the times panel off screen.
        xPanel_Times.Location = New Point(5000, 5000)
    End Sub

    Private Sub btnGiftVoucher2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGiftVoucher2.Click
        btnVoucher_Click(sender, e)
    End Sub

    Private Sub btnPayTakeaway_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPayTakeaway.Click
        If barcodePending() Then Exit Sub
        ' The amount is formatted before the main panel is disabled and the pay panel is moved
        ' into view at (147, 68).
        makeDouble()
        xPanel_Main.Enabled = False
        xPanel_PayTakeaway.Location = New Point(147, 68)
    End Sub

    Private Sub btnWastage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWastage.Click
        If barcodePending() Then Exit Sub
        ' The pay panel is closed before doWaste is called.
        doHidePayTakeaway()
        doWaste()
    End Sub

    ''' <summary>
    ''' Sends the table's order to the kitchen; once printed, the table reopens on its payment.
    ''' </summary>
    Private Sub btnSendThenPay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendThenPay.Click
        If barcodePending() Then Exit Sub
        ' The flag is set before btnAccount_Click is called, so it is already 1 when that handler
        ' runs.
        sendOrderThenPay = 1
        btnAccount_Click(sender, e)
    End Sub
#End Region

End Class
