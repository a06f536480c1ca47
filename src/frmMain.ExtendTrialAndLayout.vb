' Manages the subscription expiry kept in the registry and adjusts the main form's layout at
' startup. doExtendTrialBy reads the stored expiry value and works out a new day count. It asks
' the support web service to validate the entered code, and only on success rewrites the registry
' value and the trial labels. mainLoad exits if the software has expired, applies the screen-size
' adjustments once per session, and opens the customer display when enabled. It then labels the
' category buttons, may start a background loop, and parks startup-only panels off-screen;
' doHideExtendTrial parks the extend panel the same way.
Imports System.IO.Ports
Imports System.ComponentModel
Imports ADODB
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Tyro.Integ
Imports System.ServiceModel
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Management
Imports Microsoft.VisualBasic.FileIO
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so Handles clauses can bind to them, and mainLoad
    ''' shifts and resizes many of them for the 1080-wide screen.
    ''' </summary>
    Friend WithEvents btnMyCustomer As System.Windows.Forms.Button
    Friend WithEvents btnDelivery As System.Windows.Forms.Button
    Friend WithEvents panelEmailTop As System.Windows.Forms.Panel
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents dgCart As System.Windows.Forms.DataGridView
    Friend WithEvents btn_pro_35 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_30 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_25 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_20 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_15 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_10 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_5 As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents btn_print_half_way As System.Windows.Forms.Button
    Friend WithEvents btnAppend As System.Windows.Forms.Button
    Friend WithEvents lblLastOrderTotal As System.Windows.Forms.Label
    Friend WithEvents lblLastOrder As System.Windows.Forms.Label
    Friend WithEvents xPanel_Main As System.Windows.Forms.Panel
    Friend WithEvents btn_show_pay As System.Windows.Forms.Button
    Friend WithEvents btnAddDiscount As System.Windows.Forms.Button
    Friend WithEvents btnAccount_2 As System.Windows.Forms.Button
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents xPanel_Change As System.Windows.Forms.Panel
    Friend WithEvents btnEftpos_2 As System.Windows.Forms.Button
    Friend WithEvents btnCash_2 As System.Windows.Forms.Button
    Friend WithEvents xPanel_PayTable As System.Windows.Forms.Panel
    Friend WithEvents xPanel_TableOptions As System.Windows.Forms.Panel
    Friend WithEvents xPanel_popup As System.Windows.Forms.Panel
    Friend WithEvents inner_Popup As System.Windows.Forms.Panel
    Friend WithEvents btnAppendTakeaway As System.Windows.Forms.Button
    Friend WithEvents btn_left_cat_1 As System.Windows.Forms.Button
    Friend WithEvents btn_left_cat_4 As System.Windows.Forms.Button
    Friend WithEvents btn_left_cat_3 As System.Windows.Forms.Button
    Friend WithEvents btn_left_cat_2 As System.Windows.Forms.Button
    Friend WithEvents xPanel_Customize As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Login_New As System.Windows.Forms.Panel
    Friend WithEvents xPanel_LoginFirst As System.Windows.Forms.Panel

    ''' <summary>
    ''' Kept Shared so the thread that mainLoad starts stays reachable after the method returns.
    ''' </summary>
    Public Shared alwaysThread As Threading.Thread
    ''' <summary>
    ''' daysToAdd is the number of days granted, and the value 1000 is treated as a lifetime
    ''' licence. code is passed unchanged to the web service for validation.
    ''' </summary>
    Public Sub doExtendTrialBy(ByVal daysToAdd As Integer, ByVal code As String)
        Dim registryValue = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True).GetValue("dbBackup")
        If registryValue Is Nothing Then
            MsgBox("Software was NOT able to extend subscription - you MUST contact ELRODEX now!")
            lblTrialDays.Location = New Point(6, 50)
            lnkAddDays.Location = New Point(6, 67)
            lblTrialDays.Text = "EXPIRED - Contact Support Now!"
            lnkAddDays.Text = "Extend Subscription."
        Else
            Dim dbBackUp As New DateTime(HexToString(registryValue.ToString.Substring(10, 8)), HexToString(registryValue.ToString.Substring(5, 4)), HexToString(registryValue.ToString.Substring(0, 4)))
            ' TimeSpan.Days truncates toward zero. With expiry at tomorrow's midnight and the time
            ' now 14:00, the span is about 0.42 days, so daysLeft is 0. An expiry that passed less
            ' than a day ago also gives 0 and takes the extending branch.
            Dim daysLeft As Integer = Convert.ToDateTime(dbBackUp).Subtract(Now()).Days
            Dim daysToSet As Integer
            Dim workingDate As New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Date.Day)
            ' A negative daysLeft means the expiry has lapsed by at least a whole day, so the new
            ' period starts from today.
            If daysLeft < 0 Then

                'we count from when the trial has lapsed, the daysLeft will be negative - get rid of that
                'so we would add/set, the days passed by daystoAdd... e.g. 30
                workingDate.AddDays(daysToAdd)
                ' For example, with daysToAdd = 30, the new expiry becomes today plus 30 days.
                daysToSet = daysToAdd
            Else
                'We are extending the trial, so we need to add the days left, PLUS the days we need to add
                workingDate = New Date(HexToString(registryValue.ToString.Substring(10, 8)), HexToString(registryValue.ToString.Substring(5, 4)), HexToString(registryValue.ToString.Substring(0, 4)))
                workingDate.AddDays(daysToAdd)
                ' The extra 1 makes up for the truncated partial day. For example, with 10 days
                ' left and 30 to add, daysToSet is 41, so the new expiry is today plus 41.
                daysToSet = daysToAdd + daysLeft + 1
            End If
            Dim dayHex As String
            ' The day, month and year are each taken from today plus daysToSet. workingDate is not
            ' used for this.
            dayHex = Now.AddDays(daysToSet).Day
            Dim monthHex As String
            monthHex = Now.AddDays(daysToSet).Month
            Dim yearHex As String
            yearHex = Now.AddDays(daysToSet).Year
            If dayHex.Length = 1 Then dayHex = "0" & dayHex
            If monthHex.Length = 1 Then monthHex = "0" & monthHex
            Dim dayHexS As String = StrToHex(dayHex)
            Dim monthHexS As String = StrToHex(monthHex)
            Dim yearHexS As String = ""
            yearHexS = StrToHex(yearHex)
            Try
                'use WCF as MS said.
                Dim client = New ElrodexSupportWS.ElrodexSupport_WSSoapClient
                ' The operation timeout is five hours, so the validation call effectively waits
                ' for the server rather than giving up early.
                client.InnerChannel.OperationTimeout = New TimeSpan(5, 0, 0)
                ' The sanitised business name is cached in businessNameToExtend, so it is worked
                ' out only on the first attempt and reused on retries.
                If businessNameToExtend = "" Then
                    businessNameToExtend = common.mainFunctions.removeSpecialCharacters(Constants.invoiceDTO.t_businessNameProperty)
                End If
                ' Only a result of 1 counts as success. Any other result, or any exception
                ' including a network failure, leaves the registry and labels unchanged and shows
                ' the same retry message.
                Dim trialResult As Integer = client.doValidateDo(457690, code, businessNameToExtend)
                If trialResult = 1 Then
                    Dim regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
                    regKey.SetValue("dbBackup", dayHexS & "-" & monthHexS & "-" & yearHexS & "")
                    ' For a lifetime licence, an extra registry value is also written and both
                    ' trial labels are blanked, so no countdown appears.
                    If daysToAdd = 1000 Then
                        regKey.SetValue("exe_path", "wilpldb.dll")
                        ' Moving the labels to (6,50) and (6,67) brings them back on-screen, since
                        ' mainLoad parks them at (5000,5000).
                        lblTrialDays.Location = New Point(6, 50)
                        lnkAddDays.Location = New Point(6, 67)
                        lblTrialDays.Text = ""
                        lnkAddDays.Text = ""
                    Else
                        lblTrialDays.Location = New Point(6, 50)
                        lnkAddDays.Location = New Point(6, 67)
                        lblTrialDays.Text = "POS Subscription expires in: " & daysToSet & " days!"
                        lnkAddDays.Text = "Extend Subscription."
                    End If
                    ' The key is closed before the message box is shown, so the write is finished
                    ' while the box is open.
                    regKey.Close()
                    If daysToAdd = 1000 Then
                        MsgBox("Thanks - all done, we've activated your software with a lifetime license!" & vbCrLf & "Click OK to continue.", vbInformation, "Thanks!")
                    Else
                        MsgBox("Thanks - all done, we've added " & daysToAdd & " days to your subscription!" & vbCrLf & "Click OK to continue.", vbInformation, "Thanks!")
                    End If
                Else
                    MsgBox("We could not extend your trial, please try again?", MsgBoxStyle.Information, "Try again!")
                End If
            Catch ex As Exception
                MsgBox("We could not extend your trial, please try again?", MsgBoxStyle.Information, "Try again!")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' While barcodeFlag is 1 the click never hides the panel. It only shows the barcode error when
    ''' enterKeyPressed() returns 1.
    ''' </summary>
    Private Sub btnCancelExtend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelExtend.Click
        If barcodeFlag = 1 Then
            If (enterKeyPressed() = 1) Then
                showBarcodeError()
            End If
        Else
            doHideExtendTrial()
        End If
    End Sub

    ''' <summary>
    ''' Restores the normal order screen when the extend-trial panel closes: the numpad and
    ''' floor-map button come back, and the reservation grid and its scroll buttons are hidden.
    ''' </summary>
    Public Sub doHideExtendTrial()
        showNumpad()
        btnFloorMapDGVisible.Visible = True
        dgReservations.Visible = False
        btnReservationUp.Visible = False
        btnReservationDown.Visible = False
        ' Panels on this form are hidden by moving them to (5000,5000), far outside the client
        ' area, rather than by setting Visible.
        xPanel_extendTrial.Location = New Point(5000, 5000)
    End Sub
    Public Sub mainLoad()
        ' End stops the whole process at once after the message, so nothing below runs when the
        ' software has expired.
        If Constants.isExpired = 1 Then
            MsgBox("Your software has expired, click OK to close.", MsgBoxStyle.OkOnly, "ELRODEX POS Has Expired!")
            End
        End If
        If (isScreenResetDone = 0) Then

            doDraw()
            doOnlyOnceOnLoad()
            ' The adjustments are skipped when the main panel already has the width that the
            ' nested comment says belongs to an already-resized layout.
            If Not xPanel_Main.Width = 1342 Then
                ' The first two screen sizes are handled by resizeForTablet. The 1080 case with a
                ' 720 height is laid out by hand below, and any other combination is left
                ' unchanged.
                If Constants.screenSize = 1366 And System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 768 Then
                    resizeForTablet(1366)
                ElseIf Constants.screenSize = 1280 And (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 800 Or System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 768) Then
                    resizeForTablet(1280)
                ElseIf Constants.screenSize = 1080 And (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height = 720) Then
                    ' The 1080 layout widens the main panels by 50, shortens the payment buttons
                    ' by 20, shifts the cart area to x=771 and widens the promotion buttons by 60.
                    xPanel_Main.Width = xPanel_Main.Width + 50
                    xPanel_Floor.Width = xPanel_Floor.Width + 50
                    xPanel_TableOptions.Width = xPanel_TableOptions.Width + 50
                    xPanel_PayTable.Width = xPanel_PayTable.Width + 50
                    btnBarcodeSearch.Height = btnBarcodeSearch.Height - 20
                    btnAppend.Height = btnAppend.Height - 20
                    btnAddDiscount.Height = btnAddDiscount.Height - 20
                    txtDiscount.Location = New Point(txtDiscount.Location.X, txtDiscount.Location.Y - 20)
                    btnSendThenPay.Height = btnSendThenPay.Height - 20
                    btnAccount_2.Height = btnAccount_2.Height - 20
                    btnCash_2.Height = btnCash_2.Height - 20
                    btnEftpos_2.Height = btnEftpos_2.Height - 20
                    btn_show_pay.Height = btn_show_pay.Height - 20


                    panelEmailTop.Location = New Size(771, panelEmailTop.Location.Y)
                    dgCart.Location = New Size(771, dgCart.Location.Y)
                    btn_print_half_way.Location = New Size(btn_print_half_way.Location.X + 60, btn_print_half_way.Location.Y)
                    btnCash_2.Location = New Size(btnCash_2.Location.X + 60, btnCash_2.Location.Y)
                    btn_show_pay.Location = New Size(btnCash_2.Location.X - 160, btn_show_pay.Location.Y)
                    btnSendThenPay.Location = New Size(btnSendThenPay.Location.X + 60, btnSendThenPay.Location.Y)
                    btnAppendTakeaway.Location = New Size(dgCart.Location.X, btnAppendTakeaway.Location.Y)
                    btnEftpos_2.Location = New Size(btnEftpos_2.Location.X + 60, btnEftpos_2.Location.Y)
                    btnAccount_2.Location = New Size(btnAccount_2.Location.X + 60, btnAccount_2.Location.Y)
                    lblTot.Location = New Size(781, lblTot.Location.Y)
                    lblTotal.Location = New Size(855, lblTotal.Location.Y)
                    lblLastOrder.Location = New Size(944, lblLastOrder.Location.Y)
                    lblLastOrderTotal.Location = New Size(1005, lblLastOrderTotal.Location.Y)
                    btnDelivery.Location = New Size(518, btnDelivery.Location.Y)
                    btnMyCustomer.Location = New Size(587, btnMyCustomer.Location.Y)
                    lnkCustomerStatement.Location = New Size(610, lnkCustomerStatement.Location.Y)
                    btn_pro_5.Width = btn_pro_5.Width + 60
                    btn_pro_10.Width = btn_pro_10.Width + 60
                    btn_pro_15.Width = btn_pro_15.Width + 60
                    btn_pro_20.Width = btn_pro_20.Width + 60
                    btn_pro_25.Width = btn_pro_25.Width + 60
                    btn_pro_30.Width = btn_pro_30.Width + 60
                    btn_pro_35.Width = btn_pro_35.Width + 60


                    ' A second pass raises the payment buttons by 10 pixels. btn_show_pay is
                    ' placed again after btnCash_2 moves, so it stays 160 pixels left of that
                    ' button.
                    btnSendThenPay.Location = New Point(btnSendThenPay.Location.X, btnSendThenPay.Location.Y - 10)
                    btnAccount_2.Location = New Point(btnAccount_2.Location.X, btnAccount_2.Location.Y - 10)
                    btnCash_2.Location = New Point(btnCash_2.Location.X, btnCash_2.Location.Y - 10)
                    btn_show_pay.Location = New Size(btnCash_2.Location.X - 160, btn_show_pay.Location.Y)
                    btnEftpos_2.Location = New Point(btnEftpos_2.Location.X, btnEftpos_2.Location.Y - 10)
                    btn_show_pay.Location = New Point(btn_show_pay.Location.X, btn_show_pay.Location.Y - 10)

                    ' Each popup panel is set to 920 wide with its inner panel at x=45, which
                    ' centres the 830-pixel-wide content when the inner panel is 830 wide.
                    xPanel_popup.Width = 920
                    inner_Popup.Location = New Point(45, 0)

                    xPanel_Customize.Width = 920
                    inner_Customize.Location = New Point(45, 0)

                    xPanel_Append.Width = 920
                    inner_Append.Location = New Point(45, 0)

                    xPanel_Delivery.Width = 920
                    inner_Delivery.Location = New Point(45, 0)

                    xPanel_Customer.Width = 920
                    inner_Customer.Location = New Point(45, 0)


                    xPanel_Misc.Width = 920
                    inner_Misc.Location = New Point(45, 0)

                    xPanel_PrinterPreview.Width = 920
                    inner_PrinterPreview.Location = New Point(45, 0)

                    xPanel_BarcodeSearch.Width = 920
                    inner_BarcodeSearch.Location = New Point(45, 0)

                    xPanel_Discount.Width = 920
                    inner_Discount.Location = New Point(45, 0)


                    xPanel_PayTakeaway.Width = 920
                    inner_PayTakeaway.Location = New Point(45, 0)

                    xPanel_Information.Width = 920
                    inner_Information.Location = New Point(45, 0)

                    xPanel_Pizza.Width = 920
                    inner_Pizza.Location = New Point(45, 0)

                    xPanel_Usuals.Width = 920
                    inner_Usuals.Location = New Point(45, 0)

                    xPanel_DiscoutNote.Width = 920
                    inner_DiscoutNote.Location = New Point(45, 0)

                    xPanel_SelectUsual.Width = 920
                    inner_SelectUsual.Location = New Point(45, 0)

                    xPanel_OnlineLogs.Width = 920
                    inner_OnlineLogs.Location = New Point(45, 0)

                    xPanel_AddCustomer.Width = 920
                    inner_AddCustomer.Location = New Point(45, 0)

                    xPanel_InviteSMS.Width = 920
                    inner_InviteSMS.Location = New Point(45, 0)

                    xPanel_SMSPro.Width = 920
                    inner_SMSPro.Location = New Point(45, 0)

                    xPanel_Separators.Width = 920
                    inner_Separators.Location = New Point(45, 0)

                    xPanel_PayiTakeOut.Width = 920
                    inner_PayiTakeOut.Location = New Point(45, 0)

                    xPanel_Change.Width = 920

                    floorPlanTakeaway.Width = 920
                    ' The floor plan's second pane is set 28 pixels narrower than its 920-wide
                    ' container.
                    floorPlanTakeaway.Panel2.Width = 892

                End If
            Else
                'Do nothing - it's resized AND it's our HQ machine (HP probook)

            End If
            isScreenResetDone = 1
        End If

        If Constants.optionsDTO.customerDisplayProperty = 1 Then
            Try
                If Constants.softwareName = "Simply POS by Elrodex Front Office" Then
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("GARNEREL") Then
                        frmCustomerDisplayTest.Show()
                    Else
                        ' UBound gives the last index of AllScreens, so the display opens at the
                        ' top-left of the last screen listed. On a single-screen machine, that is
                        ' the primary screen.
                        frmCustomerDisplay.Location = Screen.AllScreens(UBound(Screen.AllScreens)).Bounds.Location
                        frmCustomerDisplay.Show()
                    End If


                    ' Exit Try skips the rest of the block once the display has been shown.
                    Exit Try
                End If
            Catch ex As Exception
                ' If positioning or showing the display throws, it is shown again without a
                ' location, and any error from that second attempt is ignored.
                Try
                    If Constants.softwareName = "Simply POS by Elrodex Front Office" Then
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("GARNEREL") Then
                            frmCustomerDisplayTest.Show()
                        Else
                            frmCustomerDisplay.Show()
                        End If
                    End If


                Catch exi As Exception

                End Try
            End Try
        End If

        Try
            ' One business name gets fixed labels, where vbCrLf splits the longer words over two
            ' lines. Every other business uses the four page names from otherSettings. Any
            ' exception, such as missing settings, leaves the buttons' existing text in place.
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("CALLAVIA") Then
                Me.btn_left_cat_1.Text = "FOOD"
                Me.btn_left_cat_2.Text = "BEVE"
                Me.btn_left_cat_3.Text = "ALCO" & vbCrLf & "HOL"
                Me.btn_left_cat_4.Text = "SPEC" & vbCrLf & "IALS"
            Else
                Me.btn_left_cat_1.Text = Constants.otherSettings.t_page_1Property
                Me.btn_left_cat_2.Text = Constants.otherSettings.t_page_2Property
                Me.btn_left_cat_3.Text = Constants.otherSettings.t_page_3Property
                Me.btn_left_cat_4.Text = Constants.otherSettings.t_page_4Property
            End If
            'show them on the screen.
        Catch ex As Exception

        End Try

        'call the always function - we now managed to get it multi-threaded.
        If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("CALLAVIA") Then
            Try

                alwaysThread = New System.Threading.Thread(AddressOf checkAlwaysLoop)
                alwaysThread.Start()

            Catch ex As Exception

            End Try
        End If

        ' After the floor map is shown, the login panels, the end and clock buttons and the trial
        ' labels are parked off-screen. doExtendTrialBy brings the trial labels back when it needs
        ' them.
        showFloorMap()
        xPanel_LoginFirst.Location = New Point(5000, 5000)
        Panel1_Login_New.Location = New Point(5000, 5000)
        btnEnd.Location = New Point(5000, 5000)
        btnClocksApp.Location = New Point(5000, 5000)
        lblTrialDays.Location = New Point(5000, 5000)
        lnkAddDays.Location = New Point(5000, 5000)
    End Sub
End Class
