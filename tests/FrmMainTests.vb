Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class FrmMainTests

    <Fact>
    Public Sub StartsOnTheLoginScreenAndLogsInToTheFloor()
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\POS Inc.")
        Dim address As String = key.GetValue("serverIP")
        If address = "." Then address = Environment.MachineName
        key.Close()
        Dim main = startProgram()
        Assert.Equal("Data Source=" & address & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>", JALRATIX.Common.Constants.dbConnectionString)
        Assert.True(control(main, "Panel1_Login_New").Location.X < 5000)

        login(main, "1234")
        Assert.Equal("Admin", JALRATIX.frmMain.theStaffName)
        Assert.True(control(main, "xPanel_Floor").Visible)
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "Panel1_Login_New").Location)
        main.Dispose()
    End Sub

    ''' <summary>
    ''' The table and covers handlers find the pressed button by its focus, as a touch gives it.
    ''' </summary>
    Private Shared Sub touch(ByVal form As Form, ByVal name As String)
        Dim c As Control = control(form, name)
        For k As Integer = 1 To 40
            form.Activate()
            c.Focus()
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            If c.Focused Then Exit For
        Next
        Assert.True(c.Focused, name & " takes no focus")
        click(form, name)
    End Sub

    <Fact>
    Public Sub TakesATableOrderAndATillExpense()
        Dim main = startProgram()
        login(main, "1234")

        ' The floor's refresh (Timer2) paints the free tables grey; until then a table counts as taken.
        For k As Integer = 1 To 200
            If control(main, "tbl2").BackColor = Drawing.Color.FromArgb(51, 51, 51) Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        ' A free table asks for covers; a covers preset opens the order screen for that table,
        ' where a product button puts the category's first product in the cart.
        touch(main, "tbl2")
        Assert.True(control(main, "xPanel_covers").Location.X < 5000, "covers")
        touch(main, "btn_2_covers")
        Assert.True(control(main, "xPanel_Main").Visible, "order screen")
        Assert.Equal("TABLE: 2", control(main, "btnSelectTable").Text)
        click(main, "btn_pro_1")
        Assert.Equal("Coffee", JALRATIX.frmMain.cartDTO(0).t_productProperty)
        Assert.Equal(String.Format("{0:C}", 4.5), control(main, "lblTotal").Text)

        ' A scanner types "~", the code and Enter: the seed's product with that barcode joins the cart.
        For Each key As Char In "~9300001" & Chr(13)
            main.me_KeyPress(main, New KeyPressEventArgs(key))
        Next
        Assert.Equal("Cola", JALRATIX.frmMain.cartDTO(1).t_productProperty)
        click(main, "btnOkInformation")

        ' The till-expense keypad and note keyboard, then OK records the expense.
        click(main, "btnTillExpenses_Main", "btn_1_TillExpenses", "btn_2_TillExpenses", "btn_Dot_TillExpenses", "btn_7_TillExpenses")
        Assert.Equal(String.Format("{0:C}", 12.7), control(main, "lblAmount_TillExpenses").Text)
        click(main, "tillExpenseNote_Button13", "tillExpenseNote_Button22")
        click(main, "btnOK_TillExpenses")
        Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_TillExpenses").Location)
        Using conn As New Data.SqlClient.SqlConnection(JALRATIX.Common.Constants.dbConnectionString)
            conn.Open()
            Assert.Equal("WA", CStr(New Data.SqlClient.SqlCommand("select t_notes from tillExpenses where t_total = 12.7", conn).ExecuteScalar()))
        End Using
        main.Dispose()
    End Sub

End Class
