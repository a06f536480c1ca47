' Resets the till form between orders and decides which payment buttons the form shows. checkAllOK
' reads a mode value from the registry and picks the restaurant type. It also locks the payment
' buttons when the licence has expired, and it loads options and invoice details into Constants.
' startNewOrder reads Constants.optionsDTO, so those options must be loaded before it runs.
' startNewOrder hides every payment button, and setTableOrTakeaway shows them again according to
' restType and defaultCulture. printToZebra sends chosen cart lines to a printer, and
' removeDecimalDigit rounds a currency amount to five cents.
Imports JALRATIX.Common
Imports JALRATIX.DTO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints to one printer each cart line whose product is flagged for that printer. printerID is
    ''' an index into the flag list that the DAO returns for the product, so it must be less than
    ''' that list's length. A flag of 1 means the line goes to this printer.
    ''' </summary>
    Public Sub printToZebra(ByVal printerID As Integer)
        For i = 0 To cartDTO.Count - 1 Step 1
            Dim productDAO As New JALRATIX.DAO.Product.ProductDAOImpl()
            Dim productPrinters As New List(Of Integer)
            ' Builds the printer flag list from both the product ID and the product text of the
            ' cart line.
            productPrinters = productDAO.getPrinterForProduct(cartDTO(i).t_productIDProperty, cartDTO(i).t_productProperty)
            If (productPrinters(printerID) = 1) Then
                ' Each matching cart line becomes its own one-item list, so the printer gets a
                ' separate job for every line rather than one combined ticket.
                Dim printList As New List(Of DTO.Printing.printOrderSmallDTO)
                Dim item As New DTO.Printing.printOrderSmallDTO
                ' When no delivery address is set, the table button's caption is printed in its
                ' place. For example, a caption of "Table 4" prints as "TABLE 4".
                If deliveryAdd1.Trim = "" Then
                    item.T_addressProperty = UCase(btnSelectTable.Text)
                Else
                    item.T_addressProperty = UCase(deliveryAdd1)
                End If
                ' The product field carries the quantity and the product text, for example "2*
                ' Burger". Windows line breaks in the product text are changed to bare line feeds
                ' before printing.
                item.T_businessNameProperty = cartDTO(i).t_qtyProperty & "* " & cartDTO(i).t_productProperty.Replace(vbCrLf, vbLf)
                printList.Add(item)
                Common.doPrint.printToZebraPrinter(printList, printerID)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits a number into its whole part and its fraction. The whole part goes back through
    ''' wholePart and the fraction is the return value. For 12.75, wholePart becomes 12 and 0.75 is
    ''' returned.
    ''' </summary>
    Public Function SplitDecimal(ByVal number As Decimal, _
            ByRef wholePart As Decimal) As Decimal
        ' Math.Truncate rounds toward zero, so for -3.4 wholePart is -3 and the returned fraction
        ' is -0.4, not 0.6.
        wholePart = Math.Truncate(number)
        Return number - wholePart
    End Function

    ''' <summary>
    ''' Puts the form back at the login screen. It begins a fresh order, clears the staff member and
    ''' hides the working panels.
    ''' </summary>
    Public Sub showNumpad()
        ' This runs first, so the order state and the payment buttons are reset before any panel
        ' is moved. startNewOrder needs Constants.optionsDTO to be loaded already.
        startNewOrder()
        theStaffID = 0
        theStaffName = 0
        ' These panels are hidden by moving them to (5000, 5000), off any normal screen, rather
        ' than by setting Visible. Moving them back to real coordinates shows them again.
        xPanel_popup.Location = New Point(5000, 5000)
        xPanel_covers.Location = New Point(5000, 5000)
        xPanel_Customer.Location = New Point(5000, 5000)
        xPanel_Customize.Location = New Point(5000, 5000)
        xPanel_Delivery.Location = New Point(5000, 5000)
        ' panelToHideFloor is given the floor panel's width and height so that it can cover that
        ' area while the floor panel is hidden.
        panelToHideFloor.Size = New System.Drawing.Point(xPanel_Floor.Width, xPanel_Floor.Height)
        xPanel_Floor.Visible = False
        xPanel_Login.Location = New Point(5000, 5000)
        xPanel_PayTable.Location = New Point(5000, 5000)
        xPanel_Split.Location = New Point(5000, 5000)
        xPanel_TableOptions.Location = New Point(5000, 5000)
        xPanel_Tap.Location = New Point(5000, 5000)
        xPanel_Main.Visible = False
        Me.Text = softwareName

        ' The two login panels go back to positions kept in loginNewX/Y and loginFirstX/Y, so
        ' those fields must be set before this runs.
        Panel1_Login_New.Location = New Point(loginNewX, loginNewY)
        xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)

        ' Places the end button 105 pixels in from the right edge of the primary screen, 5 pixels
        ' from the top. The position follows the screen width, not the form width.
        btnEnd.Location = New System.Drawing.Point(Screen.PrimaryScreen.Bounds.Width - 105, 5)

        btnClocksApp.Location = New System.Drawing.Point(6, 6)
        lblTrialDays.Location = New System.Drawing.Point(6, 50)
        lnkAddDays.Location = New System.Drawing.Point(6, 67)

    End Sub

    ''' <summary>
    ''' Reads the configured mode and sets the restaurant type from it. It also disables payment
    ''' when the licence has expired, sets the default customer the first time it runs, and loads
    ''' options and invoice details.
    ''' </summary>
    Public Sub checkAllOK()
        Dim theDAO As New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl()
        If isServer = 1 Then
            Me.Text = "ELRODEX POS (client)"
            lblDesc.Text = "Description"
        End If
        Dim theMainFunctions As New mainFunctions()
        Try
            Dim isForMobile As Integer = 0

            Dim value As Object
            ' Opens the key read-only. If the key does not exist, regKey is Nothing and GetValue
            ' throws. The outer Catch then sets restaurant type 0.
            Using regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
                value = regKey.GetValue("isMobile")
            End Using

            ' A missing isMobile value counts as mode 0, and "0" is written back so later reads
            ' find it. Writing needs write access to LocalMachine; if the write fails, the error
            ' is ignored and the mode stays 0.
            If value Is Nothing Then
                isForMobile = 0
                Try
                    Dim subKey As Microsoft.Win32.RegistryKey
                    subKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
                    subKey.SetValue("isMobile", "0")
                    subKey.Close()
                Catch ex As Exception
                End Try
            Else
                ' Only the strings "0", "1" and "2" are recognised. Any other value leaves
                ' isForMobile at 0.
                If value = "0" Then
                    isForMobile = 0
                ElseIf value = "1" Then
                    isForMobile = 1
                ElseIf value = "2" Then
                    isForMobile = 2
                End If
            End If

            ' The mode number goes straight to changeRestType. Mode 0 and any unmatched value both
            ' give type 0.
            If isForMobile = 1 Then
                theMainFunctions.changeRestType(1)
            ElseIf isForMobile = 2 Then
                theMainFunctions.changeRestType(2)
            ElseIf isForMobile = 3 Then
                theMainFunctions.changeRestType(3)
            Else
                theMainFunctions.changeRestType(0)
            End If

        Catch ex As Exception
            theMainFunctions.changeRestType(0)
        End Try

        ' An expired licence disables the cash, card, append and account buttons. These buttons
        ' are only disabled here, never re-enabled.
        If Constants.isExpired = 1 Then
            btnCash.Enabled = False
            btnEftpos.Enabled = False
            btnCash_2.Enabled = False
            btnAppendTakeaway.Enabled = False
            btnEftpos_2.Enabled = False
            btnAccount.Enabled = False
            btnAccount_2.Enabled = False
        End If
        ' firstLoad makes this block run once. It sets the default customer (ID 1000, "Cash Sale")
        ' and empty addresses, then increments firstLoad so later calls skip it.
        If firstLoad = 0 Then
            btnMyCustomer.Text = "Select Customer"
            customerName = "Cash Sale"
            customerID = 1000
            lblCustomersTable.Text = ""
            btnSearchCustomersTable.Text = "Search Customers"
            deliveryAdd1 = ""
            deliveryAdd2 = ""
            deliveryAdd3 = ""
            postalAdd2 = ""
            postalAdd3 = ""
            firstLoad = firstLoad + 1
        End If
        ' Options and invoice details are loaded again on every call. startNewOrder reads
        ' reLogoutProperty from these options.
        Constants.optionsDTO = theDAO.getOptions()
        Constants.invoiceDTO = theDAO.getInvoiceDetails

    End Sub

    ''' <summary>
    ''' Rounds a formatted currency amount to the nearest five cents, using the last character of
    ''' the string to choose the change. theNumberString and theNumber must show the same amount.
    ''' The string's last character must be a digit, because it is turned into an Integer.
    ''' </summary>
    Function removeDecimalDigit(ByVal theNumberString As String, ByVal theNumber As Double) As String
        ' Amounts in the ar-AE and ar-SA cultures are returned unchanged, parentheses included.
        If defaultCulture = "ar-AE" Or defaultCulture = "ar-SA" Then
            Return theNumberString
        End If
        Dim theAmount As String = ""
        ' Removes the parentheses that some cultures put around negative currency values, so the
        ' last character is a digit. For digits 0 and 5, and when theNumber is 0, this stripped
        ' string is returned as it is.
        theNumberString = theNumberString.Replace("(", "")
        theNumberString = theNumberString.Replace(")", "")

        Dim theLastDigit As Integer = theNumberString.Substring(theNumberString.Length - 1)
        theAmount = theNumberString
        ' For positive amounts, 1 and 2 move down to 0, 3 and 4 move up to 5, 6 and 7 move down to
        ' 5, and 8 and 9 move up to the next 0. For example, 12.43 ends in 3 and becomes 12.45.
        If theNumber > 0 Then
            If theLastDigit = 0 Then
            ElseIf theLastDigit = 1 Then
                Dim theNewNumber As Double = theNumber - 0.01
                ' The adjusted value is formatted again as currency in defaultCulture. The
                ' culture's currency decimal places hide small floating-point error, so
                ' 12.45000001 still shows as 12.45.
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 2 Then
                Dim theNewNumber As Double = theNumber - 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 3 Then
                Dim theNewNumber As Double = theNumber + 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 4 Then
                Dim theNewNumber As Double = theNumber + 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 5 Then
            ElseIf theLastDigit = 6 Then
                Dim theNewNumber As Double = theNumber - 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 7 Then
                Dim theNewNumber As Double = theNumber - 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 8 Then
                Dim theNewNumber As Double = theNumber + 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 9 Then
                Dim theNewNumber As Double = theNumber + 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            End If
        ElseIf theNumber < 0 Then
            If theLastDigit = 0 Then
            ElseIf theLastDigit = 1 Then
                Dim theNewNumber As Double = theNumber + 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 2 Then
                Dim theNewNumber As Double = theNumber + 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 3 Then
                Dim theNewNumber As Double = theNumber - 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 4 Then
                Dim theNewNumber As Double = theNumber - 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 5 Then
            ElseIf theLastDigit = 6 Then
                Dim theNewNumber As Double = theNumber + 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 7 Then
                Dim theNewNumber As Double = theNumber + 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 8 Then
                Dim theNewNumber As Double = theNumber - 0.02
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastDigit = 9 Then
                Dim theNewNumber As Double = theNumber - 0.01
                theAmount = theNewNumber.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            End If
        End If
        Return theAmount
    End Function

    ''' <summary>
    ''' Clears everything from the previous order: customer, addresses, totals, discounts, cart,
    ''' vouchers and payment buttons. setTableOrTakeaway must run afterwards to show the payment
    ''' buttons again.
    ''' </summary>
    Public Sub startNewOrder()
        ' When the reLogout option is 1, each new order also ends the login. Constants.optionsDTO
        ' must already be loaded, or this line throws.
        If Constants.optionsDTO.reLogoutProperty = 1 Then
            isLoggedIn = 0
        End If
        EFTPOSDetails = ""
        isUsual = 0
        rd1_delivery.Checked = True
        doNotShowPopupAgain = 0
        TableTakeawaySelected = 0
        btnSelectTable.Text = "Select Table"

        lblAlreadyPaid.Text = ""
        lnkCustomerStatement.Visible = False
        ' The customer reset gives the same defaults as checkAllOK's first-load block: ID 1000 and
        ' "Cash Sale".
        customerDiscount = 0
        btnMyCustomer.Text = "Select " & "Customer"
        customerName = "Cash Sale"
        lblCustomersTable.Text = ""
        btnSearchCustomersTable.Text = "Search " & "Customers"
        customerID = 1000
        deliveryAdd1 = ""
        deliveryAdd2 = ""
        deliveryAdd3 = ""
        postalAdd2 = ""
        postalAdd3 = ""
        t_address1_delivery.Text = ""
        t_address2_delivery.Text = ""
        t_address3_delivery.Text = ""
        btnLoyalty.Enabled = False
        ' The account buttons show a zero balance, formatted with the current thread culture
        ' through {0:C}. The totals below are set to a literal "$0.00" instead.
        btnLoyalty.Text = "Account" & vbCrLf & String.Format("{0:C}", 0)
        btnLoyalty_2.Enabled = False
        btnLoyalty_2.Text = "Account" & vbCrLf & String.Format("{0:C}", 0)

        numberOfPeople = 0

        deliveryAdd1 = ""
        deliveryAdd2 = ""
        deliveryAdd3 = ""

        AmountEntered = 0.0
        theLabel = ""
        DotEntered = 0
        txtDiscount.Text = "$0.00"
        txtTotal.Text = "$0.00"
        ' The two total labels copy txtTotal so that all three read the same value.
        lblTotal.Text = txtTotal.Text
        lblTotal_2.Text = lblTotal.Text
        orderTotal = 0.0

        eftposDTO = New List(Of DTO.SimplyTouchTill.eftposDTO)
        orderDiscount = 0.0
        orderGST = 0.0
        orderTotalAfterDiscount = 0.0
        orderProfit = 0.0
        orderDiscountExtra = 0.0
        t_notes = ""
        cboType.SelectedIndex = 0
        ' Empties the shared cart and then binds the grid to a new empty list. The grid shows no
        ' rows and still has columns generated from the cartDTO type.
        cartDTO.Clear()
        makeDouble()
        Dim cartL As New List(Of DTO.Product.cartDTO)
        dgCart.DataSource = cartL
        ' The column index comes from the order of the generated columns, so the cartDTO type must
        ' have at least seven bound properties. The string "70" is converted to the Integer width.
        dgCart.Columns(6).Width = "70"

        btn_cat_1.Select()

        TableTakeawaySelected = 0
        ' This replaces the "Select Table" caption set earlier, so a new order shows "PLEASE
        ' SELECT".
        btnSelectTable.Text = "PLEASE SELECT"

        btn5Dollars.Visible = False
        btn10Dollars.Visible = False
        btn20Dollars.Visible = False
        btn100Dollars.Visible = False
        btn50Dollars.Visible = False

        btn2Dollars.Visible = False
        btn1Dollar.Visible = False
        btn50_Discount.Visible = False
        btn20_Discount.Visible = False
        btn10Cents.Visible = False
        btn5Cents.Visible = False

        ' Every tender button is hidden until setTableOrTakeaway runs, so no payment can be
        ' started before a table or takeaway is chosen.
        btnCash.Visible = False
        btnEftpos.Visible = False
        btnCash_2.Visible = False
        btnAppendTakeaway.Visible = False
        btnEftpos_2.Visible = False
        btnMastercard.Visible = False
        btnWastage.Visible = False
        btnVisa.Visible = False
        btnOnlinePayment.Visible = False
        btnAmex.Visible = False
        btnLoyalty.Visible = False
        btnAccount.Visible = False
        btnAccount_2.Visible = False
        btnDelivery.Visible = False



        btn_cat_1.Select()
        ' After the fields are reset, the next takeaway number is fetched, the payment area is
        ' cleared and the customer display is refreshed, in that order.
        getNextTakeawayID(0)
        clearPay()
        populateCustomerDisplay()
        theDriver = 0
        btnVoucher.Text = "Gift Voucher"
        ' A new voucher list replaces the old one, so vouchers from the last order are not carried
        ' over.
        voucherToUse = New List(Of DTO.Customer.voucherToUseDTO)
        btn_show_pay.Enabled = True
        t_address4_delivery.Text = ""
        t_address1_delivery.Text = ""
        t_address2_delivery.Text = ""
        t_address3_delivery.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the payment buttons for the current restaurant type and culture. It reverses the
    ''' hiding done by startNewOrder.
    ''' </summary>
    Public Sub setTableOrTakeaway()
        btnDelivery.Visible = True
        ' Restaurant types 1 to 3 show only the delivery, append and account buttons. All
        ' cash-denomination and direct tender buttons stay hidden.
        If (restType = 1 Or restType = 2 Or restType = 3) Then
            btn5Dollars.Visible = False
            btn10Dollars.Visible = False
            btn20Dollars.Visible = False
            btn100Dollars.Visible = False
            btn50Dollars.Visible = False

            btn2Dollars.Visible = False
            btn1Dollar.Visible = False
            btn50_Discount.Visible = False
            btn20_Discount.Visible = False
            btn10Cents.Visible = False
            btn5Cents.Visible = False

            btnCash.Visible = False
            btnEftpos.Visible = False
            btnCash_2.Visible = False
            btnAppendTakeaway.Visible = True
            btnEftpos_2.Visible = False
            btnMastercard.Visible = False
            btnWastage.Visible = False
            btnVisa.Visible = False
            btnOnlinePayment.Visible = False
            btnAmex.Visible = False
            btnLoyalty.Visible = False
            btnAccount.Visible = True
            btnAccount_2.Visible = True

        Else
            ' en-AU shows the main denomination buttons and only the coin-sized buttons from the
            ' _2 set. The _2 note buttons are not changed here, so they keep their earlier
            ' visibility.
            If defaultCulture = "en-AU" Then
                btn5Dollars.Visible = True
                btn10Dollars.Visible = True
                btn20Dollars.Visible = True
                btn100Dollars.Visible = True
                btn50Dollars.Visible = True
                btn50Cents.Visible = True
                btn20Cents.Visible = True

                btn2Dollars.Visible = True
                btn1Dollar.Visible = True
                btn50_Discount.Visible = True
                btn20_Discount.Visible = True
                btn10Cents.Visible = True
                btn5Cents.Visible = True

                btn2Dollars_2.Visible = True
                btn1Dollars_2.Visible = True
                btn50Cents_2.Visible = True
                btn20Cents_2.Visible = True
                btn10Cents_2.Visible = True
                btn5Cents_2.Visible = True
            ElseIf defaultCulture = "ar-AE" Then
                btn100Dollars.Visible = True
                btn50Dollars.Visible = True
                btn20Dollars.Visible = True
                btn10Dollars.Visible = True
                btn5Dollars.Visible = True
                btn2Dollars.Visible = True
                btn1Dollar.Visible = True
                btn50Cents.Visible = True
                btn20Cents.Visible = True
                btn10Cents.Visible = True
                btn5Cents.Visible = True

                btn100Dollars.BackgroundImage = My.Resources.Resources.dhs_100
                btn50Dollars.BackgroundImage = My.Resources.Resources.dhs_50
                btn20Dollars.BackgroundImage = My.Resources.Resources.dhs_20
                btn10Dollars.BackgroundImage = My.Resources.Resources.dhs_10
                btn5Dollars.BackgroundImage = My.Resources.Resources.dhs_5
                btn2Dollars.BackgroundImage = My.Resources.Resources.dhs_1_dollar
                btn1Dollar.BackgroundImage = My.Resources.Resources.dhs_50_cents
                btn50Cents.BackgroundImage = My.Resources.Resources.dhs_25_cents
                btn20Cents.BackgroundImage = My.Resources.Resources.dhs_10_cents
                btn10Cents.BackgroundImage = My.Resources.Resources.dhs_5_cents
                btn5Cents.BackgroundImage = My.Resources.Resources.dhs_1_cent

                btn100Dollars_2.Visible = True
                btn50Dollars_2.Visible = True
                btn20Dollars_2.Visible = True
                btn10Dollars_2.Visible = True
                btn5Dollars_2.Visible = True
                btn2Dollars_2.Visible = True
                btn1Dollars_2.Visible = True
                btn50Cents_2.Visible = True
                btn20Cents_2.Visible = True
                btn10Cents_2.Visible = True
                btn5Cents_2.Visible = True

                btn100Dollars_2.BackgroundImage = My.Resources.Resources.dhs_100
                btn50Dollars_2.BackgroundImage = My.Resources.Resources.dhs_50
                btn20Dollars_2.BackgroundImage = My.Resources.Resources.dhs_20
                btn10Dollars_2.BackgroundImage = My.Resources.Resources.dhs_10
                btn5Dollars_2.BackgroundImage = My.Resources.Resources.dhs_5
                btn2Dollars_2.BackgroundImage = My.Resources.Resources.dhs_1_dollar
                btn1Dollars_2.BackgroundImage = My.Resources.Resources.dhs_50_cents
                btn50Cents_2.BackgroundImage = My.Resources.Resources.dhs_25_cents
                btn20Cents_2.BackgroundImage = My.Resources.Resources.dhs_10_cents
                btn10Cents_2.BackgroundImage = My.Resources.Resources.dhs_5_cents
                btn5Cents_2.BackgroundImage = My.Resources.Resources.dhs_1_cent
            ElseIf defaultCulture = "ar-SA" Then
                btn100Dollars.Visible = True
                btn50Dollars.Visible = True
                btn20Dollars.Visible = True
                btn10Dollars.Visible = True
                btn5Dollars.Visible = True
                btn2Dollars.Visible = True
                btn1Dollar.Visible = True
                btn50Cents.Visible = True
                btn20Cents.Visible = True
                btn10Cents.Visible = True
                btn5Cents.Visible = True

                btn100Dollars.BackgroundImage = My.Resources.Resources.sr_500
                btn50Dollars.BackgroundImage = My.Resources.Resources.sr_100
                btn20Dollars.BackgroundImage = My.Resources.Resources.sr_50
                btn10Dollars.BackgroundImage = My.Resources.Resources.sr_10
                btn5Dollars.BackgroundImage = My.Resources.Resources.sr_5
                btn2Dollars.BackgroundImage = My.Resources.Resources.sr_2
                btn1Dollar.BackgroundImage = My.Resources.Resources.sr_1
                btn50Cents.BackgroundImage = My.Resources.Resources.sr_50_cents
                btn20Cents.BackgroundImage = My.Resources.Resources.sr_25_cents
                btn10Cents.BackgroundImage = My.Resources.Resources.sr_10_cents
                btn5Cents.BackgroundImage = My.Resources.Resources.sr_5_cents

                btn100Dollars_2.Visible = True
                btn50Dollars_2.Visible = True
                btn20Dollars_2.Visible = True
                btn10Dollars_2.Visible = True
                btn5Dollars_2.Visible = True
                btn2Dollars_2.Visible = True
                btn1Dollars_2.Visible = True
                btn50Cents_2.Visible = True
                btn20Cents_2.Visible = True
                btn10Cents_2.Visible = True
                btn5Cents_2.Visible = True

                btn100Dollars_2.BackgroundImage = My.Resources.Resources.sr_500
                btn50Dollars_2.BackgroundImage = My.Resources.Resources.sr_100
                btn20Dollars_2.BackgroundImage = My.Resources.Resources.sr_50
                btn10Dollars_2.BackgroundImage = My.Resources.Resources.sr_10
                btn5Dollars_2.BackgroundImage = My.Resources.Resources.sr_5
                btn2Dollars_2.BackgroundImage = My.Resources.Resources.sr_2
                btn1Dollars_2.BackgroundImage = My.Resources.Resources.sr_1
                btn50Cents_2.BackgroundImage = My.Resources.Resources.sr_50_cents
                btn20Cents_2.BackgroundImage = My.Resources.Resources.sr_25_cents
                btn10Cents_2.BackgroundImage = My.Resources.Resources.sr_10_cents
                btn5Cents_2.BackgroundImage = My.Resources.Resources.sr_5_cents
            Else
                btn5Dollars_2.Visible = False
                btn10Dollars_2.Visible = False
                btn20Dollars_2.Visible = False
                btn100Dollars_2.Visible = False
                btn50Dollars_2.Visible = False
                btn50Cents.Visible = False
                btn20Cents.Visible = False

                btn2Dollars.Visible = False
                btn1Dollar.Visible = False
                btn50_Discount.Visible = False
                btn20_Discount.Visible = False
                btn10Cents.Visible = False
                btn5Cents.Visible = False

                btn2Dollars_2.Visible = False
                btn1Dollars_2.Visible = False
                btn50Cents_2.Visible = False
                btn20Cents_2.Visible = False
                btn10Cents_2.Visible = False
                btn5Cents_2.Visible = False
            End If
            ' For restaurant type 0, whatever the culture, all tender buttons become visible.
            ' Visibility does not re-enable buttons that checkAllOK disabled for an expired
            ' licence.
            btnCash.Visible = True
            btnEftpos.Visible = True
            btnCash_2.Visible = True
            btnAppendTakeaway.Visible = True
            btnEftpos_2.Visible = True
            btnMastercard.Visible = True
            btnWastage.Visible = True
            btnVisa.Visible = True
            btnOnlinePayment.Visible = True
            btnAmex.Visible = True
            btnLoyalty.Visible = True
            btnAccount.Visible = True
            btnAccount_2.Visible = True
        End If
    End Sub
End Class
