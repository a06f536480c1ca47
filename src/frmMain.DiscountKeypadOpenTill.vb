Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variables - Common"

#End Region

#Region "Variables - Discount"
    ''' <summary>
    ''' Current signed discount amount shown on the keypad label. Typed digits and the percentage
    ''' buttons overwrite it, makeDouble_Discount may flip its sign, OK rounds it and applies it,
    ''' and Cancel zeroes it.
    ''' </summary>
    Private theAmount_Discount As Double
    ''' <summary>
    ''' Base total for the percentage buttons. Each of them does nothing while this is zero or
    ''' negative, so the amount keeps its previous value.
    ''' </summary>
    Private orderTotal_Discount As Double
#End Region

#Region "Variables - Search"
#End Region

#Region "Methods - Discount"
    '/ 0
    Private Sub btn_0_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_0_Discount.Click
        ' Every handler in this file starts with the same guard. While barcodeFlag is 1 the keypad
        ' action is skipped entirely, and the barcode error is shown only when enterKeyPressed
        ' returns 1. The button's real work runs only when barcodeFlag is anything other than 1.
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' Digits are kept as text and re-parsed in full on each press, so "1","2","0" yields
            ' 120. Re-parsing also means a sign flip from an earlier makeDouble_Discount call
            ' never builds up.
            theLabel_Discount = theLabel_Discount & "0"
            theAmount_Discount = CDbl(theLabel_Discount)
            ' Applies the sign chosen with the +/- buttons and refreshes the amount label.
            makeDouble_Discount()
        End If
    End Sub

    '/ Dot
    Private Sub btn_Dot_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Dot_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            Dim objException As Exception
            ' DotEntered_Discount counts presses. Only the first press appends a dot, so "1..5"
            ' cannot be formed.
            DotEntered_Discount = DotEntered_Discount + 1
            If DotEntered_Discount = 1 Then
                theLabel_Discount = theLabel_Discount & "."
                ' A lone "." is not parsed. Any other parse failure is caught, and
                ' theAmount_Discount keeps its earlier value.
                If theLabel_Discount <> "." Then
                    Try
                        theAmount_Discount = CDbl(theLabel_Discount)
                        makeDouble_Discount()
                    Catch ex As Exception
                        objException = ex
                    End Try
                End If
            End If
        End If
    End Sub

    '/ 1%
    Private Sub btn1_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' The amount is replaced, not added to. (total * 1.01) - total is about 1% of the
            ' total; for example 20.00 gives roughly 0.20, with a small floating-point error that
            ' OK's rounding later removes.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.01) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 1.5%
    Private Sub btn115_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn115_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' Same pattern as the 1% button: 40.00 * 1.015 - 40.00 gives about 0.60.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.015) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 5%
    Private Sub btn5_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 30.00 gives about 1.50. Pressing another percentage button replaces this
            ' value rather than adding to it.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.05) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 3%
    Private Sub btn3_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 50.00 gives about 1.50. Like the other percentage buttons, it ignores
            ' any typed digits already in theAmount_Discount.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.03) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 10%
    Private Sub btn10_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn10_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 40.00 gives about 4.00 before the sign is applied.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.1) - orderTotal_Discount
                theAmount_Discount = theAmount_Discount / 10 * 10
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 15%
    Private Sub btn15_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn15_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 20.00 gives about 3.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.15) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 20%
    Private Sub btn20_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn20_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 25.00 gives about 5.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.2) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 25%
    Private Sub btn25_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn25_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 16.00 gives about 4.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.25) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 30%
    Private Sub btn30_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn30_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 10.00 gives about 3.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.3) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 35%
    Private Sub btn35_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn35_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 20.00 gives about 7.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.35) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 40%
    Private Sub btn40_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn40_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 10.00 gives about 4.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.4) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ 50%
    Private Sub btn50_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn50_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' For example 30.00 gives about 15.00.
            If orderTotal_Discount > 0 Then
                theAmount_Discount = (orderTotal_Discount * 1.5) - orderTotal_Discount
                makeDouble_Discount()
            End If
        End If
    End Sub

    '/ (-)
    Private Sub btnMinus_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinus_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' The button colours are the sign state. makeDouble_Discount reads btnMinus_Discount's
            ' colour, and after this press it is no longer DimGray, so later amounts keep the sign
            ' they were computed with.
            btnMinus_Discount.BackColor = Color.FromArgb(243, 73, 74)
            ' Selecting one sign always greys the other button, so exactly one of the two shows
            ' the highlight colour after either press.
            btnPlus_Discount.BackColor = Color.DimGray
        End If
    End Sub

    '/ (+)
    Private Sub btnPlus_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlus_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' Setting btnMinus_Discount to DimGray makes makeDouble_Discount negate every later
            ' amount. Amounts already computed keep their sign until they are recalculated.
            btnPlus_Discount.BackColor = Color.FromArgb(243, 73, 74)
            btnMinus_Discount.BackColor = Color.DimGray
        End If
    End Sub

    '/ OK
    Private Sub btnOK_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' A zero amount applies nothing, and the panel is simply hidden.
            If theAmount_Discount <> 0 Then
                ' Rounds to cents, then truncates toward zero to a multiple of 0.05. For example,
                ' 1.27 becomes 127, then 127 \ 5 = 25, then 25 / 20 = 1.25. Likewise 1.23 gives 24
                ' / 20 = 1.20, and -1.23 gives -1.20.
                theAmount_Discount = (CLng(theAmount_Discount * 100) \ 5) / 20

                ' The check uses orderTotal, not orderTotal_Discount. Returning early leaves the
                ' discount panel open so another amount can be entered.
                If theAmount_Discount >= orderTotal Then
                    lblInformation.Text = "Discount given is greater than the actual order total." & ControlChars.NewLine & _
                                          "Please apply a discount less than: " & String.Format("{0:C}", CDbl(orderTotal))

                    doLoadInformation()
                    Exit Sub
                End If

                ' The rounded amount is added to orderDiscountExtra with its sign inverted.
                ' Repeated OK presses therefore accumulate rather than replace.
                orderDiscountExtra += theAmount_Discount * (-1)

                populateDatagridBG()

                ' The customer display form that receives the new total depends on whether the
                ' invoice business name contains a particular text.
                If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GARNEREL") Then
                    ' lblTotal is read after populateDatagridBG has run, so the customer display
                    ' receives whatever that call left in it.
                    frmCustomerDisplayTest.lblTotal.Text = lblTotal.Text
                Else
                    frmCustomerDisplay.lblTotal.Text = lblTotal.Text
                End If
            End If

            doHideDiscount()
        End If
    End Sub

    '/ Cancel
    Private Sub btnCancel_Discount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel_Discount.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' Only the amount is cleared here. theLabel_Discount and DotEntered_Discount are not
            ' reset by this handler.
            theAmount_Discount = 0

            doHideDiscount()
        End If
    End Sub

    '/ un-discounted items
    Function getOrderTotalWithoutDiscount_Discount() As Double
        ' Sums the line totals of cart items whose product is reported as not discounted, meaning
        ' isProductDiscounted returns 0. An empty cart returns 0.
        Dim cartTotal As Double
        Dim productDAO As New DAO.Product.ProductDAOImpl

        For intA = 0 To cartDTO.Count - 1
            ' Makes one DAO lookup per cart line, so a product that appears on several lines is
            ' checked, and added, once for each line.
            If productDAO.isProductDiscounted(cartDTO.Item(intA).t_productIDProperty) = 0 Then
                cartTotal = cartTotal + cartDTO.Item(intA).t_totalProperty
            End If
        Next

        Return cartTotal
    End Function

    '/ make it a double
    Sub makeDouble_Discount()
        ' DimGray on the minus button means plus was the last sign pressed. In that state the
        ' amount is negated here, so the same 5% press yields a negative amount.
        If btnMinus_Discount.BackColor = Color.DimGray Then
            theAmount_Discount = theAmount_Discount * (-1)
        End If

        ' Formats as currency in Common.Constants.defaultCulture. Passing False for
        ' useUserOverride keeps the machine's regional overrides from changing the symbol or
        ' separators.
        lblAmount_Discount.Text = theAmount_Discount.ToString("c", New Globalization.CultureInfo(Common.Constants.defaultCulture, False))
    End Sub
#End Region

#Region "Methods - Open Till"
    ''' <summary>
    ''' Prepares the open-till panel: it clears the previous reason, focuses the box, and greets the
    ''' current staff member. The panel is shown by moving it into view.
    ''' </summary>
    Sub doLoadOpenTill()
        'load
        t_till_reason.Text = ""
        ' Giving the box focus triggers the GotFocus handler below, which highlights it and
        ' selects its text.
        t_till_reason.Select()
        Me.Label107.Text = frmMain.theStaffName & ", please enter reason for opening till (optional):"
        ' Panels here are shown and hidden by position: (15, 20) puts this one on screen.
        xPanel_OpenTill.Location = New Point(15, 20)
    End Sub

    ''' <summary>
    ''' Hides the panel by moving it to (5000, 5000), off the form, instead of changing Visible.
    ''' </summary>
    Sub doHideOpenTill()
        'hide
        xPanel_OpenTill.Location = New Point(5000, 5000)
    End Sub

    Private Sub t_till_reason_GotFocus(ByVal theSender As Object, ByVal theE As EventArgs) Handles t_till_reason.GotFocus
        t_till_reason.BackColor = Color.FromArgb(0, 173, 238)
        ' Selecting all the text lets a typed or preset reason replace the current text.
        t_till_reason.SelectAll()
    End Sub

    Private Sub t_till_reason_LostFocus(ByVal theSender As Object, ByVal theE As EventArgs) Handles t_till_reason.LostFocus
        ' Restores the grey background once focus leaves the box.
        t_till_reason.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Records the till opening and sends a control string to the printer. The panel is hidden even
    ''' if printing fails.
    ''' </summary>
    Private Sub btnNoSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoSale.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            'add till history
            If t_till_reason.Text.Trim = "" Then
                ' When the reason box is blank, a history row with reason "--" is written only
                ' when the restaurant type is Table.
                Dim simplyTouchDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
                Dim tillHistoryDTO As New DTO.SimplyTouchForTakeaway.tillHistoryDTO

                tillHistoryDTO.staffIDProperty = frmMain.theStaffID
                tillHistoryDTO.staffNameProperty = frmMain.theStaffName
                tillHistoryDTO.t_reasonProperty = "--"

                If Common.Constants.restType = Common.Enums.RestType.Table Then simplyTouchDAO.addTillHistory(tillHistoryDTO)
            Else

                ' With a non-blank reason, a history row is written for every restaurant type.
                Dim simplyTouchDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
                Dim tillHistoryDTO As New DTO.SimplyTouchForTakeaway.tillHistoryDTO

                tillHistoryDTO.staffIDProperty = frmMain.theStaffID
                tillHistoryDTO.staffNameProperty = frmMain.theStaffName

                If t_till_reason.Text.Trim = "" Then
                    tillHistoryDTO.t_reasonProperty = "--"
                Else
                    ' Single quotes are doubled and line breaks are turned into ". ", so a
                    ' multi-line reason is stored as one line.
                    tillHistoryDTO.t_reasonProperty = t_till_reason.Text.Replace("'", "''").Replace(ControlChars.NewLine, ". ")
                End If

                simplyTouchDAO.addTillHistory(tillHistoryDTO)
            End If

            'open till
            Try
                'Open cash drawer
                Dim strCash As String
                strCash = ""
                ' A fixed sequence of control bytes written raw to the printer. It is not text to
                ' be printed.
                strCash = Chr(27) & "p" & ControlChars.NullChar & Chr(25) & Chr(250)

                ' get default printer
                Using pd As New PrintDialog
                    ' A fresh PrinterSettings starts with the system default printer, and that
                    ' printer's name is used unless the branch below overrides it.
                    pd.PrinterSettings = New System.Drawing.Printing.PrinterSettings

                    'Initiates the printer name variable
                    Dim printerName As String = String.Empty

                    printerName = pd.PrinterSettings.PrinterName

                    Try
                        ' Only for a business whose name contains a particular text, a per-station
                        ' registry value can redirect the output to the printer named "Receipt".
                        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GOLDEN SPOON") Then
                            Dim getCashDrawer As String = String.Empty

                            Try
                                ' Any failure here, such as a missing key leaving key as Nothing,
                                ' is swallowed. getCashDrawer then stays empty and the default
                                ' printer is kept.
                                Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                                getCashDrawer = key.GetValue("cashDrawer")
                                key.Close()
                            Catch ex As Exception
                            End Try

                            ' Only these two values select "Receipt". Any other value, including
                            ' an empty one, keeps the default printer.
                            If getCashDrawer = "POS 2" Or getCashDrawer = "POS 3" Then
                                'setting the printer name
                                printerName = "Receipt"
                            End If
                        End If
                    Catch ex As Exception
                        'Initiates the printer name variable
                        printerName = pd.PrinterSettings.PrinterName
                    End Try

                    'method to send a string to the specified printer
                    RawPrinterHelper.SendStringToPrinter(printerName, strCash)
                End Using

            Catch ex As Exception
            End Try

            'hide
            doHideOpenTill()

            Try

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Hides the open-till panel without writing any history or touching the printer.
    ''' </summary>
    Private Sub btnCancelOpenTill_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelOpenTill.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            'hide
            doHideOpenTill()
        End If
    End Sub

    ''' <summary>
    ''' Each preset reason button replaces the whole reason text and refocuses the box. The text is
    ''' used only when No Sale is pressed.
    ''' </summary>
    Private Sub btnReasonTill_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_1.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Need Change"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_2.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Wrong Total Given"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_3.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Refunded Order"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_4.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Till Report"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_5.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Accidental"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_6.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Manager Request"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_7.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Expenses"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_8.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Change Exchange"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_9.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Misc 1"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_10.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Tour Guides"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_11.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Not Sure"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same as the other preset reason buttons, with a different fixed text.
    ''' </summary>
    Private Sub btnReasonTill_12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReasonTill_12.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            t_till_reason.Text = "Other"
            t_till_reason.Select()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Click on the reason box. It opens frmKeyboard modally, so
    ''' this handler waits until the keyboard form closes.
    ''' </summary>
    Private Sub t_till_reason_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_till_reason.Click
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' theForm is set before ShowDialog so that frmKeyboard has the value when it opens.
            frmKeyboard.theForm = 11
            frmKeyboard.ShowDialog()
        End If
    End Sub
