Imports System.Data.SqlClient
Imports Tyro.Integ
Imports JALRATIX.Common
Imports JALRATIX.DAO.Order

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Fields"
    Public appendOrderItemsLastID As Integer = 0
    Public appendOrderItemsLastID_2 As Integer = 0
    Public alwaysScrollReservationsToBottom As Integer = 0
    Private barcodeData_Login_New As String = ""
    Public boxID As Integer = 0
    Public comingFromMain_CustomPizza As Integer = 0
    Public customize_t_productID As Integer = 0
    Public defaultCat As Integer = 1
    Public defaultSubCat As Integer = 1
    Public defaultCat_2 As Integer = 1
    Public defaultSubCat_2 As Integer = 1
    Public t_from As Integer = 5
    Public t_from_2 As Integer = 12
    Public t_until As Integer = 12
    Public t_until_2 As Integer = 3
    Public isClockedIn As Integer = 0
    Public isScaleEnabled As Integer = 0
    Public isSelectedAppend As Integer = 0
    Public levelSelected As Integer = 1
    Public miscPrice As Double = 0.0
    Public miscProductID As Integer = 0
    Public orderProfit As Double = 0.0
    Public picture_CustomPizza As String = ""
    Public t_productID_CustomPizza As Integer = 0
    Public t_qty_CustomPizza As Integer = 0
    Public t_sellingPrice_CustomPizza As String = ""
    Public Shared tableNames As New List(Of DTO.SimplyTouchForTakeaway.tableNamesDTO)
    Public theBarcodeProduct As Integer = 0
    Public theFullAmountToReturn As Double = 0.0
    Private _adapter As TerminalAdapter
#End Region

#Region "Barcode"
    ''' <summary>
    ''' Ends a scan: the capture flag is cleared and the scanned code is looked up among shown
    ''' products. A match goes into the cart on the order screen; 1 means the code is unknown.
    ''' </summary>
    Public Function enterKeyPressed() As Integer
        barcodeFlag = 0
        If barcodeData Is Nothing OrElse barcodeData.Trim = "" Then Return 0
        Dim code As String = barcodeData.Trim
        barcodeData = ""
        Dim found As List(Of DTO.Product.productBarcodeSearch) = productDAO.searchByBarcode(code, 0)
        For Each p As DTO.Product.productBarcodeSearch In found
            If CStr(p.t_barcodeProperty) = code Then
                theBarcodeProduct = CInt(p.IDProperty)
                If xPanel_Main.Visible And xPanel_Main.Enabled Then updateCart(theBarcodeProduct, "", 0.0)
                Return 0
            End If
        Next
        Return 1
    End Function

    Public Sub showBarcodeError()
        frmError.lblError.Text = "Barcode not found!" & vbCrLf & "Please scan the item again or add it by hand."
        hideThenShow(0)
    End Sub
#End Region

