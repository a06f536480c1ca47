' Handles the partial-payment and staff PIN login parts of the main form. The partial Eftpos
' button chooses a payment route from optionsDTO: the AxCsdEft1 terminal control, the `adapter`
' purchase, or payThisOnly, which saves the selected split's items with a tender code and lowers
' the remaining total. The login keypad appends digits to theLabel_Login and AmountEntered_Login
' and shows them masked through PopulateLabel. btnLogin passes the PIN to doLogin, which looks up
' the staff member and sets isLoggedIn, then sends the user to a screen chosen by
' goBackAfterLogin. Every click handler here first checks barcodeFlag.
Imports JALRATIX.DTO.Product
Imports JALRATIX.DAO.Product
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Invoice
Imports JALRATIX.DAO.Invoice
Imports JALRATIX.DTO.Common
Imports JALRATIX.DAO.Common
Imports JALRATIX.Common
Imports JALRATIX.DTO.Staff
Imports JALRATIX.DAO.Staff
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblDesc As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the whole order total as text; payThisOnly refuses a payment whose selected bill
    ''' equals this value, and the calculator receives it.
    ''' </summary>
    Friend WithEvents lblSplitOrderTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' Shows one asterisk per entered PIN digit, never the digits themselves; PopulateLabel
    ''' rebuilds it and doLogin blanks it.
    ''' </summary>
    Friend WithEvents lblNumberEntered As System.Windows.Forms.Label
    ''' <summary>
    ''' Shown after a failed or out-of-range login and hidden again when any digit key is pressed,
    ''' so a stale error disappears once typing resumes.
    ''' </summary>
    Friend WithEvents lblWrongPass As System.Windows.Forms.Label

    Private Sub btnPartialPayEftpos_Click(sender As System.Object, e As System.EventArgs) Handles btnPartialPayEftpos.Click

        ' While barcodeFlag is 1 the click does nothing else; it only shows the barcode error when
        ' enterKeyPressed returns 1. The same guard opens every handler in this file.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' This must be set before payThisOnly runs, because payThisOnly maps it to the paid-by
        ' code and passes it to YYpopulatePayment.
        payThisOnlyString = "Eftpos"

        ' Three routes: the PC Eftpos control when isPCEftposProperty is 1, otherwise the adapter
        ' purchase when isTyroProperty is 1, otherwise the payment is recorded directly.
        If optionsDTO.isPCEftposProperty = 1 Then
            ' For these two business-name and setting combinations, matched case-insensitively by
            ' substring, the terminal is skipped and the payment is recorded straight away with
            ' the drawer opened.
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DORNERIA") And isServer = 0 Then

                Call payThisOnly(True)

            ElseIf invoiceDTO.t_businessNameProperty.ToUpper().Contains("CASSANDRA") And optionsDTO.T_cashDrawerProperty.ToUpper().Contains("DINE IN ") Then

                Call payThisOnly(True)

            Else
                Try
                    Me.processIndex = 9
                    pcEftpos.whereFrom = 1
                    pcEftpos.AxCsdEft1.CutReceipt = False
                    pcEftpos.AxCsdEft1.ReceiptAutoPrint = False
                    pcEftpos.AxCsdEft1.TxnRef = RandomNumber(100000000, 1000)
                    ' The label text is converted to a number for the comparison; a positive
                    ' amount is a purchase, while zero or a negative amount is sent as a refund.
                    If lblSplitSelectedBill.Text > 0 Then
                        pcEftpos.AxCsdEft1.TxnType = "P" ''charge
                    Else
                        pcEftpos.AxCsdEft1.TxnType = "R" ''refund
                    End If

                    ' The text is converted to Double and then implicitly back to a string for
                    ' Decimal.Parse, so "12.50" arrives as 12.5.
                    pcEftpos.AxCsdEft1.AmtPurchase = Decimal.Parse(CDbl(Me.lblSplitSelectedBill.Text))
                    pcEftpos.AxCsdEft1.AmtCash = Decimal.Parse(0)
                    pcEftpos.AxCsdEft1.DoTransaction()
                Catch ex As Exception
                    frmError.lblError.Text = "PC EFTPOS is not installed on this machine!" & vbNewLine & _
                                          "Disable this option in 'POS OPTIONS', then try again."

                    Me.Hide()
                    frmError.ShowDialog()
                    Me.Show()
                    Exit Sub
                End Try

            End If
        ElseIf optionsDTO.isTyroProperty = 1 Then
            Me.processIndex = 9
            ' The amount is sent in cents: "12.35" * 100 gives 1235.0, and Convert.ToInt32 then
            ' gives 1235. Convert.ToInt32 rounds to the nearest whole number, so a floating result
            ' such as 1234.9999 still becomes 1235. No payment is saved here by payThisOnly.
            Dim amt As Integer = Convert.ToInt32(Double.Parse(Me.lblSplitSelectedBill.Text * 100))
            adapter.Purchase(amt, 0)
        Else
            ' With no card integration enabled, the payment is recorded directly and the cash
            ' drawer is opened.
            Call payThisOnly(True)
        End If


    End Sub

    ''' <summary>
    ''' Saves every item of the selected split (theMainDG1 to theMainDG4) as paid by the tender in
    ''' payThisOnlyString, then lowers the remaining total and, with openDrawer, opens the cash
    ''' drawer. It returns silently when the selected split has no items.
    ''' </summary>
    Public Sub payThisOnly(Optional ByVal openDrawer As Boolean = False)
        ''does actual ordering
        ''check
        If Me.splitLevelSelected = 1 Then
            ' An empty split leaves without any message. A splitLevelSelected outside 1 to 4
            ' passes these checks but builds no records later, so nothing is saved.
            If Me.theMainDG1.Count = 0 Then
                Exit Sub
            End If
        ElseIf Me.splitLevelSelected = 2 Then
            If Me.theMainDG2.Count = 0 Then
                Exit Sub
            End If
        ElseIf Me.splitLevelSelected = 3 Then
            If Me.theMainDG3.Count = 0 Then
                Exit Sub
            End If
        ElseIf Me.splitLevelSelected = 4 Then
            If Me.theMainDG4.Count = 0 Then
                Exit Sub
            End If
        End If



        ' Paying the whole remaining order from one split is refused; only an amount smaller than
        ' lblSplitOrderTotal may be taken here.
        If CDbl(Me.lblSplitSelectedBill.Text) = CDbl(Me.lblSplitOrderTotal.Text) Then
            frmInformation.lblInformation.Text = "Only partial payments are allowed."
            hideThenShow(1)
        ElseIf CDbl(Me.lblSplitSelectedBill.Text) = CDbl(Me.lblSplitOrderTotal.Text) Or Me.theMainDG.Count = 0 Then
            frmInformation.lblInformation.Text = "Only partial payments are allowed."
            hideThenShow(1)
        Else

        Dim PPs As New List(Of partialPayDTO)
        Dim x As Integer

        x = 0

        ' Maps the tender name to the stored paid-by code: Cash 0, VISA 1, MasterCard 2, Amex 3,
        ' Eftpos 4, Multipay 5, Diners 6, JCB 7. Matching is exact and case-sensitive, and any
        ' other string keeps 0, the same code as Cash.
        If payThisOnlyString = "Cash" Then
            x = 0
        ElseIf payThisOnlyString = "VISA" Then
            x = 1
        ElseIf payThisOnlyString = "MasterCard" Then
            x = 2
        ElseIf payThisOnlyString = "Amex" Then
            x = 3
        ElseIf payThisOnlyString = "Eftpos" Then
            x = 4
        ElseIf payThisOnlyString = "Multipay" Then
            x = 5
        ElseIf payThisOnlyString = "Diners" Then
            x = 6
        ElseIf payThisOnlyString = "JCB" Then
            x = 7
        End If

        If Me.splitLevelSelected = 1 Then

            ' Each item in the split becomes one record carrying its order item ID and the tender
            ' code. For example, three items in theMainDG2 paid by "VISA" give three records with
            ' paid-by 1.
            For i As Integer = 0 To Me.theMainDG1.Count() - 1 Step 1
                Dim tempPP As New partialPayDTO
                tempPP.t_IDProperty = Me.theMainDG1.Item(i).t_orderItemIDProperty
                tempPP.t_paidByProperty = x
                PPs.Add(tempPP)
            Next

        ElseIf Me.splitLevelSelected = 2 Then

            For i As Integer = 0 To Me.theMainDG2.Count() - 1 Step 1
                Dim tempPP As New partialPayDTO
                tempPP.t_IDProperty = Me.theMainDG2.Item(i).t_orderItemIDProperty
                tempPP.t_paidByProperty = x
                PPs.Add(tempPP)
            Next

        ElseIf Me.splitLevelSelected = 3 Then

            For i As Integer = 0 To Me.theMainDG3.Count() - 1 Step 1
                Dim tempPP As New partialPayDTO
                tempPP.t_IDProperty = Me.theMainDG3.Item(i).t_orderItemIDProperty
                tempPP.t_paidByProperty = x
                PPs.Add(tempPP)
            Next

        ElseIf Me.splitLevelSelected = 4 Then

            For i As Integer = 0 To Me.theMainDG4.Count() - 1 Step 1
                Dim tempPP As New partialPayDTO
                tempPP.t_IDProperty = Me.theMainDG4.Item(i).t_orderItemIDProperty
                tempPP.t_paidByProperty = x
                PPs.Add(tempPP)
            Next

        End If

        ' Nothing is saved, and neither the drawer nor the totals change, unless at least one
        ' record was built.
        If PPs.Count > 0 Then
            Dim payDAO As New orderDAOImpl
            ' The records are saved before the drawer opens and before the totals are
            ' recalculated, so a failing save leaves the displayed totals untouched.
            payDAO.addPartialPay(PPs)
            If openDrawer Then mainFunctions.opendrawer()

            ''populate
            YYtheLabel = CDbl(Me.lblSplitSelectedBill.Text)
            ' The remaining total drops by exactly the selected bill. For example, a remaining
            ' 80.00 with a 30.00 split becomes 50.00 and is shown in current-culture currency
            ' format.
            YYAmountEntered = Me.YYtheLabel
            YYmakeDouble()
            YYpopulatePayment(Me.payThisOnlyString)

            Me.YYremainingTotal = Me.YYremainingTotal - Me.YYAmountEntered
            Me.txtTotal_2.Text = String.Format("{0:C}", Me.YYremainingTotal)

            ''populate main grid
            Call showPayTableOrder()

        End If
        End If
    End Sub

    Private Sub btnCalculator_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculator.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        ' Starts the system calculator by executable name; it runs as a separate process with no
        ' link back to the form.
        System.Diagnostics.Process.Start("calc")
    End Sub

    Private Sub btnCalculatorEqual_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculatorEqual.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' The order total text is handed to frmCalculator before hideThenShow displays it.
        frmCalculator.orderTotal = Me.lblSplitOrderTotal.Text
        Call hideThenShow(18)
    End Sub

    Private Sub btnLogin_Click(sender As System.Object, e As System.EventArgs) Handles btnLogin.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ''login; a PIN past the Integer range is shown as a wrong PIN
        If AmountEntered_Login <= Integer.MaxValue Then doLogin(AmountEntered_Login) Else lblWrongPass.Visible = True

        ''reset
        resetlogin()

        ''check
        If isLoggedIn = 1 Then
            ' After a successful login, goBackAfterLogin picks the next screen. Values 4 to 13
            ' share the same steps: move the login panel away, show btnDisplayOrderItems, hide
            ' dgTableCart, place the table options panel at (15, 20), then rerun the click handler
            ' that needed the login. 15 shows the tap screen. Any other value, 14 included,
            ' returns to the floor map.
            If goBackAfterLogin = 1 Then
                ' Placing a panel at (5000, 5000) puts it far outside the visible form; this is
                ' how panels are hidden throughout this code.
                xPanel_Login.Location = New Point(5000, 5000)
                showCovers()
            ElseIf goBackAfterLogin = 2 Then
                getNextTakeawayID(0)
                showMainPanel()
            ElseIf goBackAfterLogin = 3 Then
                xPanel_TableOptions.Location = New Point(5000, 5000)
                showMainPanel()
            ElseIf goBackAfterLogin = 4 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnAwayEntree_Click(sender, e)
            ElseIf goBackAfterLogin = 5 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnAwayMains_Click(sender, e)

            ElseIf goBackAfterLogin = 6 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnAwayDessert_Click(sender, e)

            ElseIf goBackAfterLogin = 7 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnAwayLogs_Click(sender, e)

            ElseIf goBackAfterLogin = 8 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnMerge_Click(sender, e)

            ElseIf goBackAfterLogin = 9 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnTableAddTips_Click(sender, e)

            ElseIf goBackAfterLogin = 10 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnDiscountOrder_Click(sender, e)

            ElseIf goBackAfterLogin = 11 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnCovers_Click(sender, e)

            ElseIf goBackAfterLogin = 12 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call btnPayTableOrder_Click(sender, e)
            ElseIf goBackAfterLogin = 13 Then
                xPanel_Login.Location = New Point(5000, 5000)
                Me.btnDisplayOrderItems.Visible = True
                Me.dgTableCart.Visible = False
                xPanel_TableOptions.Location = New Point(15, 20)
                Call dgTableCart_DoubleClick(sender, e)
            ElseIf goBackAfterLogin = 15 Then
                Call showTap()
            Else
                xPanel_Login.Location = New Point(5000, 5000)
                Call showFloorMap()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaving the login returns to the floor map without touching isLoggedIn or the entered
    ''' digits.
    ''' </summary>
    Private Sub btnCancel_Login_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel_Login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_Login.Location = New Point(5000, 5000)
        showFloorMap()
    End Sub

    ''' <summary>
    ''' Clears both the PIN text and its numeric value, then redraws the masked label, which becomes
    ''' blank. btnLogin calls this after every attempt, whether it passed or failed.
    ''' </summary>
    Sub resetlogin()
        lblNumberEntered.Text = ""
        theLabel_Login = ""
        AmountEntered_Login = 0
        PopulateLabel()
    End Sub

    Sub doLogin(ByVal theID As Integer)
        lblNumberEntered.Text = ""
        lblWrongPass.Visible = False
        ' A negative ID skips the staff lookup entirely, so neither the success branch nor the
        ' wrong-PIN message runs.
        If theID >= 0 Then
            Dim staffDAO As New staffDAOImpl
            Dim staffDTO As New staffDTO
            ' The PIN is the only lookup key; a returned t_staffIDProperty above 0 means a match.
            staffDTO = staffDAO.staffLogin(theID)

            ' For one business name, login is refused unless isClockedIn is 1. The check comes
            ' before the ID test, so even an unknown PIN gets the clock-in message. This path
            ' exits before theLabel and AmountEntered are cleared.
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("VOLCANO") Then
                If isClockedIn <> 1 Then
                    frmError.lblError.Text = "You must Clock IN before you can place orders @ Harbour Grill's!"
                    frmError.ShowDialog()
                    showNumpad()
                    Exit Sub
                End If
            End If


            If staffDTO.t_staffIDProperty > 0 Then

                ' These form-wide values record who is logged in for later order handling.
                theStaffName = staffDTO.t_nameProperty
                theStaffID = staffDTO.t_staffIDProperty

                ''change header
                Me.Text = "ELRODEX POS | Welcome, " + StrConv(staffDTO.t_nameProperty, VbStrConv.ProperCase) + "."

                lblDesc.Text = "Description"

                ''restrict acess
                Dim mainFunctions As New mainFunctions
                ' Which controls are restricted depends on the staff member's admin flag from the
                ' lookup.
                mainFunctions.restrictAccess(staffDTO.t_adminProperty)

                ''enable
                isLoggedIn = 1

            Else ''show wrong pass
                lblWrongPass.Visible = True
            End If


        End If
        ' Clears the sales entry buffer, which is separate from the _Login buffer, on every path
        ' except the clock-in exit.
        theLabel = ""
        AmountEntered = 0
    End Sub

    ''' <summary>
    ''' Each digit key appends its character and converts the whole string to a number, so leading
    ''' zeros vanish. Pressing 0, 0, 7 stores "007" and the value 7, so "007" and "7" log in as the
    ''' same staff member. Keys 1 to 9 below work the same way.
    ''' </summary>
    Private Sub btn_0_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_0_login.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "0"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_1_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_1_login.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "1"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub


    Private Sub btn_2_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_2_login.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "2"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_3_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_3_login.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "3"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_4_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_4_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "4"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_5_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_5_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "5"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_6_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_6_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "6"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_7_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_7_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "7"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_8_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_8_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "8"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    Private Sub btn_9_login_Click(sender As System.Object, e As System.EventArgs) Handles btn_9_login.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        lblWrongPass.Visible = False

        theLabel_Login = theLabel_Login + "9"
        AmountEntered_Login = theLabel_Login
        PopulateLabel()
    End Sub

    ''' <summary>
    ''' Clear wipes the whole PIN; there is no single-digit backspace.
    ''' </summary>
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        resetlogin()
    End Sub

    ''' <summary>
    ''' Rebuilds the mask from scratch with one asterisk per entered character, so "4821" shows as
    ''' "****" and an empty PIN shows nothing.
    ''' </summary>
    Sub PopulateLabel()

        lblNumberEntered.Text = ""
        If theLabel_Login.Length > 0 Then

            ' Count here is the character count of the string, equal to Length, so the loop adds
            ' exactly one asterisk per digit.
            For i As Integer = 0 To theLabel_Login.Count - 1 Step 1
                lblNumberEntered.Text = lblNumberEntered.Text + "*"

            Next

        End If


    End Sub
End Class