#End Region

#Region "Methods - Search"
    ''' <summary>
    ''' The headings and search run first, so the panel appears already filled.
    ''' </summary>
    Sub doLoadSearch()
        'load
        loadSearch()

        'load
        xPanel_Search.Location = New Point(15, 20)
    End Sub

    ''' <summary>
    ''' xPanel_Main is re-enabled whenever it was disabled, and the search panel is moved
    ''' off-screen.
    ''' </summary>
    Sub doHideSearch()
        'hide
        If xPanel_Main.Enabled = False And xPanel_Main.Location.X = 15 Then xPanel_Main.Enabled = True
        xPanel_Search.Location = New Point(5000, 5000)

        If xPanel_Main.Enabled = False Then
            xPanel_Main.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The button defaults are reset on every load, so a Print button shown for one mode does not
    ''' stay visible in another.
    ''' </summary>
    Sub loadSearch()
        'default
        btnSelect_Search.Visible = True
        btnPrint_Search.Visible = False

        ' isOrder picks the column headings: 1, 3 and 4 use the order layout, 5 uses the customer
        ' layout with a Remaining column, and any other value uses the generic layout.
        Try
            'orders : show search
            If isOrder = 1 Or isOrder = 3 Or isOrder = 4 Then
                lbl1_customer_Search.Text = "Order ID"
                lbl2_customer_Search.Text = "Staff"
                lbl3_customer_Search.Text = "Table # / Takeaway #"
                lbl4_customer_Search.Text = "Date Processed"
                lbl5_customer_Search.Text = "Order Total"
            ElseIf isOrder = 5 Then
                lbl1_customer_Search.Text = "Order ID"
                lbl2_customer_Search.Text = "Customer"
                lbl3_customer_Search.Text = "Date Processed"
                lbl4_customer_Search.Text = "Order Total"
                lbl5_customer_Search.Text = "Remaining"
            Else
                lbl1_customer_Search.Text = "ID"
                lbl2_customer_Search.Text = "Staff"
                lbl3_customer_Search.Text = "Table"
                lbl4_customer_Search.Text = "Date"
                lbl5_customer_Search.Text = "Invoices"
            End If

            ' Printing from search is offered only when isOrder is 1.
            If isOrder = 1 Then btnPrint_Search.Visible = True

            'search
            doSearch_Search()
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