#Region "Screens"
    Public Sub showFloorMap()
        xPanel_Main.Visible = False
        xPanel_TableOptions.Location = New Point(5000, 5000)
        xPanel_PayTable.Location = New Point(5000, 5000)
        xPanel_Split.Location = New Point(5000, 5000)
        xPanel_covers.Location = New Point(5000, 5000)
        xPanel_Tap.Location = New Point(5000, 5000)
        Panel1_Login_New.Location = New Point(5000, 5000)
        xPanel_LoginFirst.Location = New Point(5000, 5000)
        doLoadFloorMap()
        showLevel(levelSelected)
    End Sub

    ''' <summary>
    ''' Brings the floor back where it was covered (panelToHideFloor), at its place on the form.
    ''' </summary>
    Public Sub doLoadFloorMap()
        xPanel_Floor.Location = New Point(15, 20)
        xPanel_Floor.Visible = True
        panelToHideFloor.Size = New Point(0, 0)
    End Sub

    ''' <summary>
    ''' Takes the level tables off the floor so only the tabs (tbl101-tbl150) show.
    ''' </summary>
    Public Sub hideTables()
        For Each b As Button In levelTables()
            b.Visible = False
        Next
    End Sub

    Public Sub showMainPanel()
        panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
        xPanel_Floor.Visible = False
        xPanel_TableOptions.Location = New Point(5000, 5000)
        xPanel_Login.Location = New Point(5000, 5000)
        xPanel_Main.Location = New Point(15, 20)
        xPanel_Main.Enabled = True
        showMainPanel_2()
        setTableOrTakeaway()
        ' The staff member's default page for this time of day: t_from to t_until, else the
        ' second slot t_from_2 to t_until_2 (which may run past midnight).
        Dim h As Integer = Now.Hour
        Dim second As Boolean = If(t_from_2 <= t_until_2, h >= t_from_2 And h < t_until_2, h >= t_from_2 Or h < t_until_2) And Not (h >= t_from And h < t_until)
        catPage = If(second, defaultCat_2, defaultCat)
        categoryClicked = If(second, defaultSubCat_2, defaultSubCat)
        If catPage < 1 Or catPage > 4 Then catPage = 1
        If categoryClicked < 1 Or categoryClicked > 6 Then categoryClicked = 1
        productPage = 1
        showFirstNextPageButtons(0)
        populateAllProducts()
        btn_cat_1.Select()
    End Sub

    ''' <summary>
    ''' The staff login panel for table work; goBackAfterLogin says where btnLogin_Click returns.
    ''' </summary>
    Public Sub showLogin()
        resetlogin()
        lblWrongPass.Visible = False
        xPanel_Login.Location = New Point((Constants.screenSize / 2) - 408, 63)
    End Sub

    ''' <summary>
    ''' Opens the chosen table (1-50, 101-150) or takeaway (51-100): tables go through
    ''' populateTableOptions, which shows their open orders or the order screen.
    ''' </summary>
    Public Sub selectTableTakeaway()
        If TableTakeawaySelected > 50 And TableTakeawaySelected < 101 Then
            btnSelectTable.Text = "TAKEAWAY: " & TableTakeawaySelected
        Else
            btnSelectTable.Text = "TABLE: " & getTableName(TableTakeawaySelected)
        End If
        populateTableOptions()
    End Sub

    Public Sub showSplitBill()
        xPanel_PayTable.Location = New Point(5000, 5000)
        xPanel_Split.Location = New Point((Constants.screenSize / 2) - 408, 43)
    End Sub

    Public Sub showClocksApp()
        numberToClockIn = 0
        lblClocksStars.Text = ""
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
            clocksAppID = CInt(Val(key.GetValue("ClocksApp", "0")))
            clocksBranchID = CInt(Val(key.GetValue("ClocksAppBranchID", "0")))
            key.Close()
        Catch ex As Exception
        End Try
        If clocksAppID > 0 Then
            pnlClocksLogin.Location = New Point(5000, 5000)
            pnlClocksLoggedIn.Location = New Point(1, 465)
            lblAppID.Text = clocksAppID
            If allStaff.Count = 0 Then
                Try
                    Dim l_ClocksApp As New clocksappWS.ClocksApp_WSSoapClient
                    allStaff = l_ClocksApp.searchStaffV2(clocksAppID, clocksBranchID)
                Catch ex As Exception
                End Try
            End If
        Else
            pnlClocksLoggedIn.Location = New Point(5000, 5000)
            pnlClocksLogin.Location = New Point(1, 465)
        End If
        Panel1_Login_New.Location = New Point(5000, 5000)
        xPanel_LoginFirst.Location = New Point(5000, 5000)
        xPanel_ClocksApp.Location = New Point(15, 20)
    End Sub

    Private Sub btnCloseClocksApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseClocksApp.Click
        numberToClockIn = 0
        lblClocksStars.Text = ""
        xPanel_ClocksApp.Location = New Point(5000, 5000)
        showNumpad()
    End Sub

    ''' <summary>
    ''' Closes the change panel and gives the order screen back.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        xPanel_Change.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' The till fills the screen; screenSize is its width, as the panels are placed from it.
    ''' </summary>
    Public Sub doDraw()
        Me.WindowState = FormWindowState.Maximized
        Constants.screenSize = Screen.PrimaryScreen.Bounds.Width
    End Sub

    ''' <summary>
    ''' Fits the screens to a 1366 or 1280 wide tablet: the wide panels take the screen width less
    ''' their margins, and the sub-panels opened at X=147 fit beside the cart (920 wide).
    ''' </summary>
    Public Sub resizeForTablet(ByVal theWidth As Integer)
        Dim w As Integer = theWidth - 30
        xPanel_Main.Width = w
        xPanel_Floor.Width = w
        xPanel_TableOptions.Width = w
        xPanel_PayTable.Width = w
        For Each p As Panel In New Panel() {xPanel_popup, xPanel_Customize, xPanel_PayTakeaway, xPanel_InviteSMS, xPanel_SMSPro, xPanel_Separators, xPanel_PayiTakeOut, xPanel_Change}
            p.Width = Math.Min(p.Width, theWidth - 147 - 30)
        Next
    End Sub
