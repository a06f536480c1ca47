' Handles what the login keypad leads to on the main form. A typed staff number is checked through
' the staff data layer. On a match, that person's default pages and from/until values are loaded,
' and the form either runs the main load or parks the login controls off-screen and shows the
' trial panel. The clock-in and clock-out buttons use the same lookup on the typed number, set the
' shared staff name and ID around the DAO's clock call, then clear them and reset the keypad.
' Every button and link first checks a barcode flag so that scanner input goes to the enter-key
' handler. Separate routines create missing database tables, columns and indexes, and read or seed
' registry values that choose the connection string and the isServer role.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Imaging
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Data.SqlClient
Imports JALRATIX.Common.Constants

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are shared so other code can read the signed-in staff member. The clock handlers set
    ''' them just before the argument-less ClockIn/ClockOut calls and reset them to an empty name
    ''' and 0 straight afterwards.
    ''' </summary>
    Public Shared theStaffName As String
    Public Shared theStaffID As Integer
    ''' <summary>
    ''' Holds the staff number typed on the keypad. The clock handlers pass it to staffLogin, and
    ''' every attempt resets it to 0.
    ''' </summary>
    Dim AmountEntered_Login_New As Integer
    ''' <summary>
    ''' Home position of xPanel_LoginFirst. Handlers move the panel to 5000,5000 while a modal
    ''' dialog is open and then put it back here. btnEnd compares against this point to tell whether
    ''' the panel is currently on screen.
    ''' </summary>
    Dim loginFirstX As Integer
    Dim loginFirstY As Integer
    ''' <summary>
    ''' Set to 1 once the trial panel has been brought into view.
    ''' </summary>
    Dim isTrialShown As Integer
    Dim theIndex_PrinterLogs As Integer

    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents lblClock_Login_New As System.Windows.Forms.Label
    Friend WithEvents lblNumberEntered_Login_New As System.Windows.Forms.Label
    Friend WithEvents lblWrongPass_Login_New As System.Windows.Forms.Label
    Friend WithEvents xPanel_PrinterStatus As System.Windows.Forms.Panel

    ''' <summary>
    ''' A negative theID only clears the keypad state. Otherwise staffLogin returns a DTO whose
    ''' staff ID is above zero on a match, and a miss just shows the wrong-password label. A match
    ''' sets the title, applies admin restrictions, loads defaults, clock state and scale setting,
    ''' then branches on the connection string.
    ''' </summary>
    Sub doLogin_Login_New(ByVal theID As Integer)

        lblNumberEntered_Login_New.Text = ""
        lblWrongPass_Login_New.Visible = False

        If theID >= 0 Then 'Login Button
            Dim myStaffdao As New DAO.Staff.staffDAOImpl()
            Dim myStaffdto As New DTO.Staff.staffDTO()
            myStaffdto = myStaffdao.staffLogin(theID)
            isLoggedIn = 1

            If myStaffdto.t_staffIDProperty > 0 Then
                theStaffName = myStaffdto.t_nameProperty
                theStaffID = myStaffdto.t_staffIDProperty
                Me.Text = softwareName
                Dim mainFunctions As New Common.mainFunctions
                mainFunctions.restrictAccess(myStaffdto.t_adminProperty)

                Dim theCats As New List(Of Integer)
                theCats = myStaffdao.getStaffDefaultPage(myStaffdto.t_staffIDProperty)

                ' The default-page list is used only when it has exactly nine entries, and index 2
                ' is never read. Any other count, including an empty list, falls back to category
                ' and subcategory 1 for both pages, with from/until values of 5 and 12 for the
                ' first and 12 and 3 for the second.
                If theCats.Count = 9 Then
                    defaultCat = theCats(0)
                    defaultSubCat = theCats(1)
                    defaultCat_2 = theCats(3)
                    defaultSubCat_2 = theCats(4)
                    t_from = theCats(5)
                    t_from_2 = theCats(6)
                    t_until = theCats(7)
                    t_until_2 = theCats(8)
                Else
                    defaultCat = 1
                    defaultSubCat = 1
                    defaultCat_2 = 1
                    defaultSubCat_2 = 1
                    t_from = 5
                    t_from_2 = 12
                    t_until = 12
                    t_until_2 = 3
                End If

                ' Only the primary screen's width is kept. At 1366 or 1280 pixels the right-hand
                ' printer log is filled, and other widths leave it alone. screenSize is also used
                ' below to place the trial panel.
                Dim screenBounds As Rectangle = Screen.PrimaryScreen.Bounds
                screenSize = screenBounds.Width

                If screenSize = 1366 Then
                    refreshPrinterLogsRight()
                ElseIf screenSize = 1280 Then
                    refreshPrinterLogsRight()
                Else
                End If

                Dim mySimplyTouchDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
                tableNames = mySimplyTouchDAO.getTableNames()

                Dim checkClock As Integer = 0
                checkClock = myStaffdao.checkClock(myStaffdto.t_staffIDProperty)

                ' isClockedIn receives the raw code from checkClock, not a true/false value.
                isClockedIn = checkClock

                Dim theScaleDTO As New List(Of DTO.SimplyTouchForTakeaway.scaleSettingsDTO)
                Dim theScaleDAO As New DAO.SimplyTouchForTakeaway.simplyTouchDAOImpl
                theScaleDTO = theScaleDAO.getScaleSettings

                ' The scale flag comes from the first settings row only, and it is 0 when no row
                ' exists.
                If theScaleDTO.Count > 0 Then
                    isScaleEnabled = theScaleDTO(0).isActiveProperty
                Else
                    isScaleEnabled = 0
                End If

                ' Business names are matched case-insensitively by upper-casing and using
                ' Contains. For one named business the form loses its border.
                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("RIVERSIDE GRILL") Then
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                End If

                checkSoftwareInstallment()
                ' When the connection string differs from the fixed remote one that
                ' checkClientOrServer can assign, printers are shown or hidden and the normal load
                ' runs. When it equals that string, the login controls are parked at 5000,5000,
                ' the trial panel is shown and the printer status panel is hidden.
                If dbConnectionString <> "Data Source=db.pos-vendor.example,43279;Initial Catalog=pos_demo;Persist Security Info=True;User ID=sa;Password=<password>" Then
                    showHidePrinters()

                    If dbConnectionString = "Data Source=db.pos-vendor.example,43279;Initial Catalog=pos_demo;Persist Security Info=True;User ID=sa;Password=<password>" And isTrialShown = 0 Then
                        xPanel_LoginFirst.Location = New Point(5000, 5000)
                        Panel1_Login_New.Location = New Point(5000, 5000)
                        btnEnd.Location = New Point(5000, 5000)
                        btnClocksApp.Location = New Point(5000, 5000)
                        lblTrialDays.Location = New Point(5000, 5000)
                        lnkAddDays.Location = New Point(5000, 5000)
                        ' The trial panel is placed 408 pixels left of the screen centre at y 43.
                        ' For example, on a 1366-wide screen, 1366/2 - 408 = 275.
                        xPanel_Trial.Location = New Size((screenSize / 2) - 408, 43)
                        isTrialShown = 1
                    Else
                        mainLoad()
                        ' After mainLoad, three specific business names with a specific software
                        ' name skip straight to the takeaway screen: fetch the next takeaway ID,
                        ' show the main panel and focus the floor button. For the first business
                        ' this happens only when the staff name is RETAIL.
                        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("CORNER BAKERY") Then
                            If softwareName = "Simply POS by Elrodex Front Office" Then
                                If theStaffName.ToUpper = "RETAIL" Then
                                    getNextTakeawayID(0)
                                    showMainPanel()
                                    btnShowFloor.Select()
                                    btnShowFloor.Focus()
                                End If
                            End If
                        ElseIf invoiceDTO.t_businessNameProperty.ToUpper.Contains("SEASIDE CAFE") Then
                            If softwareName = "Simply POS by Elrodex Front Office" Then
                                getNextTakeawayID(0)
                                showMainPanel()
                                btnShowFloor.Select()
                                btnShowFloor.Focus()
                            End If
                        ElseIf invoiceDTO.t_businessNameProperty.ToUpper.Contains("FRESH PRESS") Then
                            If softwareName = "Simply POS by Elrodex Front Office" Then
                                getNextTakeawayID(0)
                                showMainPanel()
                                btnShowFloor.Select()
                                btnShowFloor.Focus()
                            End If
                        End If
                    End If
                Else
                    xPanel_LoginFirst.Location = New Point(5000, 5000)
                    Panel1_Login_New.Location = New Point(5000, 5000)
                    btnEnd.Location = New Point(5000, 5000)
                    btnClocksApp.Location = New Point(5000, 5000)
                    lblTrialDays.Location = New Point(5000, 5000)
                    lnkAddDays.Location = New Point(5000, 5000)
                    xPanel_Trial.Location = New Size((screenSize / 2) - 408, 43)
                    isTrialShown = 1
                    xPanel_PrinterStatus.Visible = False
                End If
            Else
                ' A lookup with no match keeps the keypad screen and only reveals the
                ' wrong-password label.
                lblWrongPass_Login_New.Visible = True
            End If
        End If

        ' This runs whether or not the login matched, so the next entry always starts from an
        ' empty keypad.
        theLabel_Login_New = ""
        AmountEntered_Login_New = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the right-hand printer log from kitchen display rows. Each entry is the table name,
    ''' a rule, the order items, the send time and the staff name. Any exception is swallowed, and
    ''' the label keeps whatever text was built before the failure.
    ''' </summary>
    Sub refreshPrinterLogsRight()
        Try
            lblPrinterLogsRight.Text = ""
            Dim kitchenDAO As New DAO.KitchenDisplay.kitchenDisplayDAOImpl
            Dim kitchenDTO As New List(Of DTO.Order.kitchenDisplayGetDTO)

            kitchenDTO = kitchenDAO.getKitchenDisplay(0, "")

            ' i counts from 1, so rows are read at i - 1. The loop exits when i reaches 4, which
            ' shows at most the first three rows.
            For i = 1 To kitchenDTO.Count
                If i = 4 Then
                    Exit For
                Else
                    ' Literal \r\n sequences in the stored items become real line breaks. A
                    ' leading running-order header is stripped from the send-time text.
                    lblPrinterLogsRight.Text += kitchenDTO.Item(i - 1).tableNameProperty + vbNewLine + "=====================" + vbNewLine +
                    kitchenDTO.Item(i - 1).orderItemsProperty.ToString.Replace("\r\n", vbCrLf) + vbNewLine +
                     kitchenDTO.Item(i - 1).dateSentProperty.Replace("___ RUNNING ORDER ___" + vbCrLf + vbCrLf, "") & " by " & kitchenDTO.Item(i - 1).staffNameProperty + vbNewLine + vbNewLine + "                     ~~~" + vbNewLine + vbNewLine
                End If
            Next

            ' If no rule line is already followed by a blank line, one is inserted after each rule
            ' line. The 21-character rule ends with the 14-character pattern plus a line break, so
            ' it matches.
            If lblPrinterLogsRight.Text.Contains("==============" + vbCrLf + "" + vbCrLf) = False Then
                lblPrinterLogsRight.Text = lblPrinterLogsRight.Text.Replace("==============" + vbCrLf, "==============" + vbCrLf + "" + vbCrLf)
            End If

            ' An empty kitchen list leaves the label blank, so placeholder text is shown instead.
            If lblPrinterLogsRight.Text = "" Then
                lblPrinterLogsRight.Text = vbNewLine + "           PRINTER LOGS" + vbNewLine + "           ==========" + vbNewLine + vbNewLine + "There are no Kitchen/Coffee" + vbNewLine + "dockets yet!"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A pending barcode scan turns the click into Enter. When waiter POS is reported as 0, the
    ''' separate clocks app opens instead. Otherwise the typed number is looked up: clock code 0 or
    ''' 2 records a clock-in, 1 reports already clocked-in, and an unknown number shows an error
    ''' dialog.
    ''' </summary>
    Private Sub btnClockIn_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockIn_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            If productDAO.isWaiterPOSEnabled() = 0 Then
                showClocksApp()
            Else
                Dim myStaffdao As New DAO.Staff.staffDAOImpl()
                Dim myStaffdto As New DTO.Staff.staffDTO()
                myStaffdto = myStaffdao.staffLogin(AmountEntered_Login_New)

                If myStaffdto.t_staffIDProperty > 0 Then
                    Dim checkClock As Integer = 0
                    checkClock = myStaffdao.checkClock(myStaffdto.t_staffIDProperty)

                    If checkClock = 0 Or checkClock = 2 Then
                        ' The name is shown in proper case, so for example "JOHN SMITH" displays
                        ' as "John Smith".
                        lblClock_Login_New.Text = "Thanks " & StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase) & ", you've been clocked-in."
                        theStaffName = StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase)
                        theStaffID = myStaffdto.t_staffIDProperty
                        myStaffdao.ClockIn()
                        theStaffName = ""
                        theStaffID = 0
                    ElseIf checkClock = 1 Then
                        ' The login panel is moved off-screen while the modal dialog is up and
                        ' restored to its saved position once ShowDialog returns.
                        xPanel_LoginFirst.Location = New Point(5000, 5000)

                        frmInformation.lblInformation.Text = "Hey " & StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase) & ", you're already clocked-in!"
                        frmInformation.ShowDialog()
                        lblClock_Login_New.Text = ""

                        xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)
                    End If
                Else
                    xPanel_LoginFirst.Location = New Point(5000, 5000)

                    frmError.lblError.Text = "Password: " & AmountEntered_Login_New & " doesn't exist, please try again."
                    frmError.ShowDialog()
                    lblClock_Login_New.Text = ""

                    xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)
                End If

                ' The keypad is reset after every outcome and the number label is redrawn, so a
                ' failed attempt never carries its digits into the next one.
                lblNumberEntered_Login_New.Text = ""
                lblWrongPass_Login_New.Visible = False
                theLabel_Login_New = ""
                AmountEntered_Login_New = 0
                PopulateLabel_Login_New()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clock code 1 clocks out directly. Codes 0 and 2 clock out only while the current hour is 3
    ''' or less, calling ClockOutBefore3Am and then ClockOut. For example, at 02:40 the hour is 2
    ''' and the clock-out happens, while at 04:10 the hour is 4 and the user is told to clock in
    ''' first.
    ''' </summary>
    Private Sub btnClockOut_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClockOut_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            If productDAO.isWaiterPOSEnabled() = 0 Then
                showClocksApp()
            Else
                Dim myStaffdao As New DAO.Staff.staffDAOImpl()
                Dim myStaffdto As New DTO.Staff.staffDTO()
                myStaffdto = myStaffdao.staffLogin(AmountEntered_Login_New)

                If myStaffdto.t_staffIDProperty > 0 Then
                    Dim checkClock As Integer = 0
                    checkClock = myStaffdao.checkClock(myStaffdto.t_staffIDProperty)

                    If checkClock = 0 Or checkClock = 2 Then
                        If Now.Hour <= 3 Then
                            lblClock_Login_New.Text = "Thanks " & StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase) & ", you've been clocked-out."
                            theStaffName = StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase)
                            theStaffID = myStaffdto.t_staffIDProperty
                            myStaffdao.ClockOutBefore3Am()
                            myStaffdao.ClockOut()
                            theStaffName = ""
                            theStaffID = 0
                        Else
                            xPanel_LoginFirst.Location = New Point(5000, 5000)

                            frmInformation.lblInformation.Text = StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase) & "; please clock-in first!"
                            frmInformation.ShowDialog()
                            lblClock_Login_New.Text = ""

                            xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)
                        End If
                    ElseIf checkClock = 1 Then
                        lblClock_Login_New.Text = "Thanks " & StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase) & ", you've been clocked-out."
                        theStaffName = StrConv(myStaffdto.t_nameProperty, VbStrConv.ProperCase)
                        theStaffID = myStaffdto.t_staffIDProperty
                        myStaffdao.ClockOut()
                        theStaffName = ""
                        theStaffID = 0
                    End If
                Else
                    xPanel_LoginFirst.Location = New Point(5000, 5000)

                    frmError.lblError.Text = "Password: " & AmountEntered_Login_New & " doesn't exist, please try again."
                    frmError.ShowDialog()
                    lblClock_Login_New.Text = ""

                    xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)
                End If

                lblNumberEntered_Login_New.Text = ""
                lblWrongPass_Login_New.Visible = False
                theLabel_Login_New = ""
                AmountEntered_Login_New = 0
                PopulateLabel_Login_New()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Outside barcode mode, this opens the ordering web page in the default browser.
    ''' </summary>
    Private Sub btnOrderOnline_Login_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderOnline_Login_New.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            System.Diagnostics.Process.Start("https://order.example/pos-systems/")
        End If
    End Sub

    ''' <summary>
    ''' These links check the main-screen barcode flag rather than the login one. A barcode error is
    ''' shown only when enterKeyPressed returns 1.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            System.Diagnostics.Process.Start("https://play.google.com/store/apps/details?id=com.example.chat")
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            System.Diagnostics.Process.Start("https://www.pos-vendor.example/")
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless the login panel sits at its saved position, so it cannot close the form
    ''' while a dialog has parked the panel. For one business name the form closes only when the
    ''' InputBox entry matches the stored password. An exception during the check closes the form
    ''' regardless.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        If barcodeFlag_Login_New = 1 Then
            enterKeyPressed_Login_New()
        Else
            If xPanel_LoginFirst.Location <> New Point(loginFirstX, loginFirstY) Then
                Exit Sub
            Else
                Try
                    If invoiceDTO.t_businessNameProperty.ToUpper = "GREENWOOD" Then
                        Dim myPassword As String = ""
                        myPassword = InputBox("Please enter password:", "Greenwood")

                        If myPassword = "<password>" Then
                            Me.Close()
                        End If
                    Else
                        Me.Close()
                    End If
                Catch ex As Exception
                    Me.Close()
                End Try
            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds delivery and online-ordering schema items, but only when checkDeliveryTable returns 1.
    ''' Each item follows the same pattern: its create call runs only when its check returns 1. The
    ''' delivery table itself is re-checked and created last, after the index and online-ordering
    ''' items.
    ''' </summary>
    Sub addNewDBFields()
        Dim mydbFieldsDAO As New DAO.DB.dbFieldsDAOImpl

        If mydbFieldsDAO.checkDeliveryTable = 1 Then
            If mydbFieldsDAO.checkOrdersOrderIDIndex = 1 Then
                mydbFieldsDAO.createOrdersOrderIDIndex()
            End If

            If mydbFieldsDAO.checkOnlineOrdering = 1 Then
                ' Before the online-ordering objects are created, iTakeOut is set to "0" under the
                ' vendor key. Failure to open or write the key is ignored so that the schema step
                ' still runs.
                Try
                    Dim Key As RegistryKey
                    Key = Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
                    Key.SetValue("iTakeOut", "0")
                    Key.Close()
                Catch ex As Exception

                End Try
                mydbFieldsDAO.createOnlineOrdering()
            End If

            If mydbFieldsDAO.checkLocalCustomerIDOnlineOrdering = 1 Then
                mydbFieldsDAO.createLocalCustomerIDOnlineOrdering()
            End If

            If mydbFieldsDAO.checkDiscountOnlineOrdering = 1 Then
                mydbFieldsDAO.createDiscountOnlineOrdering()
            End If

            If mydbFieldsDAO.checkDeliveryTable = 1 Then
                mydbFieldsDAO.createDeliveryTable()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The whole block is skipped when checkIncreaseAppends returns more than 305. The last three
    ''' checks compare against exact values rather than 1. For example, a result of 122 runs
    ''' createIncreaseAppends, and checkIncreaseAppends2 is then asked separately whether it reports
    ''' 305.
    ''' </summary>
    Sub addNewDBFieldsNew()
        Dim mydbFieldsDAO As New DAO.DB.dbFieldsDAOImpl

        If mydbFieldsDAO.checkIncreaseAppends > 305 Then
            'no action
        Else
            If mydbFieldsDAO.checkIsArrivedBooking = 1 Then
                mydbFieldsDAO.createIsArrivedBooking()
            End If

            If mydbFieldsDAO.checkWaiterPOSTables = 1 Then
                mydbFieldsDAO.createWaiterPOSTables()
            End If

            If mydbFieldsDAO.checkAdvancedWages = 1 Then
                mydbFieldsDAO.createAdvancedWages()
            End If

            If mydbFieldsDAO.checkTakeOutPrices = 1 Then
                mydbFieldsDAO.createTakeOutPrices()
            End If

            If mydbFieldsDAO.checkTillReportPrintLogs = 1 Then
                mydbFieldsDAO.createTillReportPrintLogs()
            End If

            If mydbFieldsDAO.checkProductIDIndex = 1 Then
                mydbFieldsDAO.createProductIDIndex()
            End If

            If mydbFieldsDAO.checkIncreaseQuickProducts = 140 Then
                mydbFieldsDAO.createIncreaseQuickProducts()
            End If

            If mydbFieldsDAO.checkIncreaseAppends = 122 Then
                mydbFieldsDAO.createIncreaseAppends()
            End If

            If mydbFieldsDAO.checkIncreaseAppends2 = 305 Then
                mydbFieldsDAO.createIncreaseAppends2()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Overwrites isHoliday with "0" under the vendor key. Any failure opening or writing the key
    ''' is ignored.
    ''' </summary>
    Sub createHolidayRegistry()
        Try
            Dim simplyTouchKey As RegistryKey
            simplyTouchKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Dim verHoliday As Object = simplyTouchKey.GetValue("isHoliday")
            simplyTouchKey.SetValue("isHoliday", "0")
            simplyTouchKey.Close()
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Works out where the database is. If reading isSQL throws, as when the vendor key cannot be
    ''' opened, the machine is treated as new: the user is asked for a server IP, the key is created
    ''' and seeded, and the fixed remote connection is used with isServer 1. Otherwise the stored
    ''' serverIP chooses the connection string.
    ''' </summary>
    Sub checkClientOrServer()
        Dim isMobile As Integer = 0
        Try
            Dim verIsSQLKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
            Dim verIsSQL As Object = verIsSQLKey.GetValue("isSQL")
            verIsSQLKey.Close()
        Catch ex As Exception
            isMobile = 1
        End Try

        If isMobile = 1 Then
            Dim ipHolder As String = "203.0.113.10"

            Try
                ' The InputBox starts with the default IP already filled in. If it throws, the
                ' default is kept.
                ipHolder = InputBox("Please enter Server IP Address:", "Server IP", "203.0.113.10")
            Catch ex As Exception
                ipHolder = "203.0.113.10"
            End Try

            Dim myKey As RegistryKey
            ' The vendor subkey is created under SOFTWARE and that handle is closed. The subkey is
            ' then reopened writable so the defaults can be written into it.
            myKey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            myKey.CreateSubKey("POS Inc.").Close()
            myKey.Close()

            myKey = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
            ' Seeds every setting the rest of the program reads from this key. The typed IP is
            ' stored only as serverIP, and lastOrder is written in "dd MMM, yyyy" form.
            myKey.SetValue("cashDrawer", "Main Till")
            myKey.SetValue("display", "1")
            myKey.SetValue("exe_path", "wilplda.dll")
            myKey.SetValue("interval", "300")
            myKey.SetValue("isHoliday", "0")
            myKey.SetValue("isHolidayBy", "1")
            myKey.SetValue("isMobile", "0")
            myKey.SetValue("isSQL", "1")
            myKey.SetValue("isStep1", "1")
            myKey.SetValue("isStep2", "1")
            myKey.SetValue("isStep3", "1")
            myKey.SetValue("isStep4", "1")
            myKey.SetValue("iSync", "0")
            myKey.SetValue("lastOrder", Format(Now, "dd MMM, yyyy"))
            myKey.SetValue("local_date", Now())
            myKey.SetValue("onlineID", "5000")
            myKey.SetValue("printer1", "")
            myKey.SetValue("printer2", "")
            myKey.SetValue("printer3", "")
            myKey.SetValue("printerA", "")
            myKey.SetValue("printerB", "")
            myKey.SetValue("printerC", "")
            myKey.SetValue("printerD", "")
            myKey.SetValue("printerE", "")
            myKey.SetValue("reIns", "0")
            myKey.SetValue("report", "54321")
            myKey.SetValue("serverIP", ipHolder)
            myKey.SetValue("storeID", "0")
            myKey.SetValue("tillFloat", "0")
            myKey.SetValue("tIp", ".")
            myKey.Close()

            ' A new install uses the fixed remote connection string whatever IP was typed. The
            ' typed IP only takes effect through the registry on later starts.
            dbConnectionString = "Data Source=db.pos-vendor.example,43279;Initial Catalog=pos_demo;Persist Security Info=True;User ID=sa;Password=<password>"
            isServer = 1
        Else
            Dim serverName As String = ""
            Dim theVerKey As RegistryKey
            theVerKey = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)

            Try
                ' If serverIP is missing, serverName becomes Nothing. VB's string comparison
                ' treats Nothing as empty, so the lookup falls through to the final local-machine
                ' branch.
                serverName = theVerKey.GetValue("serverIP")
            Catch ex As Exception
                'Do nothing
            End Try

            ' "." selects this machine's named instance with isServer 0. Any other non-empty name
            ' becomes the host of that instance with isServer 1 and is also kept for backups. An
            ' empty value uses the local machine name and leaves isServer unchanged.
            If serverName = "203.0.113.10" Then
                dbConnectionString = "Data Source=db.pos-vendor.example,43279;Initial Catalog=pos_demo;Persist Security Info=True;User ID=sa;Password=<password>"
                isServer = 1
                serverIP = "203.0.113.10"
            ElseIf serverName = "." Then
                dbConnectionString = "Data Source=" & System.Environment.MachineName.ToString & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>"
                isServer = 0
                serverIP = "."
            ElseIf serverName <> "" Then
                dbConnectionString = "Data Source=" & serverName & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>"
                isServer = 1
                serverNameForBackUp = serverName
                serverIP = serverName
            Else
                dbConnectionString = "Data Source=" & System.Environment.MachineName.ToString & "\SIMPLYTOUCH;Initial Catalog=simplyTouch;Persist Security Info=True;User ID=sa;Password=<password>"
                serverIP = System.Environment.MachineName.ToString
            End If

            theVerKey.Close()
        End If
    End Sub


End Class
