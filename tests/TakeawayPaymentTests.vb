Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' Closes each modal dialog the program opens (change, error) and keeps its message.
''' </summary>
Public Class DialogCloser
    Implements IDisposable
    ''' <summary>
    ''' Label text of each modal form closed, in the order found; tests read the last entry or
    ''' search all of them.
    ''' </summary>
    Public ReadOnly messages As New List(Of String)
    Private ReadOnly timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler timer.Tick, Sub()
                                   ' ToList copies OpenForms first, because closing a form while
                                   ' enumerating the live collection would change it mid-loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal Then
                                           ' Collects Label text from the form's top-level
                                           ' controls and their direct children only, joined by
                                           ' spaces; labels nested deeper are left out.
                                           messages.Add(String.Join(" ", f.Controls.OfType(Of Control).SelectMany(Function(c) c.Controls.OfType(Of Control).Concat({c})).OfType(Of Label).Select(Function(l) l.Text)))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Pumps messages until the test is met or 20 s have passed.</summary>
    Public Sub waitFor(ByVal test As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(20)
        ' Unlike the shared waitFor in StartLoginTests this returns nothing, so callers assert
        ' separately after it.
        While Not test() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops the closer, so dialogs opened after this stay open.
        timer.Dispose()
    End Sub
End Class

Public Class TakeawayPaymentTests

    Private Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub PaysTakeawaysByCashWithChangeAndByCardThenPrintsAndStartsTheNextOrder()
        ' A unique spool folder per run goes through JALRATIX_SPOOL before the program starts, so
        ' only this test's print jobs are read back.
        Dim spool As String = Path.Combine(Path.GetTempPath(), "JALRATIX-spool-pay-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("JALRATIX_SPOOL", spool)
        Dim main = startProgram()
        login(main, "1234")
        Constants.optionsDTO.alwaysPrintProperty = 1
        Constants.optionsDTO.T_printerNameProperty = "Kitchen"
        Using dialogs As New DialogCloser
            click(main, "btnGetTakeaway")
            click(main, "btn_show_pay", "btnCash")
            ' Paying cash with an empty cart must be refused with an 'at least' message.
            Assert.Contains("at least", control(main, "lblInformation").Text)

            main.updateCart(3, "", 0)
            main.updateCart(3, "", 0)
            main.updateCart(1, "", 0)
            ' Two of item 3 and one of item 1. The receipt asserts below show two $15.00 burgers
            ' plus a $4.50 coffee, giving 34.5.
            Assert.Equal(34.5, JALRATIX.frmMain.orderTotal)
            ' Tendering $1 is below the total, so the refusal names the $34.50 minimum.
            click(main, "btn_show_pay", "btn_1", "btnCash")
            Assert.Contains("greater than or equal to: $34.50", dialogs.messages.Last())

            ' isnull gives 0 on an empty orders table, so the new order id can still be compared.
            Dim lastOrder As Integer = CInt(scalar("select isnull(max(t_orderID),0) from orders"))
            ' Tendering 50 leaves change of 50 − 34.50 = $15.50, which waitFor looks for among the
            ' closed dialogs.
            click(main, "btn_show_pay", "btn_5", "btn_0", "btnCash")
            dialogs.waitFor(Function() dialogs.messages.Any(Function(m) m.Contains("$15.50")))
            Dim cashOrder As Integer = CInt(scalar("select max(t_orderID) from orders"))
            Assert.True(cashOrder > lastOrder)
            Assert.Equal(50.0, CDbl(scalar("select t_given from orders where t_orderID = " & cashOrder)))
            Assert.Equal(String.Format("{0:C}", 34.5), control(main, "lblLastOrderTotal").Text)
            Assert.Equal("Cash 34.5", scalar("select t_paymentMethod + ' ' + cast(t_paid as nvarchar(20)) from payments where t_orderID = " & cashOrder))
            ' Three items in all: two burgers and one coffee.
            Assert.Equal(3, CInt(scalar("select sum(t_qana) from orderItems where t_orderID = " & cashOrder)))
            ' ExecuteScalar keeps only the first grouped row, so this checks that the burgers
            ' reached kitchen monitor 0 as one line totalling 2.
            Assert.Equal("BURGER 2", scalar("select upper(t_item) + ' ' + cast(cast(sum(t_qty) as int) as nvarchar(9)) from kitchenMonitor where t_monitor = 0 and t_orderID = " & cashOrder & " group by t_item"))
            Assert.Empty(JALRATIX.frmMain.cartDTO)

            ' Reads each job with a one-byte-per-character encoding, so every byte stays a single
            ' character for the exact comparison below.
            Dim jobs As String() = Directory.GetFiles(spool).Select(Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591))).ToArray()
            Assert.Contains(jobs, Function(j) j.Contains("1x Coffee  $4.50") And j.Contains("TOTAL (inc GST): $34.50") And j.Contains("Change Due: $15.50"))
            Assert.Contains(jobs, Function(j) j.Contains("2X BURGER") And j.Contains("(1 OF 1)") And Not j.Contains("COFFEE"))
            ' One job must equal this exact byte sequence and contain nothing more.
            Assert.Contains(jobs, Function(j) j = Chr(27) & "p" & ChrW(0) & Chr(25) & ChrW(250))

            ' Job files are prefixed with their printer name, so after the switch the label lands
            ' in 'ZEBRA Labels_*' and the receipt in 'Default_*'.
            Constants.optionsDTO.T_printerNameProperty = "ZEBRA Labels"
            Constants.optionsDTO.isTyroProperty = 1
            main.updateCart(3, "", 0)
            click(main, "btn_show_pay", "btnEftpos")
            ' Completion is detected by a new order id appearing rather than by a dialog message.
            dialogs.waitFor(Function() CInt(scalar("select max(t_orderID) from orders")) > cashOrder)
            Dim cardOrder As Integer = CInt(scalar("select max(t_orderID) from orders"))
            Assert.Contains(Directory.GetFiles(spool, "ZEBRA Labels_*"), Function(f) File.ReadAllText(f).Contains("1* Burger"))
            Assert.Contains(Directory.GetFiles(spool, "Default_*"), Function(f) File.ReadAllText(f).Contains("Eftpos: $15.00") And File.ReadAllText(f).Contains("PURCHASE  AUD 15.00"))
            Assert.Equal("Eftpos 15.0", scalar("select t_paymentMethod + ' ' + cast(t_paid as nvarchar(20)) from payments where t_orderID = " & cardOrder))
        End Using
        ' These options are shared through Constants, so they are reset before other tests run.
        Constants.optionsDTO.T_printerNameProperty = ""
        Constants.optionsDTO.isTyroProperty = 0
        main.Dispose()
    End Sub

End Class