#End Region

#Region "Tables"
    ''' <summary>
    ''' The name given to a table in tableNames, else its number. Level-2 buttons tbl151-tbl200
    ''' are tables 51-100 on the floor, so 151-200 give the name of 51-100.
    ''' </summary>
    Public Shared Function getTableName(ByVal tableID As Integer) As String
        If tableID > 150 And tableID <= 200 Then tableID -= 100
        If tableNames Is Nothing OrElse tableNames.Count = 0 Then
            tableNames = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getTableNames()
        End If
        For Each t As DTO.SimplyTouchForTakeaway.tableNamesDTO In tableNames
            If t.tableIDProperty = tableID AndAlso Trim(t.t_nameProperty) <> "" Then Return t.t_nameProperty
        Next
        Return CStr(tableID)
    End Function

    ''' <summary>
    ''' nextAvailableID becomes the first free takeaway number (51-100) after today's last one;
    ''' with 0 the new order becomes that takeaway until a table is chosen.
    ''' </summary>
    Public Sub getNextTakeawayID(ByVal isForOrder As Integer)
        Dim dao As New orderDAOImpl
        Dim lastID As Integer = 50
        Dim notes As String = dao.getLastTakeawayID()
        If notes.Contains("TAKEAWAY: ") Then lastID = CInt(Val(notes.Substring(notes.IndexOf("TAKEAWAY: ") + 10)))
        nextAvailableID = dao.getNextAvailableTakeawayID(lastID)
        If isForOrder = 0 Then TableTakeawaySelected = nextAvailableID
    End Sub
#End Region

