Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Till float"
    Private Sub btnTillFloat_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTillFloat_Main.Click
        doLoadTillFloat()
    End Sub

    Public Sub doLoadTillFloat()
        t_float_TillFloat.Text = ""
        lblCurrency.Text = New Globalization.CultureInfo(defaultCulture, False).NumberFormat.CurrencySymbol
        xPanel_TillFloat.Location = New Point(15, 20)
        xPanel_TillFloat.BringToFront()
    End Sub

    Private Sub tillFloatDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customer_Button1_TillFloat.Click, customer_Button31_TillFloat.Click, customer_Button32_TillFloat.Click, customer_Button33_TillFloat.Click, customer_Button34_TillFloat.Click, customer_Button35_TillFloat.Click, customer_Button36_TillFloat.Click, customer_Button37_TillFloat.Click, customer_Button38_TillFloat.Click, customer_Button39_TillFloat.Click, Button1_TillFloat.Click
        t_float_TillFloat.Text &= CType(sender, Button).Text
    End Sub

    ''' <summary>
    ''' The float is kept in the registry value tillFloat, which the till report reads.
    ''' </summary>
    Private Sub btnOkTillFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkTillFloat.Click
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
        key.SetValue("tillFloat", Val(t_float_TillFloat.Text).ToString(Globalization.CultureInfo.InvariantCulture))
        key.Close()
        doHideTillFloat()
    End Sub

    Private Sub btnCloseTillFloat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTillFloat.Click
        doHideTillFloat()
    End Sub
#End Region

#Region "Till expenses"
    Private Sub tillExpensesDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0_TillExpenses.Click, btn_1_TillExpenses.Click, btn_2_TillExpenses.Click, btn_3_TillExpenses.Click, btn_4_TillExpenses.Click, btn_5_TillExpenses.Click, btn_6_TillExpenses.Click, btn_7_TillExpenses.Click, btn_8_TillExpenses.Click, btn_9_TillExpenses.Click, btn_Dot_TillExpenses.Click
        If sender Is btn_Dot_TillExpenses Then
            DotEntered_TillExpenses += 1
            If DotEntered_TillExpenses > 1 Then Exit Sub
        End If
        theLabel_TillExpenses &= CType(sender, Button).Text
        lblAmount_TillExpenses.Text = String.Format("{0:C}", Val(theLabel_TillExpenses))
    End Sub

    Private Sub tillExpenseNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tillExpenseNote_Button1.Click, tillExpenseNote_Button3.Click, tillExpenseNote_Button4.Click, tillExpenseNote_Button5.Click, tillExpenseNote_Button6.Click, tillExpenseNote_Button7.Click, tillExpenseNote_Button8.Click, tillExpenseNote_Button9.Click, tillExpenseNote_Button10.Click, tillExpenseNote_Button11.Click, tillExpenseNote_Button12.Click, tillExpenseNote_Button13.Click, tillExpenseNote_Button14.Click, tillExpenseNote_Button15.Click, tillExpenseNote_Button16.Click, tillExpenseNote_Button17.Click, tillExpenseNote_Button18.Click, tillExpenseNote_Button19.Click, tillExpenseNote_Button20.Click, tillExpenseNote_Button21.Click, tillExpenseNote_Button22.Click, tillExpenseNote_Button23.Click, tillExpenseNote_Button24.Click, tillExpenseNote_Button25.Click, tillExpenseNote_Button26.Click, tillExpenseNote_Button27.Click, tillExpenseNote_Button28.Click, tillExpenseNote_Button31.Click, tillExpenseNote_Button32.Click, tillExpenseNote_Button33.Click, tillExpenseNote_Button34.Click, tillExpenseNote_Button35.Click, tillExpenseNote_Button36.Click, tillExpenseNote_Button37.Click, tillExpenseNote_Button38.Click, tillExpenseNote_Button39.Click, tillExpenseNote_Button40.Click, tillExpenseNote_Button41.Click, tillExpenseNote_Button43.Click
        Dim key As String = CType(sender, Button).Text
        If sender Is tillExpenseNote_Button41 Then
            If t_notes_TillExpenses.Text <> "" Then t_notes_TillExpenses.Text = t_notes_TillExpenses.Text.Substring(0, t_notes_TillExpenses.Text.Length - 1)
        ElseIf sender Is tillExpenseNote_Button40 Then
            t_notes_TillExpenses.Text &= " "
        Else
            t_notes_TillExpenses.Text &= key
        End If
    End Sub

    Private Sub btnOK_TillExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_TillExpenses.Click
        If Val(theLabel_TillExpenses) > 0 Then
            Dim tillDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            tillDAO.insertTillExpense(theStaffName, t_notes_TillExpenses.Text, Val(theLabel_TillExpenses), If(chkWages_TillExpenses.Checked, 1, 0))
        End If
        doHideTillExpenses()
    End Sub

    Private Sub btnCloseTillExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTillExpenses.Click
        doHideTillExpenses()
    End Sub
#End Region

#Region "Till report"
    ''' <summary>
    ''' The report of the session in the grid: one row per line, label and amount (part 1, or the
    ''' general part 2 when detailed; both parts with All Report).
    ''' </summary>
    Public Sub showTillReport(ByVal partOneOrTwo As Integer)
        Dim table As New DataTable
        table.Columns.Add("Till Report")
        table.Columns.Add("Amount")
        For Each part As Integer In If(chkAllReport_TillReport.Checked, New Integer() {1, 2}, New Integer() {partOneOrTwo})
            Dim lines As List(Of String) = mainFunctions.printTillReport(If(chkAdvanced_TillReport.Checked, 1, 0), tillFloat(), part)
            Dim amounts() As String = lines(lines.Count - 2).Split(New String() {"\r\n"}, StringSplitOptions.None)
            Dim labels() As String = lines(lines.Count - 1).Split(New String() {"\r\n"}, StringSplitOptions.None)
            For i As Integer = 0 To labels.Length - 1
                table.Rows.Add(labels(i), If(i < amounts.Length, amounts(i), ""))
            Next
        Next
        dgSales_TillReport.DataSource = table
    End Sub

    Private Function tillFloat() As Double
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
        tillFloat = Val(key.GetValue("tillFloat", "0"))
        key.Close()
    End Function

    Private Sub btnDetailed_TillReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailed_TillReport.Click
        showTillReport(2)
    End Sub

    Private Sub chkTillReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvanced_TillReport.CheckedChanged, chkAllReport_TillReport.CheckedChanged
        showTillReport(1)
    End Sub

    ''' <summary>
    ''' Prints the till balance slip through printController: the takings (form 8), then the
    ''' general information (form 88).
    ''' </summary>
    Private Sub btnPrintReport_TillReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport_TillReport.Click
        printController.receiptToPrintTill = mainFunctions.printTillReport(If(chkAdvanced_TillReport.Checked, 1, 0), tillFloat(), 1)
        printController.formNumber = 8
        printController.ShowDialog()
        printController.receiptToPrintTill = mainFunctions.printTillReport(0, tillFloat(), 2)
        printController.formNumber = 88
        printController.ShowDialog()
    End Sub

    Private Sub btnCloseTillReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTillReport.Click
        doHideTillReport()
    End Sub

    Private Sub lnkOpenTables_TillReport_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkOpenTables_TillReport.LinkClicked
        doHideTillReport()
        showFloorMap()
    End Sub
#End Region

#Region "Open till"
    Private Sub btnOpenTill_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenTill_Main.Click
        doLoadOpenTill()
        xPanel_OpenTill.BringToFront()
    End Sub
#End Region

End Class
