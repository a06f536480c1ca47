' Sends receipts and tickets to printers through Crystal Reports. Each public function creates a
' report, binds a shared or passed-in list as its data source, writes string literals into formula
' fields by position, may pick a printer name, and prints one copy. Callers fill the shared
' printReceipt_DTO or receiptToPrintTill list before calling printReceipt, printReceipt_Kitchen or
' printTillReport, and only the first item's values feed the formulas. The customer and kitchen
' prints change text and font size based on the business name and font setting held in Constants.
' Every function returns 0; depending on the function, a failure shows a dialog, is logged, or is
' discarded.
Imports JALRATIX.DTO.Product
Imports JALRATIX.DAO.Product
Imports System.Drawing.Printing
Imports System.Management
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Printing

Namespace Common
Public Class doPrint

    ''' <summary>
    ''' Shared by the whole application, so the notes that printReceipt may rewrite on item 0 are
    ''' also seen by a later printReceipt_Kitchen call on the same list, until a caller replaces the
    ''' contents.
    ''' </summary>
    Public Shared printReceipt_DTO As New List(Of printOrderSmallDTO)
    ''' <summary>
    ''' Used only to log kitchen printing failures from the catch block of printReceipt_Kitchen.
    ''' </summary>
    Public Shared errorDAO As New simplyTouchDAOImpl
    Public Shared receiptToPrintTill As New List(Of printTillReportDTO)

    Public Shared Function printReceipt() As Integer

        Try

            ' Or evaluates every test, so a Nothing business name throws at ToUpper and goes to
            ' the outer catch, which shows the error dialog without printing.
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVER ROOM") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SEAHORSE ") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("FUN FACTORY") Then
                Try
                    ' With no top-line customer name and no "TABLE: " marker, the notes become
                    ' "T/A Order", which then sends this order through the takeaway branch below.
                    ' A Nothing property throws here and is swallowed, leaving the notes as they
                    ' were.
                    If printReceipt_DTO.Item(0).t_customerNameTopLineProperty.Length = 0 Then
                        If printReceipt_DTO.Item(0).T_notesProperty.Contains("TABLE: ") = False Then
                            printReceipt_DTO.Item(0).T_notesProperty = "T/A Order"
                        End If
                    End If
                Catch Ex As Exception
                End Try
            End If

            Using report As New printOrderSmall
                Dim FieldObj1 As CrystalDecisions.CrystalReports.Engine.FieldObject

                ' The list's first item drives every formula below. FormulaFields are addressed by
                ' index (1 line text, 0 prices, 5 subtotal, 2 docket info, 4 customer label), so
                ' reordering the formulas in the report moves these values into other fields.
                report.SetDataSource(printReceipt_DTO)
                Dim txt7 As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("txt7")
                ' Crystal formulas are string expressions, so each value is wrapped in single
                ' quotes. VB strings have no escapes, so "\r\n" is the four literal characters
                ' backslash r backslash n; each occurrence becomes a closing quote, chr(10) and a
                ' reopening quote, e.g. a\r\nb becomes 'a' + chr(10) + 'b'.
                report.DataDefinition.FormulaFields(1).Text = "'" + printReceipt_DTO.Item(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") + "'"
                Dim txt15 As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("txt15")
                ' Doubling single quotes stops a value from ending the formula literal early, e.g.
                ' Chef's becomes 'Chef''s'.
                report.DataDefinition.FormulaFields(0).Text = "'" + printReceipt_DTO.Item(0).TheLinePriceProperty.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"

                Dim sTotal As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("Text3")
                report.DataDefinition.FormulaFields(5).Text = "'Subtotal: " + printReceipt_DTO.Item(0).t_subtotalProperty + "'"

                FieldObj1 = report.ReportDefinition.ReportObjects("t_dockerOffer")
                report.DataDefinition.FormulaFields(2).Text = "'" + printReceipt_DTO.Item(0).t_docketInformationProperty.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"

                ' A zero flag hides the separator line and the docket-offer field by shrinking
                ' both to zero width rather than suppressing them.
                If printReceipt_DTO.Item(0).t_lineVisibleProperty = 0 Then
                    Dim line As CrystalDecisions.CrystalReports.Engine.LineObject = report.ReportDefinition.ReportObjects("Line1")
                    line.Right = 0
                    FieldObj1.Width = 0
                End If

                ' Stays empty unless a takeaway branch sets it. When it is empty, formula 4 keeps
                ' its design-time text, except when the catch below writes an empty literal.
                Dim customerName As String = ""

                Try
                    If printReceipt_DTO.Item(0).T_notesProperty.Contains("TAKEAWAY: ") Or printReceipt_DTO.Item(0).T_notesProperty.Contains("T/A Order") Then

                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("FUN FACTORY") Then
                            Try
                                customerName = printReceipt_DTO.Item(0).t_customerNameTopLineProperty
                            Catch Ex As Exception
                            End Try
                        Else
                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVER ROOM") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SEAHORSE ") Then

                                Try
                                    If printReceipt_DTO.Item(0).t_customerNameTopLineProperty.Length > 0 Then
                                        ' Takes the two characters at index 11 of the trimmed
                                        ' notes. A "T/A Order" note is only 9 characters long, so
                                        ' Substring throws and the inner catch leaves customerName
                                        ' empty.
                                        customerName = "#" + printReceipt_DTO.Item(0).T_notesProperty.Trim.Substring(11, 2)

                                    Else
                                        customerName = printReceipt_DTO.Item(0).t_customerNameTopLineProperty
                                    End If
                                Catch Ex As Exception
                                End Try
                            Else
                                ' Other businesses take the same two characters but without an
                                ' inner try. A note shorter than 13 characters throws to the outer
                                ' catch, which writes '' to formula 4.
                                customerName = "#" + printReceipt_DTO.Item(0).T_notesProperty.Trim.Substring(11, 2)
                            End If
                        End If

                    End If
                    If customerName <> "" Then
                        Dim docketNumber As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("Text2")
                        report.DataDefinition.FormulaFields(4).Text = "'" + customerName.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"
                    End If
                Catch ex As Exception
                    ' Reached on any failure in the block, including Nothing notes. It writes
                    ' whatever customerName held when the failure happened, and printing still
                    ' goes ahead.
                    report.DataDefinition.FormulaFields(4).Text = "'" + customerName.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"
                End Try
                ' Prints one copy, uncollated, with page range 0 to 2, on the report's configured
                ' printer because no printer name is set in this function.
                report.PrintToPrinter(1, False, 0, 2)
            End Using
        Catch Ex As Exception
            ' The dialog is modal, so the caller waits until it is closed; Exit Function then
            ' returns 0, the same as the normal path.
            frmInformation.lblInformation.Text = "Error while printing, error: " & Ex.Message & "."
            frmInformation.ShowDialog()
            Exit Function
        End Try

    End Function

    Public Shared Function printTillReport() As Integer
        Try

            Using report As New printTillBalance_Receipt_New
                report.SetDataSource(receiptToPrintTill)

                Dim txt6 As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("txt6")
                report.DataDefinition.FormulaFields(0).Text = "'" + receiptToPrintTill.Item(0).t_line8Property.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"
                Dim txt7 As CrystalDecisions.CrystalReports.Engine.TextObject = report.ReportDefinition.ReportObjects("txt7")
                report.DataDefinition.FormulaFields(1).Text = "'" + receiptToPrintTill.Item(0).t_line7Property.Replace("'", "''").Replace("\r\n", "' + chr(10) + '") + "'"

                report.PrintToPrinter(1, False, 0, 2)
            End Using
        Catch Ex As Exception
            frmInformation.lblInformation.Text = "Error while printing, error: " & Ex.Message & "."
            frmInformation.ShowDialog()
        End Try

    End Function

    ''' <summary>
    ''' Prints a kitchen ticket from printReceipt_DTO to the printer chosen by printerID, after
    ''' resizing fonts according to business name, restType and the font setting.
    ''' </summary>
    Public Shared Function printReceipt_Kitchen(ByVal printerID As Integer) As Integer
        Try
            If printReceipt_DTO.Count > 0 Then
                ' VB treats a Nothing string as equal to "", so an empty or missing line text
                ' skips printing entirely and nothing is reported.
                If Not printReceipt_DTO.Item(0).TheLineProperty = "" Then


                    Using report As New printOrderSmallKitchen

                        report.SetDataSource(printReceipt_DTO)
                        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject

                        txt = report.ReportDefinition.ReportObjects("txt7")
                        report.DataDefinition.FormulaFields(0).Text = "'" + printReceipt_DTO.Item(0).TheLineProperty.Replace("\r\n", "' + chr(10) + '") + "'"

                        ' restType 3 uses base size plus 5.5, e.g. 9pt becomes 14.5pt, but only
                        ' the two businesses matched below get any font change in this branch.
                        If Constants.restType = 3 Then
                            Dim ServerByProperty As CrystalDecisions.CrystalReports.Engine.FieldObject = report.ReportDefinition.ReportObjects("ServerByProperty1")
                            Dim TnotesProperty As CrystalDecisions.CrystalReports.Engine.FieldObject = report.ReportDefinition.ReportObjects("TnotesProperty1")
                            Dim LineGapProperty As CrystalDecisions.CrystalReports.Engine.FieldObject = report.ReportDefinition.ReportObjects("LineGapProperty1")
                            Dim TdateProperty As CrystalDecisions.CrystalReports.Engine.FieldObject = report.ReportDefinition.ReportObjects("TdateProperty1")
                            Dim size As Single = txt.Font.Size
                            size = size + 5.5

                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("STONE OVEN") Or Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("LUCKY BOWL HOUSE") Then

                                ' Printer 0 enlarges the line text and the notes, gap and date
                                ' fields in regular style. Other printers scale only the line text
                                ' by the font setting.
                                If printerID = 0 Then
                                    txt.ApplyFont(New Font(txt.Font.Name, size, FontStyle.Regular, txt.Font.Unit))
                                    TnotesProperty.ApplyFont(New Font(TnotesProperty.Font.Name, size, FontStyle.Regular, TnotesProperty.Font.Unit))
                                    LineGapProperty.ApplyFont(New Font(LineGapProperty.Font.Name, size, FontStyle.Regular, LineGapProperty.Font.Unit))
                                    TdateProperty.ApplyFont(New Font(TdateProperty.Font.Name, size, FontStyle.Regular, TdateProperty.Font.Unit))
                                Else
                                    Dim size_ As Single = txt.Font.Size
                                    ' The offset is the setting minus 12, with no lower bound
                                    ' here, so a setting of 14 adds 2pt and a setting of 10 takes
                                    ' away 2pt.
                                    Dim big As Int32 = Constants.otherSettings.t_fontProperty - 12
                                    size_ = size_ + big + 00
                                    txt.ApplyFont(New Font(txt.Font.Name, size_, FontStyle.Regular, txt.Font.Unit))
                                End If

                            End If

                        Else
                            ' Outside restType 3 the first matching rule wins: one business adds
                            ' 6pt, another forces 10pt, and otherwise the font setting decides.
                            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("JADE GARDEN") Then
                                Dim size As Single = txt.Font.Size
                                size = size + 6
                                txt.ApplyFont(New Font(txt.Font.Name, size, txt.Font.Style, txt.Font.Unit))
                            Else
                                If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("FUELSTOP") Then
                                    Dim size As Single = 10
                                    txt.ApplyFont(New Font(txt.Font.Name, size, txt.Font.Style, txt.Font.Unit))
                                Else
                                    ' Settings of 12 or less leave the report's font unchanged;
                                    ' e.g. a setting of 15 on a 9pt field gives 12pt.
                                    If Constants.otherSettings.t_fontProperty > 12 Then
                                        Dim size As Single = txt.Font.Size
                                        Dim big As Int32 = Constants.otherSettings.t_fontProperty - 12
                                        size = size + big + 00
                                        txt.ApplyFont(New Font(txt.Font.Name, size, txt.Font.Style, txt.Font.Unit))
                                    End If
                                End If
                            End If
                        End If

                        ' Each id from 0 to 7 maps to one configured printer name. A name that is
                        ' empty or NETWORK, in any case, leaves the report's default printer, and
                        ' so do -1 and any other id.
                        If printerID = 0 Then
                            If UCase(Constants.optionsDTO.T_printerNameProperty) <> "NETWORK" And UCase(Constants.optionsDTO.T_printerNameProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.T_printerNameProperty
                            End If
                        ElseIf printerID = 1 Then
                            If UCase(Constants.optionsDTO.T_sentToPrinterBarProperty) <> "NETWORK" And UCase(Constants.optionsDTO.T_sentToPrinterBarProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.T_sentToPrinterBarProperty
                            End If
                        ElseIf printerID = 2 Then
                            If UCase(Constants.optionsDTO.T_sentToPrinterPizzaProperty) <> "NETWORK" And UCase(Constants.optionsDTO.T_sentToPrinterPizzaProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.T_sentToPrinterPizzaProperty
                            End If
                        ElseIf printerID = 3 Then
                            If UCase(Constants.optionsDTO.t_printerAProperty) <> "NETWORK" And UCase(Constants.optionsDTO.t_printerAProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerAProperty
                            End If

                        ElseIf printerID = 4 Then
                            If UCase(Constants.optionsDTO.t_printerBProperty) <> "NETWORK" And UCase(Constants.optionsDTO.t_printerBProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerBProperty
                            End If

                        ElseIf printerID = 5 Then
                            If UCase(Constants.optionsDTO.t_printerCProperty) <> "NETWORK" And UCase(Constants.optionsDTO.t_printerCProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerCProperty
                            End If

                        ElseIf printerID = 6 Then
                            If UCase(Constants.optionsDTO.t_printerDProperty) <> "NETWORK" And UCase(Constants.optionsDTO.t_printerDProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerDProperty
                            End If


                        ElseIf printerID = 7 Then
                            If UCase(Constants.optionsDTO.t_printerEProperty) <> "NETWORK" And UCase(Constants.optionsDTO.t_printerEProperty) <> "" Then
                                report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerEProperty
                            End If

                        ElseIf printerID = -1 Then

                        End If
                        report.PrintToPrinter(1, False, 0, 2)
                    End Using
                End If
            End If

        Catch Ex As Exception
            ' The modal message must be acknowledged before the error is logged.
            frmError.lblError.Text = "ERROR: A critical printing error has occured while trying to print." & vbCrLf & "Please confirm with Kitchen/Coffee or Bar to make sure your order was received" & vbCrLf & "and printed!" & vbCrLf & vbCrLf & "***** IMPORTANT - DO NOT IGNORE *****"
            frmError.ShowDialog()
            Try
                ' Logging failures are swallowed so a database error cannot replace the print
                ' error; the function still returns 0.
                errorDAO.insertError("KITCHEN PRINTING ERROR: " & Ex.Message)
            Catch eX2 As Exception

            End Try
        End Try

    End Function

    ''' <summary>
    ''' Prints the passed list on the tyroReceipt layout with no formula edits and no printer
    ''' choice. Any exception is discarded, so the caller gets 0 whether or not anything printed.
    ''' </summary>
    Public Shared Function printTyroSignature(ByVal theText As List(Of productDTO)) As Integer

        Try
            Using report As New tyroReceipt
                report.SetDataSource(theText)
                report.PrintToPrinter(1, False, 0, 2)
            End Using
        Catch Ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Uses the same id-to-printer mapping as printReceipt_Kitchen but assigns names without
    ''' checks, so an empty or NETWORK value goes to PrintOptions as is. Ids outside 0 to 7 keep the
    ''' default printer, and exceptions are discarded.
    ''' </summary>
    Public Shared Function printToZebraPrinter(ByVal theList As List(Of printOrderSmallDTO), ByVal printerID As Integer) As Integer

        Try

            Using report As New printToZebra
                report.SetDataSource(theList)

                If printerID = 0 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.T_printerNameProperty
                ElseIf printerID = 1 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.T_sentToPrinterBarProperty
                ElseIf printerID = 2 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.T_sentToPrinterPizzaProperty
                ElseIf printerID = 3 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerAProperty
                ElseIf printerID = 4 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerBProperty
                ElseIf printerID = 5 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerCProperty
                ElseIf printerID = 6 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerDProperty
                ElseIf printerID = 7 Then
                    report.PrintOptions.PrinterName = Constants.optionsDTO.t_printerEProperty
                End If
                report.PrintToPrinter(1, False, 0, 2)
            End Using
        Catch Ex As Exception

        End Try

    End Function


End Class
End Namespace