#Region "Cart and pay"
    Public Sub makeDouble()
        txtTotal.Text = orderTotal.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
        lblTotal.Text = txtTotal.Text
        lblTotal_2.Text = lblTotal.Text
        txtChange.Text = (AmountEntered - orderTotal).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
        If AmountEntered - orderTotal < 0 Then
            txtChange.BackColor = Color.FromArgb(255, 128, 128)
        Else
            txtChange.BackColor = Color.White
        End If
    End Sub

    Public Sub clearPay()
        theLabel = ""
        AmountEntered = 0
        DotEntered = 0
        eftposDTO = New List(Of DTO.SimplyTouchTill.eftposDTO)
        lblAlreadyPaid.Text = ""
        makeDouble()
    End Sub

    ''' <summary>
    ''' Gives back the pay buttons that a card payment in progress disabled.
    ''' </summary>
    Public Sub enableAfterEftpos()
        xPanel_Main.Enabled = True
        btnCash.Enabled = True
        btnEftpos.Enabled = True
        btnCash_2.Enabled = True
        btnEftpos_2.Enabled = True
        btnAppendTakeaway.Enabled = True
        btnAccount.Enabled = True
        btnAccount_2.Enabled = True
    End Sub

    Public Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer
        Dim r As New Random(System.DateTime.Now.Millisecond)
        If MinNumber > MaxNumber Then
            Dim t As Integer = MinNumber
            MinNumber = MaxNumber
            MaxNumber = t
        End If
        Return r.Next(MinNumber, MaxNumber)
    End Function

    ''' <summary>
    ''' Gives the line just added by updateCart the stored description, quantity and unit price.
    ''' </summary>
    Public Sub addFromUpdateCart(ByVal description As String, ByVal qty As Object, ByVal unitPrice As Double, ByVal extra As Integer)
        If cartDTO.Count = 0 Then Exit Sub
        Dim line As DTO.Product.cartDTO = cartDTO(cartDTO.Count - 1)
        line.t_productProperty = description
        line.t_qtyProperty = qty
        line.t_sellingPriceProperty = unitPrice + extra
        line.t_totalProperty = Math.Round((unitPrice + extra) * CDbl(qty), 2)
        populateDatagridBG()
    End Sub

    ''' <summary>
    ''' Totals the modified line at theIndexForAppend again and redraws the cart.
    ''' </summary>
    Public Sub addFromUpdateCartForAppend(ByVal description As String, ByVal qty As Object, ByVal sellingPrice As String, ByVal itemCategory As Object, ByVal appendCost As Double)
        Dim line As DTO.Product.cartDTO = cartDTO(theIndexForAppend)
        line.t_totalProperty = Math.Round(CDbl(sellingPrice) * CDbl(qty), 2)
        populateDatagridBG()
    End Sub

    ''' <summary>
    ''' The latest shown promotion: every t_every items of its category since the customer's last
    ''' reward earn one; the reward is told and logged.
    ''' </summary>
    Public Sub doPromotion()
        Dim promo As DTO.Product.promotionDTO = productDAO.getLastPromotion()
        If promo.t_showProperty <> 1 Or promo.t_everyProperty <= 0 Then Exit Sub
        Dim since As Date = promo.t_dateProperty
        Dim lastReward As Date = productDAO.getLastPromotionForCustomer(customerID, promo.IDProperty, since.ToString("yyyy-MM-dd HH:mm:ss"))
        If lastReward > since Then since = lastReward
        Dim count As Double = productDAO.getCustomerItemsForPromo(customerID, since.ToString("yyyy-MM-dd HH:mm:ss"), promo.t_categoryProperty)
        For Each c As DTO.Product.cartDTO In cartDTO
            If c.t_categoryProperty = promo.t_categoryProperty Then count += CDbl(c.t_qtyProperty)
        Next
        If count >= promo.t_everyProperty Then
            Dim log As New DTO.Product.promotionLogDTO
            log.t_promotionIDProperty = promo.IDProperty
            log.t_customerIDProperty = customerID
            log.t_itemProperty = promo.t_categoryProperty
            productDAO.addPromotionLog(log)
            frmInformation.lblInformation.Text = customerName & " has bought " & count & " x " & promo.t_categoryProperty & ": the next one is FREE!"
            hideThenShow(1)
        End If
    End Sub

    ''' <summary>
    ''' Makes customerSelected the order's customer: name, discount, addresses and account.
    ''' </summary>
    Public Sub populateCustomer(ByVal searchText As String, ByVal customerSelected As Object)
        Dim dao As New DAO.Customer.CustomerDAOImpl
        Dim found As List(Of DTO.Customer.customerDTO) = dao.getCustomer(CStr(customerSelected), "customer ID", 0, 0)
        If found.Count = 0 Then Exit Sub
        Dim c As DTO.Customer.customerDTO = found(0)
        customerID = c.t_customerIDProperty
        customerName = Trim(c.t_nameProperty & " " & c.t_surnameProperty)
        customerDiscount = CInt(Val(c.t_loyaltyDiscountProperty))
        deliveryAdd1 = c.t_add1_1Property
        deliveryAdd2 = c.t_add2_1Property
        deliveryAdd3 = c.t_add3_1Property
        postalAdd2 = c.t_city_1Property
        postalAdd3 = c.t_postcode_1Property
        btnMyCustomer.Text = customerName
        btnSearchCustomersTable.Text = customerName
        lblCustomersTable.Text = customerName
        lnkCustomerStatement.Visible = True
        Dim credit As Double = dao.getTotalCreditRemaining(customerID)
        Dim txt As String = If(credit >= 0, "Account" & vbCrLf & String.Format("{0:C}", credit), "Account " & vbCrLf & "-" & String.Format("{0:C}", credit * -1))
        btnLoyalty.Enabled = True
        btnLoyalty.Text = txt
        btnLoyalty_2.Enabled = True
        btnLoyalty_2.Text = txt
        If cartDTO.Count > 0 Then populateDatagridBG()
    End Sub

    ''' <summary>
    ''' Runs the stock updates built for the order and returns one log row for each.
    ''' </summary>
    Public Function createIngredientLog(ByVal orderID As Integer, ByVal stockSql As String) As List(Of DTO.Ingredients.ingredientLogDTO)
        Dim theList As New List(Of DTO.Ingredients.ingredientLogDTO)
        If stockSql Is Nothing OrElse stockSql.Trim = "" Then Return theList
        Dim stockDAO As New orderDAOImpl
        stockDAO.updateBulkStock(stockSql)
        For Each s As String In stockSql.Split(";"c)
            If s.Trim <> "" Then theList.Add(New DTO.Ingredients.ingredientLogDTO)
        Next
        Return theList
    End Function

    ''' <summary>
    ''' Tyro terminal for the split bill; processIndex (8 or 9) says what an approval pays.
    ''' </summary>
    Private ReadOnly Property adapter() As TerminalAdapter
        Get
            If _adapter Is Nothing Then
                _adapter = New TerminalAdapter(New Domain.POSInformation("ELRODEX POS", "ELRODEX POS", "12.0.0", ""))
                AddHandler _adapter.ReceiptReturned, AddressOf YYReceiptReturned
                AddHandler _adapter.ErrorOccured, AddressOf YYErrorOccured
                AddHandler _adapter.TransactionCompleted, AddressOf splitTransactionCompleted
            End If
            Return _adapter
        End Get
    End Property

    Private Sub splitTransactionCompleted(ByVal transaction As Domain.Transaction)
        Dim tyroDTO As New DTO.Order.tyroDTO
        tyroDTO.t_amountProperty = CDbl(lblSplitSelectedBill.Text)
        tyroDTO.t_statusProperty = transaction.Status
        tyroDTO.t_resultProperty = transaction.Result
        tyroDTO.t_auth_codeProperty = transaction.AuthorisationCode
        tyroDTO.t_trans_refProperty = transaction.ReferenceNumber
        tyroDTO.t_card_typeProperty = transaction.CardType
        tyroDTO.t_gen_trans_idProperty = transaction.ID
        Dim tyroDAO As New orderDAOImpl
        tyroDAO.insertTyroTransaction(tyroDTO)
        If transaction.Result = "APPROVED" Then
            eftposSuccess()
        Else
            frmError.lblError.Text = "Eftpos transaction result: " & transaction.Result & ", please try again!"
            hideThenShow(0)
        End If
    End Sub
