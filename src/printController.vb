' Shows or prints Crystal Reports documents, chosen by the shared formNumber field when the form
' loads. Callers first fill the shared list or strings a branch reads, set formNumber, and then
' open the form. The Load handler binds that data to a report class, writes text objects and
' formula fields from the first element, and then does one of two things. Some branches leave the
' report in the viewer; others send it to a printer named in the shared options object and close
' the form. Escape closes the form at any time.
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Ingredients
Imports Consts = JALRATIX.Common.Constants

''' <summary>
''' All state lives in Shared fields. A value set for one print stays until overwritten and is read
''' by every later instance of the form.
''' </summary>
Public Class printController
    Inherits Form

    ''' <summary>
    ''' Receipt rows for formNumber 1. Element 0 supplies the item text, prices, subtotal, notes and
    ''' docket text. If the list is empty, the branch stops at the first formula and its outer Catch
    ''' swallows the error.
    ''' </summary>
    Public Shared receiptToPrint As New List(Of printOrderSmallDTO)
    ''' <summary>
    ''' Docket rows for formNumber 9, 11, 12, 14 and 17. Those branches print only when element 0
    ''' exists and has non-empty TheLineProperty, and they close the form either way.
    ''' </summary>
    Public Shared receiptToPrintNetwork As New List(Of printOrderSmallDTO)

    ''' <summary>
    ''' Rows for the stock report (formNumber 4).
    ''' </summary>
    Public Shared stockDTO As New List(Of printStockReportDTO)
    ''' <summary>
    ''' Anchor for the three month headers of the stock report. Left at Nothing it is the minimum
    ''' Date, so AddMonths(-3) throws, and branch 4 has no Try to catch it.
    ''' </summary>
    Public Shared stockFromDate As Date = Nothing

    ''' <summary>
    ''' Shared by the sales report (formNumber 5) and the customer report (formNumber 15).
    ''' </summary>
    Public Shared saleDTO As New List(Of printSalesReportDTO)

    ''' <summary>
    ''' Rows for the payment type report (formNumber 10).
    ''' </summary>
    Public Shared paymentTypeDTO As New List(Of printPaymentTypeReportDTO)
    Public Shared printDTO As New List(Of printTillBalanceDTO)

    ''' <summary>
    ''' Read only by branch 14, where values 2 to 8 pick a configured printer and any other value
    ''' keeps the report's own printer setting.
    ''' </summary>
    Public Shared printerID As Integer = 0

    ''' <summary>
    ''' Selects the Load branch. Values with no branch, such as 2 or 3, leave the form empty.
    ''' </summary>
    Public Shared formNumber As Integer
    Public Shared orderID As Integer
    ''' <summary>
    ''' Till balance lines for formNumber 8 and 88, which need at least eight entries. Entries 0 to
    ''' 5 fill text objects txt0 to txt5, entry 6 fills formula 1, and entry 7 fills formula 0.
    ''' </summary>
    Public Shared receiptToPrintTill As New List(Of String)
    ''' <summary>
    ''' Rows for the chefs report (formNumber 16).
    ''' </summary>
    Public Shared chefsReport As New List(Of chefReportDTO)

    ''' <summary>
    ''' Read only by branch 9: 1 selects the bar printer, 2 the pizza printer, and anything else the
    ''' main printer.
    ''' </summary>
    Public Shared printerIDForAway As Integer

    ''' <summary>
    ''' Character 27 is Escape. Marking it handled stops further processing of the key before the
    ''' form closes.
    ''' </summary>
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        Dim key As Char = e.KeyChar

        If (key = Chr(27)) Then ''escape key
            e.Handled = True
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Walks every character and counts exact, case-sensitive matches, so "a,b,c" with ',' gives 2.
    ''' An empty string gives 0, and a Nothing string throws when the For Each starts.
    ''' </summary>
    Public Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Dim cnt As Integer = 0
        For Each c As Char In value
            If c = ch Then
                cnt += 1
            End If
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Runs one branch chosen by formNumber. cryRpt is used only by branches 8 and 88, which load a
    ''' report file from disk instead of a compiled report class.
    ''' </summary>
    Private Sub printController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        If formNumber = 1 Then
            Try
                ' ToUpper makes the business name match case-insensitive. For the four listed
                ' names, any note without "TABLE: " is replaced with "T/A Order", which then sends
                ' the customer number step below into its takeaway path.
                If Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("MONKEY MANIA") Then
                    Try
                        ' The inner Try swallows an empty list or a Nothing note, so only the
                        ' rewrite is skipped.
                        If receiptToPrint(0).T_notesProperty.Contains("TABLE: ") = False Then
                            receiptToPrint(0).T_notesProperty = "T/A Order"
                        End If
                    Catch ex As Exception
                    End Try

                End If
                Dim pr As New printOrderSmall
                pr.SetDataSource(receiptToPrint)
                ' The viewer gets the report before its formulas are edited. The edits are made on
                ' the same object, so they still show when the viewer renders.
                CrystalReportViewer1.ReportSource = pr

                Dim tx2 As CrystalDecisions.CrystalReports.Engine.TextObject
                tx2 = pr.ReportDefinition.ReportObjects("txt7")
                ' FormulaFields are addressed by position. The value is wrapped as a single-quoted
                ' formula string. Since VB strings have no escapes, only the literal text
                ' backslash-r-backslash-n is split, so "A\r\nB" becomes 'A' + chr(10) + 'B'.
                pr.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrint(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"

                Dim tx4 As CrystalDecisions.CrystalReports.Engine.TextObject
                tx4 = pr.ReportDefinition.ReportObjects("txt15")
                ' Single quotes are doubled before wrapping, so "Chef's Special" becomes 'Chef''s
                ' Special' and cannot end the formula string early.
                pr.DataDefinition.FormulaFields.Item(0).Text = "'" & receiptToPrint(0).TheLinePriceProperty.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") & "'"

                Dim tx5 As CrystalDecisions.CrystalReports.Engine.TextObject
                tx5 = pr.ReportDefinition.ReportObjects("Text3")
                ' The subtotal is joined into the formula string unchanged.
                pr.DataDefinition.FormulaFields.Item(5).Text = "'Subtotal: " & receiptToPrint(0).t_subtotalProperty & "'"

                Dim creditedToString As String = String.Empty
                ' One business name gets an empty credit line. Every other business gets a fixed
                ' credit text, and the culture "ar-SA" selects a different text.
                If Consts.invoiceDTO.t_businessNameProperty.ToString.ToUpper.Contains("CALLAVIA") Then
                    creditedToString = ""
                Else
                    creditedToString = "POS System by www.possupplier.example"
                    If Consts.defaultCulture = "ar-SA" Then
                        creditedToString = "النظام من خلال http://www.posreseller.example"
                    End If

                End If
                Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                tx6 = pr.ReportDefinition.ReportObjects("Text1")
                pr.DataDefinition.FormulaFields.Item(3).Text = "'" & creditedToString.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") & "'"

                Dim customerNum As String = ""

                Try

                    ' Only notes marked as takeaway, by the "TAKEAWAY: " prefix or the note set at
                    ' the top of this branch, produce a customer number.
                    If receiptToPrint(0).T_notesProperty.Contains("TAKEAWAY: ") Or receiptToPrint(0).T_notesProperty.Contains("T/A Order") Then

                        If Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Or Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("MONKEY MANIA") Then
                            Try
                                ' The four listed businesses print the customer name line as is,
                                ' and an error reading it leaves customerNum empty.
                                customerNum = receiptToPrint(0).t_customerNameTopLineProperty
                            Catch ex As Exception

                            End Try

                        Else
                            ' Takes the two characters at indexes 11 and 12 of the trimmed note.
                            ' For "TAKEAWAY: X12" that gives "#12". A note shorter than 13
                            ' characters, such as "T/A Order", throws, and the Catch below takes
                            ' over.
                            customerNum = "#" & receiptToPrint(0).T_notesProperty.Trim.Substring(11, 2)
                        End If

                    End If



                    ' Formula 4 is changed only when there is a number. Otherwise the report keeps
                    ' the formula stored in its definition.
                    If customerNum <> "" Then

                        Dim tx8 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx8 = pr.ReportDefinition.ReportObjects("Text2")

                        pr.DataDefinition.FormulaFields.Item(4).Text = "'" & customerNum.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") & "'"

                    End If
                Catch ex As Exception
                    ' Writes whatever customerNum held when the error occurred, which is an empty
                    ' string if the Substring call failed.
                    pr.DataDefinition.FormulaFields.Item(4).Text = "'" & customerNum.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") & "'"

                End Try

                ' The docket block has its own Try, so a missing object or Nothing docket text
                ' leaves the formulas already set intact.
                Try
                    Dim tx00 As CrystalDecisions.CrystalReports.Engine.FieldObject
                    tx00 = pr.ReportDefinition.ReportObjects("t_dockerOffer")
                    pr.DataDefinition.FormulaFields.Item(2).Text = "'" & receiptToPrint(0).t_docketInformationProperty.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") & "'"
                    ' A value of 0 hides the divider line and the docket field by shrinking them
                    ' to zero size instead of removing them.
                    If receiptToPrint(0).t_lineVisibleProperty = 0 Then
                        Dim ln As CrystalDecisions.CrystalReports.Engine.LineObject
                        ln = pr.ReportDefinition.ReportObjects.Item("Line1")
                        ln.Right = 0
                        tx00.Width = 0
                    End If
                Catch ex As Exception

                End Try

            Catch ex As Exception

            End Try

        ElseIf formNumber = 4 Then
            Dim pr As New stockReport
            pr.SetDataSource(stockDTO)
            CrystalReportViewer1.ReportSource = pr

            Dim tx2 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim tx3 As CrystalDecisions.CrystalReports.Engine.TextObject
            Dim tx4 As CrystalDecisions.CrystalReports.Engine.TextObject
            tx2 = pr.ReportDefinition.ReportObjects("Text22")
            tx3 = pr.ReportDefinition.ReportObjects("Text23")
            tx4 = pr.ReportDefinition.ReportObjects("Text24")

            ' The headers name the three months before the from date. A January date gives
            ' October, November and December of the previous year.
            Dim month1 As Date = stockFromDate.AddMonths(-3)
            Dim month2 As Date = stockFromDate.AddMonths(-2)
            Dim month3 As Date = stockFromDate.AddMonths(-1)

            ' Substring(2, 2) keeps the last two digits of a four-digit year. The True argument to
            ' MonthName asks for the abbreviated month name.
            tx2.Text = MonthName(Month(month1), True) & " " & Year(month1).ToString.Substring(2, 2)
            tx3.Text = MonthName(Month(month2), True) & " " & Year(month2).ToString.Substring(2, 2)
            tx4.Text = MonthName(Month(month3), True) & " " & Year(month3).ToString.Substring(2, 2)

        ElseIf formNumber = 5 Then
            Dim pr As New salesReport
            pr.SetDataSource(saleDTO)
            CrystalReportViewer1.ReportSource = pr
        ElseIf formNumber = 8 Then


            Try
                Dim reportPath As String = ""

                ' A relative path resolves against the current working directory, not the
                ' executable folder. The exception thrown below is caught by the outer Catch,
                ' so a missing file shows a message and leaves an empty form.
                reportPath = ".rpt/printTillBalance_Receipt_New.rpt"


                If Not System.IO.File.Exists(reportPath) Then
                    Throw New System.Exception("Unable to locate report file:" & vbCrLf & _
                        reportPath)
                End If

                ' Load opens the file already checked above. A load failure reaches the same outer
                ' Catch and message.
                cryRpt.Load(reportPath)

                ' Show or hide the Refresh Button
                CrystalReportViewer1.ShowRefreshButton = False
                CrystalReportViewer1.ShowCloseButton = False
                CrystalReportViewer1.ShowGroupTreeButton = False
                CrystalReportViewer1.ReportSource = cryRpt
                Dim ln0 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln0 = cryRpt.ReportDefinition.ReportObjects("txt0")
                ' Entries 0 to 5 go straight into text objects, and fewer than eight entries throw
                ' here or below into the outer Catch.
                ln0.Text = receiptToPrintTill(0)
                Dim ln00 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln00 = cryRpt.ReportDefinition.ReportObjects("txt1")
                ln00.Text = receiptToPrintTill(1)
                Dim ln1 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln1 = cryRpt.ReportDefinition.ReportObjects("txt2")
                ln1.Text = receiptToPrintTill(2)
                Dim ln2 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln2 = cryRpt.ReportDefinition.ReportObjects("txt3")
                ln2.Text = receiptToPrintTill(3)
                Dim ln3 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln3 = cryRpt.ReportDefinition.ReportObjects("txt4")
                ln3.Text = receiptToPrintTill(4)
                Dim ln4 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln4 = cryRpt.ReportDefinition.ReportObjects("txt5")
                ln4.Text = receiptToPrintTill(5)
                Dim ln5 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln5 = cryRpt.ReportDefinition.ReportObjects("txt6")
                cryRpt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintTill(6).Replace("\r\n", "' + chr(10) + '") & "'"

                Dim callaviaLine As String = String.Empty
                ' Entry 7 is joined into formula 0 without doubling quotes, unlike the receipt
                ' branch.
                callaviaLine = receiptToPrintTill(7)

                Dim ln6 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln6 = cryRpt.ReportDefinition.ReportObjects("txt7")
                cryRpt.DataDefinition.FormulaFields.Item(0).Text = "'" & callaviaLine.Replace("\r\n", "' + chr(10) + '") & "'"

                ' Mode 1 is set only when the business name, a specific cash drawer setting, and a
                ' server address without a comma all match. A failure reading any of them keeps
                ' mode 0.
                Dim cashDrawerMode As Integer = 0
                Try

                    If Consts.invoiceDTO.t_businessNameProperty.ToUpper.Contains("OLD BAR") Then
                        If Consts.optionsDTO.T_cashDrawerProperty = "OBT-POS-4" Then
                            If Consts.serverIP.Contains(",") = False Then
                                cashDrawerMode = 1
                            End If

                        End If
                    End If

                Catch ex As Exception
                    cashDrawerMode = 0
                End Try

                ' In mode 0 the balance prints and the form closes. In mode 1 nothing prints and
                ' the form stays open showing the report.
                If cashDrawerMode = 0 Then
                    ' Prints one uncollated copy, passing 0 and 5 as the start and end page
                    ' arguments.
                    cryRpt.PrintToPrinter(1, False, 0, 5)
                    Me.Close()
                End If

            Catch ex As Exception
                MessageBox.Show("Error while trying to print the till balance: " & ex.Message)
            End Try
        ElseIf formNumber = 88 Then
            Try
                Dim reportPath As String = ""

                ' Loads a different report file from branch 8, always prints, and has no cash
                ' drawer check.
                reportPath = ".rpt/printTillBalance_Receipt.rpt"


                If Not System.IO.File.Exists(reportPath) Then
                    Throw New System.Exception("Unable to locate report file:" & vbCrLf & _
                        reportPath)
                End If

                cryRpt.Load(reportPath)

                ' Show or hide the Refresh Button
                CrystalReportViewer1.ShowRefreshButton = False
                CrystalReportViewer1.ShowCloseButton = False
                CrystalReportViewer1.ShowGroupTreeButton = False
                CrystalReportViewer1.ReportSource = cryRpt
                Dim ln0 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln0 = cryRpt.ReportDefinition.ReportObjects("txt0")
                ln0.Text = receiptToPrintTill(0)
                Dim ln00 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln00 = cryRpt.ReportDefinition.ReportObjects("txt1")
                ln00.Text = receiptToPrintTill(1)
                Dim ln1 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln1 = cryRpt.ReportDefinition.ReportObjects("txt2")
                ln1.Text = receiptToPrintTill(2)
                Dim ln2 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln2 = cryRpt.ReportDefinition.ReportObjects("txt3")
                ln2.Text = receiptToPrintTill(3)
                Dim ln3 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln3 = cryRpt.ReportDefinition.ReportObjects("txt4")
                ln3.Text = receiptToPrintTill(4)
                Dim ln4 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln4 = cryRpt.ReportDefinition.ReportObjects("txt5")
                ln4.Text = receiptToPrintTill(5)
                Dim ln5 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln5 = cryRpt.ReportDefinition.ReportObjects("txt6")
                cryRpt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintTill(6).Replace("\r\n", "' + chr(10) + '") & "'"
                Dim ln6 As CrystalDecisions.CrystalReports.Engine.TextObject
                ln6 = cryRpt.ReportDefinition.ReportObjects("txt7")
                cryRpt.DataDefinition.FormulaFields.Item(0).Text = "'" & receiptToPrintTill(7).Replace("\r\n", "' + chr(10) + '") & "'"

                cryRpt.PrintToPrinter(1, False, 0, 5)
                Me.Close()

            Catch ex As Exception
                MessageBox.Show("Error while trying to print the till balance: " & ex.Message)
            End Try

        ElseIf formNumber = 9 Then

            Try
                ' Both conditions must hold for anything to print. An empty list or empty first
                ' line falls through to the Close below.
                If receiptToPrintNetwork.Count > 0 Then

                    If receiptToPrintNetwork(0).TheLineProperty <> "" Then

                        Dim pizzaReceipt As New printOrderSmallKitchen
                        pizzaReceipt.SetDataSource(receiptToPrintNetwork)
                        CrystalReportViewer1.ReportSource = pizzaReceipt

                        Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx6 = pizzaReceipt.ReportDefinition.ReportObjects("txt7")
                        pizzaReceipt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintNetwork(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"
                        Try

                            ' The printer name is set before PrintToPrinter. Passing 0 for both
                            ' page arguments sends the whole report.
                            If printerIDForAway = 1 Then
                                pizzaReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterBarProperty
                                pizzaReceipt.PrintToPrinter(1, False, 0, 0)
                            ElseIf printerIDForAway = 2 Then
                                pizzaReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterPizzaProperty
                                pizzaReceipt.PrintToPrinter(1, False, 0, 0)
                            Else
                                pizzaReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_printerNameProperty
                                pizzaReceipt.PrintToPrinter(1, False, 0, 0)
                            End If

                        Catch ex As Exception
                            ' A printing failure only shows this message, and the form still
                            ' closes below.
                            MessageBox.Show("Error while trying to print to your 2nd Printer: " & ex.Message & vbCrLf & vbCrLf & "Make sure that Printer: (" & Consts.optionsDTO.T_printerNameProperty & ") exists in your Control Panel and that its name is spelled correctly!")
                        End Try

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error while trying to print to your 2nd Printer (error 14222): " & ex.Message)
            End Try
            ' Closes whether or not printing succeeded, so this branch never leaves the viewer on
            ' screen.
            Me.Close()
        ElseIf formNumber = 10 Then
            ' Bound to paymentTypeDTO and left in the viewer without printing.
            Dim pr As New paymentTypeReport
            pr.SetDataSource(paymentTypeDTO)
            CrystalReportViewer1.ReportSource = pr
        ElseIf formNumber = 11 Then

            Try
                If receiptToPrintNetwork.Count > 0 Then

                    If receiptToPrintNetwork(0).TheLineProperty <> "" Then

                        Dim barReceipt As New printOrderSmallKitchen
                        barReceipt.SetDataSource(receiptToPrintNetwork)
                        CrystalReportViewer1.ReportSource = barReceipt

                        Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx6 = barReceipt.ReportDefinition.ReportObjects("txt7")
                        barReceipt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintNetwork(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"
                        Try

                            ' Always goes to the bar printer, with 0 and 2 as the page arguments.
                            barReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterBarProperty
                            barReceipt.PrintToPrinter(1, False, 0, 2)

                        Catch ex As Exception
                            MessageBox.Show("Error while trying to print to your 2nd Printer: " & ex.Message & vbCrLf & vbCrLf & "Make sure that Printer: (" & Consts.optionsDTO.T_printerNameProperty & ") exists in your Control Panel and that its name is spelled correctly!")
                        End Try

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error while trying to print to your 2nd Printer (error 14222): " & ex.Message)
            End Try
            Me.Close()
        ElseIf formNumber = 12 Then
            Try
                If receiptToPrintNetwork.Count > 0 Then

                    If receiptToPrintNetwork(0).TheLineProperty <> "" Then

                        Dim pizzaReceipt As New printOrderSmallKitchen
                        pizzaReceipt.SetDataSource(receiptToPrintNetwork)
                        CrystalReportViewer1.ReportSource = pizzaReceipt

                        Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx6 = pizzaReceipt.ReportDefinition.ReportObjects("txt7")
                        pizzaReceipt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintNetwork(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"
                        Try

                            ' Always goes to the pizza printer, with the same page arguments as
                            ' branch 11.
                            pizzaReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterPizzaProperty
                            pizzaReceipt.PrintToPrinter(1, False, 0, 2)

                        Catch ex As Exception
                            MessageBox.Show("Error while trying to print to your 2nd Printer: " & ex.Message & vbCrLf & vbCrLf & "Make sure that Printer: (" & Consts.optionsDTO.T_printerNameProperty & ") exists in your Control Panel and that its name is spelled correctly!")
                        End Try

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error while trying to print to your 2nd Printer (error 14222): " & ex.Message)
            End Try
            Me.Close()
        ElseIf formNumber = 14 Then
            Try
                If receiptToPrintNetwork.Count > 0 Then

                    If receiptToPrintNetwork(0).TheLineProperty <> "" Then

                        Dim tableReceipt As New printOrderSmallKitchen
                        tableReceipt.SetDataSource(receiptToPrintNetwork)
                        CrystalReportViewer1.ReportSource = tableReceipt

                        Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx6 = tableReceipt.ReportDefinition.ReportObjects("txt7")
                        tableReceipt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintNetwork(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"
                        Try


                            ' Values 2 to 8 map to the bar, pizza and lettered printers. Any other
                            ' value leaves PrintOptions.PrinterName as the report definition set
                            ' it.
                            If printerID = 2 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterBarProperty
                            ElseIf printerID = 3 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterPizzaProperty
                            ElseIf printerID = 4 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.t_printerAProperty
                            ElseIf printerID = 5 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.t_printerBProperty
                            ElseIf printerID = 6 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.t_printerCProperty
                            ElseIf printerID = 7 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.t_printerDProperty
                            ElseIf printerID = 8 Then
                                tableReceipt.PrintOptions.PrinterName = Consts.optionsDTO.t_printerEProperty
                            End If
                            tableReceipt.PrintToPrinter(1, False, 0, 0)

                        Catch ex As Exception
                            MessageBox.Show("Error while trying to print to your 2nd Printer: " & ex.Message & vbCrLf & vbCrLf & "Make sure that Printer: (" & Consts.optionsDTO.T_printerNameProperty & ") exists in your Control Panel and that its name is spelled correctly!")
                        End Try

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error while trying to print to your 2nd Printer (error 14222): " & ex.Message)
            End Try
            Me.Close()
        ElseIf formNumber = 15 Then
            ' Reuses saleDTO, so whatever the last sales caller stored is what this report shows.
            Dim pr As New customerReport
            pr.SetDataSource(saleDTO)
            CrystalReportViewer1.ReportSource = pr
        ElseIf formNumber = 16 Then
            Dim pr As New chefsReport
            ' Bound to the shared chefsReport list and left in the viewer without printing.
            pr.SetDataSource(chefsReport)
            CrystalReportViewer1.ReportSource = pr
        ElseIf formNumber = 17 Then


            Try
                If receiptToPrintNetwork.Count > 0 Then

                    If receiptToPrintNetwork(0).TheLineProperty <> "" Then

                        Dim TAReceipt As New printOrderSmallKitchen
                        TAReceipt.SetDataSource(receiptToPrintNetwork)
                        CrystalReportViewer1.ReportSource = TAReceipt

                        Dim tx6 As CrystalDecisions.CrystalReports.Engine.TextObject
                        tx6 = TAReceipt.ReportDefinition.ReportObjects("txt7")
                        TAReceipt.DataDefinition.FormulaFields.Item(1).Text = "'" & receiptToPrintNetwork(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") & "'"
                        Try

                            ' Same bar printer as branch 11, but 0 and 0 as the page arguments
                            ' send the whole report.
                            TAReceipt.PrintOptions.PrinterName = Consts.optionsDTO.T_sentToPrinterBarProperty
                            TAReceipt.PrintToPrinter(1, False, 0, 0)

                        Catch ex As Exception
                            MessageBox.Show("Error while trying to print to your 2nd Printer: " & ex.Message & vbCrLf & vbCrLf & "Make sure that Printer: (" & Consts.optionsDTO.T_printerNameProperty & ") exists in your Control Panel and that its name is spelled correctly!")
                        End Try

                    End If
                End If
            Catch ex As Exception
                MessageBox.Show("Error while trying to print to your 2nd Printer (error 14222): " & ex.Message)
            End Try
            Me.Close()
        End If
    End Sub
End Class