#End Region

#Region "Popup"
    ''' <summary>
    ''' The option levels of the product's popup are the popups listed under its popup ID.
    ''' </summary>
    Public Sub showPopup()
        allpopups = New DAO.Cache.cacheDAOImpl().getpopupSubCategoriesCache(CStr(popupID))
        initial_allpopups = New List(Of DTO.Popups.popupDTO)(allpopups)
        allClicks = New List(Of DTO.Popups.popupDTO)
        x_returnedCartDTO = New DTO.Product.cartDTO
        isPopupVisible = 1
        xPanel_Main.Enabled = False
        xPanel_popup.Location = New Point(147, 68)
        doEngine()
    End Sub

    ''' <summary>
    ''' Asks the next unanswered level, or ends when every level has a click.
    ''' </summary>
    Public Sub doEngine()
        If allClicks.Count < allpopups.Count Then
            doNext(allpopups(allClicks.Count).t_nameProperty)
        Else
            doEnd()
        End If
    End Sub

    Public Sub doRestartPopup()
        t_originalPrice = initial_t_originalPrice
        t_productDescription = initial_t_productDescription
        popupID = initial_popupID
        t_productID = initial_t_productID
        allpopups = New List(Of DTO.Popups.popupDTO)(initial_allpopups)
        allClicks = New List(Of DTO.Popups.popupDTO)
        doEngine()
    End Sub

    Public Sub hidePopup()
        resetButtons(0)
        allClicks = New List(Of DTO.Popups.popupDTO)
        isPopupVisible = 0
        doNotShowPopupAgain = 0
        xPanel_popup.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
        Me.Show()
    End Sub
#End Region

#Region "Panels"
    ''' <summary>
    ''' Closes the line editor: Delete removes the selected cart line, OK and the course buttons
    ''' store its notes, price and quantity; Cancel changes nothing.
    ''' </summary>
    Public Sub doHideCustomize()
        Dim fromEditor As Boolean = xPanel_Customize.Location.X = 147
        xPanel_Customize.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
        Dim i As Integer = dgCart.Rows.IndexOf(dgCart.CurrentRow)
        If i >= 0 And i < cartDTO.Count Then
            If customize_doDelete = 1 Then
                cartDTO.RemoveAt(i)
                populateDatagridBG()
            ElseIf customize_saveButtonClicked = 1 Then
                If fromEditor Then
                    cartDTO(i).t_productProperty = t_old_description.Text
                    cartDTO(i).t_sellingPriceProperty = customize_sellingPrice
                    cartDTO(i).t_qtyProperty = customize_qty
                    cartDTO(i).t_totalProperty = Math.Round(customize_sellingPrice * customize_qty, 2)
                End If
                Dim courses As Button() = {btn_entree, btn_main, btn_sides, btn_desssert}
                For k As Integer = 0 To 3
                    If courses(k).BackColor = Color.Gray Then cartDTO(i).t_itemCategoryProperty = k + 1
                Next
                populateDatagridBG()
            End If
        End If
        customize_doDelete = 0
        customize_saveButtonClicked = 0
    End Sub

    Public Sub doHideTillFloat()
        xPanel_TillFloat.Location = New Point(5000, 5000)
    End Sub

    Public Sub doHideError()
        xPanel_Error.Location = New Point(5000, 5000)
    End Sub

    Public Sub doLoadTillReport()
        If comingFromTillReport = 0 Then
            xPanel_TillReport.Location = New Size((Constants.screenSize / 2) - 408, 63)
        Else
            xPanel_TillReport.Location = New Point(15, 20)
        End If
        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
            lblFloat_TillReport.Text = "Float: " & String.Format("{0:C}", CDbl(Val(key.GetValue("tillFloat", "0"))))
            key.Close()
        Catch ex As Exception
        End Try
        showTillReport(1)
    End Sub

    Public Sub doHideTillReport()
        comingFromTillReport = 0
        xPanel_TillReport.Location = New Point(5000, 5000)
    End Sub

    Public Sub doLoadTillExpenses()
        theLabel_TillExpenses = ""
        DotEntered_TillExpenses = 0
        lblAmount_TillExpenses.Text = String.Format("{0:C}", 0)
        t_notes_TillExpenses.Text = ""
        If comingFromTillExpenses = 0 Then
            xPanel_TillExpenses.Location = New Size((Constants.screenSize / 2) - 408, 63)
        Else
            xPanel_TillExpenses.Location = New Point(15, 20)
        End If
    End Sub

    Public Sub doHideTillExpenses()
        comingFromTillExpenses = 0
        xPanel_TillExpenses.Location = New Point(5000, 5000)
    End Sub

    Public Sub doHidePayTakeaway()
        xPanel_PayTakeaway.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    Public Sub doLoadSMSInvite()
        lblInviteNumber.Text = ""
        lblInviteError.Text = ""
        xPanel_Main.Enabled = False
        xPanel_InviteSMS.Location = New Point(147, 68)
    End Sub

    Public Sub doHideSMSInvite()
        xPanel_InviteSMS.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    Public Sub doHideSMSPro()
        xPanel_SMSPro.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' Payment of the online order boxID: the keypad (_i) starts empty.
    ''' </summary>
    Public Sub doLoadPayiTakeOut()
        theLabel_i = ""
        DotEntered_i = 0
        txtAmountEntered_i.Text = String.Format("{0:C}", 0)
        lblAlreadyPaid_i.Text = ""
        lblTotal_2_i.Text = "Order: " & boxID
        txtTotal_i.Text = String.Format("{0:C}", New DAO.OnlineOrdering.onlineOrderingDAOImpl().getOrderTotal(boxID))
        xPanel_OnlineLogs.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = False
        xPanel_PayiTakeOut.Location = New Point(147, 68)
    End Sub

    ''' <summary>
    ''' 1 after a payment, 0 on cancel: either way the panel closes; a payment refreshes the logs.
    ''' </summary>
    Public Sub doHidePayiTakeOut(ByVal isPaid As Integer)
        xPanel_PayiTakeOut.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
        If isPaid = 1 Then doRefresh_OnlineLogs()
    End Sub

    ''' <summary>
    ''' What kitchen screens 0 to 3 show, one slot each.
    ''' </summary>
    Public Sub DoKitchenPreview()
        allDTO_PrinterPreview = New DAO.KitchenDisplay.kitchenDisplayDAOImpl().getKitchenPreview()
        doLoadPrinterPreview()
    End Sub
#End Region

#Region "Threads"
    ''' <summary>
    ''' CALLAVIA: every 5 seconds the open tables are redrawn on the UI thread.
    ''' </summary>
    Public Sub checkAlwaysLoop()
        While True
            Threading.Thread.Sleep(5000)
            Try
                Me.Invoke(New delkeepLooping(AddressOf keepLooping))
            Catch ex As Exception
            End Try
        End While
    End Sub

    Private Sub keepLooping()
        If Not _worker.IsBusy And theStaffID > 0 Then _worker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Print thread of a saved order: the dockets, receipt and change follow in openMeLogin.
    ''' </summary>
    Public Sub checkPrintStatus()
        openMeLogin()
    End Sub
#End Region

#Region "Products"
    ''' <summary>
    ''' A category of the page on screen: its products from the first product page. The page
    ''' buttons call it for the page's first category.
    ''' </summary>
    Private Sub btn_cat_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cat_1.Click, btn_cat_2.Click, btn_cat_3.Click, btn_cat_4.Click, btn_cat_5.Click, btn_cat_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        Dim cats As Button() = {btn_cat_1, btn_cat_2, btn_cat_3, btn_cat_4, btn_cat_5, btn_cat_6}
        categoryClicked = Math.Max(1, Array.IndexOf(cats, sender) + 1)
        productPage = 1
        For Each b As Button In cats
            b.BackColor = Color.FromArgb(64, 64, 64)
        Next
        cats(categoryClicked - 1).BackColor = Color.DimGray
        showFirstNextPageButtons(0)
        populateAllProducts()
    End Sub

    ''' <summary>
    ''' A product button puts its quick product (category on screen, slot on this page) in the cart.
    ''' </summary>
    Private Sub productButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_pro_1.Click, btn_pro_2.Click, btn_pro_3.Click, btn_pro_4.Click, btn_pro_5.Click, btn_pro_6.Click, btn_pro_7.Click, btn_pro_8.Click, btn_pro_9.Click, btn_pro_10.Click, btn_pro_11.Click, btn_pro_12.Click, btn_pro_13.Click, btn_pro_14.Click, btn_pro_15.Click, btn_pro_16.Click, btn_pro_17.Click, btn_pro_18.Click, btn_pro_19.Click, btn_pro_20.Click, btn_pro_21.Click, btn_pro_22.Click, btn_pro_23.Click, btn_pro_24.Click, btn_pro_25.Click, btn_pro_26.Click, btn_pro_27.Click, btn_pro_28.Click, btn_pro_29.Click, btn_pro_30.Click, btn_pro_31.Click, btn_pro_32.Click, btn_pro_33.Click, btn_pro_34.Click, btn_pro_35.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        Dim slot As Integer = Array.IndexOf(New Button() {btn_pro_1, btn_pro_2, btn_pro_3, btn_pro_4, btn_pro_5, btn_pro_6, btn_pro_7, btn_pro_8, btn_pro_9, btn_pro_10, btn_pro_11, btn_pro_12, btn_pro_13, btn_pro_14, btn_pro_15, btn_pro_16, btn_pro_17, btn_pro_18, btn_pro_19, btn_pro_20, btn_pro_21, btn_pro_22, btn_pro_23, btn_pro_24, btn_pro_25, btn_pro_26, btn_pro_27, btn_pro_28, btn_pro_29, btn_pro_30, btn_pro_31, btn_pro_32, btn_pro_33, btn_pro_34, btn_pro_35}, sender) + 1
        Dim category As Integer = If(catPage = 1, categoryClicked, If(catPage = 3, categoryClicked + 12, If(catPage = 4, categoryClicked + 18, categoryClicked + 6)))
        Dim productID As Integer = productDAO.getProductByQuick(category, (productPage - 1) * 35 + slot)
        If productID = 0 Then Exit Sub
        ' A miscellaneous product ("Misc", "Misc. GST Free") takes its price on the misc keypad.
        Dim product As List(Of DTO.Product.productDTO) = New DAO.Cache.cacheDAOImpl().getProductCache(productID)
        If product.Count > 0 AndAlso UCase(product(0).t_productProperty).StartsWith("MISC") Then
            miscProductID = productID
            doLoadMisc()
        Else
            updateCart(productID, "", 0.0)
        End If
    End Sub

    ''' <summary>
    ''' A product picture scaled to fit its button, as resizePicture_CustomPizza does for the
    ''' pizza panel.
    ''' </summary>
    Public Sub resizePictureMain(ByVal picturePath As String, ByVal button As Button)
        Try
            If isServer = 1 Or Not IO.File.Exists(picturePath) Then
                button.Image = Nothing
                Exit Sub
            End If
            Dim myImage As New Bitmap(picturePath)
            Dim ratio As Single = Math.Min(1.0F, Math.Min((button.Width - 4) / myImage.Width, (button.Height - 24) / myImage.Height))
            Dim bmp As New Bitmap(Math.Max(1, CInt(myImage.Width * ratio)), Math.Max(1, CInt(myImage.Height * ratio)))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(myImage, 0, 0, bmp.Width, bmp.Height)
            End Using
            myImage.Dispose()
            button.Image = bmp
            button.ImageAlign = ContentAlignment.TopCenter
        Catch ex As Exception
            button.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The colour named for a product button ("olive", "red" …); none gives the usual dark grey.
    ''' </summary>
    Public Function returnColor(ByVal colorName As String) As Color
        If colorName Is Nothing OrElse colorName.Trim = "" Then Return Color.FromArgb(64, 64, 64)
        Dim c As Color = Color.FromName(colorName.Trim)
        If c.IsKnownColor Then Return c
        Return Color.FromArgb(64, 64, 64)
    End Function
#End Region

#Region "Recall"
    ''' <summary>
    ''' Shows the orders of the page recallLevel (10 a page, newest first).
    ''' </summary>
    Public Sub doRefresh_Recall()
        Dim ids As New List(Of Integer)
        Dim texts As New List(Of String)
        Dim theCommand As New SqlCommand("select t_orderID, isnull(t_orderNotes,'') as t_orderNotes, isnull(t_orderTotal-t_discount,0) as t_total from orders where t_show = 1 order by t_orderID desc", New SqlConnection(Constants.dbConnectionString))
        Try
            theCommand.Connection.Open()
            Dim r As SqlDataReader = theCommand.ExecuteReader()
            Dim n As Integer = 0
            While r.Read() And ids.Count < 31
                If n >= recallLevel * 31 Then
                    ids.Add(CInt(r("t_orderID")))
                    texts.Add("Inv#: " & r("t_orderID") & vbCrLf & CStr(r("t_orderNotes")) & vbCrLf & String.Format("{0:C}", CDbl(r("t_total"))))
                End If
                n += 1
            End While
        Catch ex As Exception
            Dim errorDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            errorDAO.insertError("RC1 " & ex.Message)
        Finally
            theCommand.Connection.Close()
        End Try
        Dim buttons As Button() = {btn_recall_pro_1, btn_recall_pro_2, btn_recall_pro_3, btn_recall_pro_4, btn_recall_pro_5, btn_recall_pro_6, btn_recall_pro_7, btn_recall_pro_8, btn_recall_pro_9, btn_recall_pro_10, btn_recall_pro_11, btn_recall_pro_12, btn_recall_pro_13, btn_recall_pro_14, btn_recall_pro_15, btn_recall_pro_16, btn_recall_pro_17, btn_recall_pro_18, btn_recall_pro_19, btn_recall_pro_20, btn_recall_pro_21, btn_recall_pro_22, btn_recall_pro_23, btn_recall_pro_24, btn_recall_pro_25, btn_recall_pro_26, btn_recall_pro_27, btn_recall_pro_28, btn_recall_pro_29, btn_recall_pro_30, btn_recall_pro_31}
        For i As Integer = 1 To 31
            Dim b As Button = buttons(i - 1)
            If i <= ids.Count Then
                b.Name = CStr(ids(i - 1))
                b.Text = texts(i - 1)
                b.Visible = True
            Else
                b.Visible = False
            End If
        Next
    End Sub
#End Region

End Class
