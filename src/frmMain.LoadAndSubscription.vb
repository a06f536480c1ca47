Imports JALRATIX.DTO.SimplyTouchForTakeaway
Imports JALRATIX.DTO.Product
Imports JALRATIX.DTO.Customer
Imports JALRATIX.DTO.Common
Imports System.Text
Imports System.Media
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.Globalization
Imports JALRATIX.Common.Constants
Imports JALRATIX.Common.mainFunctions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses below, such as those on
    ''' t_trialCode, btnExtendTrial and lnkPayExtendTrial, attach to their events.
    ''' </summary>
    Friend WithEvents lnkPayExtendTrial As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents btnExtendTrial As System.Windows.Forms.Button
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents btnCancelExtend As System.Windows.Forms.Button
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents t_trialCode As System.Windows.Forms.TextBox
    Friend WithEvents presetDiscount21 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount20 As System.Windows.Forms.Button
    Friend WithEvents btn115_Discount As System.Windows.Forms.Button
    Friend WithEvents btnSurchageAmex As System.Windows.Forms.Button

    ''' <summary>
    ''' These Shared fields keep the current order's state for the whole process, not for each form
    ''' instance. The strings start as "" and the lists start empty, so callers can read them at
    ''' once without a Nothing check.
    ''' </summary>
    Public Shared customerActualName As String = ""
    Public Shared customerName As String = ""
    Public Shared cartDTO As New List(Of DTO.Product.cartDTO)
    Public Shared deliveryAdd1 As String = ""
    Public Shared deliveryAdd2 As String = ""
    Public Shared deliveryAdd3 As String = ""
    Public Shared postalAdd2 As String = ""
    Public Shared postalAdd3 As String = ""
    Public Shared t_notes As String = ""
    Public Shared TableTakeawaySelected As Integer = 0
    Public Shared selectCustomer As Integer = 0
    Public Shared EFTPOSDetails As String = ""
    Public Shared discountNote As String = ""
    Public Shared appendItem As String = ""
    Public Shared customerDiscount As Integer = 0
    Public Shared tableTotal As String = ""
    Public Shared floorMapAlreadySet As Integer = 0
    Public Shared voucherToUse As New List(Of DTO.Customer.voucherToUseDTO)
    Public Shared voucherToUseTemp As New List(Of DTO.Customer.voucherToUseDTO)
    Public Shared x_returnedCartDTO As New DTO.Product.cartDTO()
    Public Shared deletedNote As String = String.Empty

    ''' <summary>
    ''' Only five cultures are kept. Any other current culture is replaced by en-AU, and passing
    ''' False to CultureInfo ignores the user's overrides in the regional settings.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If System.Threading.Thread.CurrentThread.CurrentCulture.ToString() = "ja-JP" Then
            defaultCulture = "ja-JP"
        ElseIf System.Threading.Thread.CurrentThread.CurrentCulture.ToString() = "en-US" Then
            defaultCulture = "en-US"
        ElseIf System.Threading.Thread.CurrentThread.CurrentCulture.ToString() = "ar-AE" Then
            defaultCulture = "ar-AE"
        ElseIf System.Threading.Thread.CurrentThread.CurrentCulture.ToString() = "en-CA" Then
            defaultCulture = "en-CA"
        ElseIf System.Threading.Thread.CurrentThread.CurrentCulture.ToString() = "ar-SA" Then
            defaultCulture = "ar-SA"
        Else
            defaultCulture = "en-AU"
        End If

        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(defaultCulture, False)


        Panel1_Login_New.BackgroundImage = My.Resources.elrodex

        If Screen.PrimaryScreen.Bounds.Height / 2 - 300 < 0 Then
            loginFirstY = 0
        Else
            loginFirstY = Screen.PrimaryScreen.Bounds.Height / 2 - 300
        End If

        loginNewY = Screen.PrimaryScreen.Bounds.Height / 2 - 250

        ' A screen exactly 1199 px wide falls into the Else branch and gets the wider offsets.
        If Screen.PrimaryScreen.Bounds.Width < 1199 Then
            loginFirstX = 460
            loginNewX = 10
        Else
            loginFirstX = 650
            loginNewX = 100
        End If

        ' addNewDBFields runs only when isServer is 0, which checkClientOrServer sets when
        ' serverIP is ".". addNewDBFieldsNew runs on every start.
        If isServer = 0 Then
            addNewDBFields()
        End If


        addNewDBFieldsNew()
        SetSettings()

        checkAllOK()
        startNewOrder()
        frmStartup.Hide()
        xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY)
        Panel1_Login_New.Location = New Point(loginNewX, loginNewY)

        ' btnEnd is pinned 105 px from the right edge of the primary screen, whatever its width.
        btnEnd.Location = New Point(Screen.PrimaryScreen.Bounds.Width - 105, 5)

        btnClocksApp.Location = New Point(6, 6)


        lblTrialDays.Location = New Point(6, 50)
        lnkAddDays.Location = New Point(6, 67)

        ' The business name is upper-cased before the match. Both the shared cart height and the
        ' grid's row template get 80, so new cart rows use the taller size.
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("GALINHA") Or Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("CHICKEN EMPIRE") Then
            Common.Constants.cartHeight = 80
            dgCart.RowTemplate.Height = 80
        End If

        If checkIfiTakeOutEnabled() = 1 Then
            btnOnlineOrdering.Location = New Point(282, 8)
        End If

        If Common.Constants.softwareName = "Simply POS by Elrodex Front Office" Then
            ' The background worker starts only when this software name matches and iTakeOut is
            ' positive. It is started from Load, so it runs at most once per form.
            If iTakeOut > 0 Then BackgroundWorker1.RunWorkerAsync()
        End If

        Dim tmp As String = String.Empty

        Try

            ' If the key is missing, OpenSubKey returns Nothing and GetValue throws. A value that
            ' is not numeric makes CInt throw. Either way the empty Catch leaves
            ' isSupportActivated unchanged.
            Dim regHkey As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
            tmp = regHkey.GetValue("isSupport")
            regHkey.Close()
            If tmp <> "" Then
                isSupportActivated = CInt(tmp)

            End If

        Catch ex As Exception

        End Try

        ' The subscription check runs after the layout above, because it can overwrite the trial
        ' label text or move every login control away through showAddDays.
        doMonthByMonth()

        Timer2.Start()

    End Sub

    Public Sub doMonthByMonth()
        Dim whatExe As String = String.Empty
        Try
            Dim regHkey As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
            whatExe = regHkey.GetValue("exe_path")


            Dim expiredDate As Object
            Dim expiredDateDay As String
            Dim expiredDateMonth As String
            Dim expiredDateYear As String
            Dim expiredDateDay_tmp As String
            Dim expiredDateMonth_tmp As String
            Dim expiredDateYear_tmp As String

            ' The check runs only when exe_path holds this exact value, which checkClientOrServer
            ' writes on first run. Otherwise no trial text is set.
            If whatExe = "wilplda.dll" Then

                expiredDate = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True).GetValue("dbBackup")

                ' With no stored value, an expiry 14 days ahead is written and shown. The next
                ' start then takes the Else branch and counts down from it.
                If expiredDate Is Nothing Then

                    expiredDateDay = (Now.AddDays(14)).Day

                    expiredDateMonth = (Now.AddDays(14)).Month
                    expiredDateYear = (Now.AddDays(14)).Year

                    ' Day and month are padded to two characters so that each encodes to exactly
                    ' four hex digits, and the year's four characters encode to eight. That fixed
                    ' layout is what the Substring offsets at 213 to 215 rely on.
                    If expiredDateDay.Length = 1 Then expiredDateDay = "0" & expiredDateDay
                    If expiredDateMonth.Length = 1 Then expiredDateMonth = "0" & expiredDateMonth


                    expiredDateDay_tmp = StrToHex(expiredDateDay)
                    expiredDateMonth_tmp = StrToHex(expiredDateMonth)
                    expiredDateYear_tmp = StrToHex(expiredDateYear)

                    regHkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
                    regHkey.SetValue("dbBackup", expiredDateDay_tmp + "-" + expiredDateMonth_tmp + "-" + expiredDateYear_tmp & "")
                    regHkey.Close()

                    lblTrialDays.Location = New Point(6, 50)
                    lnkAddDays.Location = New Point(6, 67)
                    lblTrialDays.Text = "POS Subscription expires in: 14 days!"
                    lnkAddDays.Text = "Extend Subscription."

                    ' currentRegistry holds the same encoded parts as in the Else branch, with the
                    ' hyphens removed. It is sent with the payment link in lnkPayExtendTrial.
                    currentRegistry = expiredDateDay_tmp & "" & expiredDateMonth_tmp & "" & expiredDateYear_tmp
                Else

                    currentRegistry = expiredDate.ToString.Replace("-", "")
                    ' The stored layout is DDDD-MMMM-YYYYYYYY in hex, so day, month and year start
                    ' at 0, 5 and 10. For example, "3037" decodes to "07", which becomes 7. Bad
                    ' hex or an impossible date throws, and the outer Catch ignores it.
                    Dim day As Integer = HexToString(expiredDate.ToString.Substring(0, 4))
                    Dim month As Integer = HexToString(expiredDate.ToString.Substring(5, 4))
                    Dim year As Integer = HexToString(expiredDate.ToString.Substring(10, 8))
                    Dim dt As New DateTime(year, month, day)
                    Dim toDate As Date = Convert.ToDateTime(dt)
                    ' toDate is midnight of the expiry day, and TimeSpan.Days truncates toward
                    ' zero. At 15:00 on the expiry day the span is -15 h, so Days is 0 and "TODAY"
                    ' is shown. Expiry is declared only once a full day has passed. A span of 2.4
                    ' days shows "3 days".
                    Dim time As TimeSpan = toDate.Subtract(Now())
                    Dim days As Integer = time.Days
                    If days < 0 Then
                        isExpired = 1
                        MsgBox("Your software has expired, click OK to extend your subscription online.", MsgBoxStyle.Critical, "ELRODEX POS Has Expired!")
                        showAddDays()
                    Else
                        lblTrialDays.Location = New Point(6, 50)
                        lnkAddDays.Location = New Point(6, 67)

                        If days = 0 Then
                            lblTrialDays.Text = "Trial expires TODAY!"
                        Else
                            lblTrialDays.Text = "POS Subscription expires in: " & (days + 1) & " days!"
                        End If
                        lnkAddDays.Text = "Extend Subscription."
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The field turns blue while it has focus and grey when it loses it. Selecting all lets a new
    ''' code replace the old one.
    ''' </summary>
    Private Sub t_trialCode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_trialCode.GotFocus
        t_trialCode.BackColor = Color.FromArgb(0, 173, 238)
        t_trialCode.SelectAll()

    End Sub
    Private Sub t_trialCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_trialCode.LostFocus
        t_trialCode.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' The placeholder text is cleared only when it is present, so a code the user typed survives a
    ''' click.
    ''' </summary>
    Private Sub t_trialCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_trialCode.Click
        If t_trialCode.Text = "Enter code here.." Then t_trialCode.Text = ""
    End Sub

    ''' <summary>
    ''' Each character is replaced by the hex of its character code, with no padding. Digits and
    ''' letters give two digits each, for example "07" becomes "3037". Data is ByRef and consumed
    ''' one character at a time, so the caller's variable ends up empty.
    ''' </summary>
    Public Function StrToHex(ByRef Data As String) As String
        Dim sReturn As String = ""

        Do While (Data.Length > 0)
            Dim i As String = Hex(Asc(Data.Substring(0, 1).ToString))
            Data = Data.Substring(1, Data.Length - 1)
            sReturn = sReturn & i
        Loop

        Return sReturn
    End Function

    ''' <summary>
    ''' This reads the input two hex digits at a time. An odd trailing digit is ignored, and a pair
    ''' that is not hex makes Convert.ToByte throw.
    ''' </summary>
    Public Function HexToString(ByVal hex As String) As String
        Dim Value As New StringBuilder(hex.Length \ 2)

        For I As Integer = 0 To hex.Length - 2 Step 2
            Value.Append(Chr(Convert.ToByte(hex.Substring(I, 2), 16)))
        Next
        Return Value.ToString
    End Function


    ''' <summary>
    ''' In barcode mode the click is treated as Enter, and only a result of 1 shows the barcode
    ''' error.
    ''' </summary>
    Private Sub lnkAddDays_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAddDays.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            showAddDays()
        End If
    End Sub

    ''' <summary>
    ''' Login controls move to (5000, 5000), off the visible form. While they are there,
    ''' btnEnd_Click refuses to close. The 816-wide extend panel is centred horizontally: on a
    ''' 1366-wide screen, x = 683 - 408 = 275.
    ''' </summary>
    Public Sub showAddDays()
        xPanel_LoginFirst.Location = New Point(5000, 5000)
        Panel1_Login_New.Location = New Point(5000, 5000)
        btnEnd.Location = New Point(5000, 5000)
        btnClocksApp.Location = New Point(5000, 5000)

        lblTrialDays.Location = New Point(5000, 5000)
        lnkAddDays.Location = New Point(5000, 5000)

        xPanel_extendTrial.Location = New Size(Screen.PrimaryScreen.Bounds.Width / 2 - (816 / 2), 43)
        t_trialCode.Select()
    End Sub

    Private Sub lnkPayExtendTrial_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPayExtendTrial.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            ' The business name is filled once from the invoice name with special characters
            ' removed, then sent hex-encoded with currentRegistry. Focus then returns to the code
            ' box for the code received after payment.
            If businessNameToExtend = "" Then businessNameToExtend = removeSpecialCharacters(Common.Constants.invoiceDTO.t_businessNameProperty)
            Process.Start("https://billing.vendor.example/pay/subscription.asp?action=extend&s=" & StrToHex(businessNameToExtend) & "&x=" & currentRegistry)
            t_trialCode.Select()
        End If
    End Sub

    Private Sub btnExtendTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtendTrial.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

        Else
            Dim numberOfDays As Integer
            ' An empty code, or the placeholder itself, restores the placeholder and stops before
            ' any network call.
            If t_trialCode.Text = "Enter code here.." Or t_trialCode.Text.Trim = "" Then
                t_trialCode.Text = "Enter code here.."
                t_trialCode.Select()

                Exit Sub
            End If

            If CheckForInternetConnection() = True Then
                btnExtendTrial.Text = "Validating.."
                btnExtendTrial.Enabled = False

                ' The service call is synchronous on the UI thread. The button is disabled and
                ' relabelled for its duration, and the operation timeout is set to five hours.
                Dim validate As New ElrodexSupportWS.ElrodexSupport_WSSoapClient
                validate.InnerChannel.OperationTimeout = New TimeSpan(5, 00, 00)
                numberOfDays = validate.doValidateExtend(457690, t_trialCode.Text)

                ' A positive day count is treated as a valid code. Zero or less counts as a failed
                ' attempt.
                If numberOfDays > 0 Then

                    isExpired = 0

                    doExtendTrialBy(numberOfDays, t_trialCode.Text)
                    doHideExtendTrial()

                Else
                    ' attempts is checked before it is decremented. Starting from 2, the first
                    ' failure warns "2 attempts remaining", the next says "final" and the counter
                    ' reaches 0, and the failure after that ends the process at once with End.
                    If attempts = 0 Then
                        MsgBox("Your software has been disabled (too many failed attempts), please contact support on: support@vendor.example", MsgBoxStyle.OkOnly, "Contact ELRODEX Support Now!")

                        End

                    End If
                    If attempts = 2 Then
                        MsgBox("Invalid code, please try again!" & vbCrLf & "2 attempts remaining.", MsgBoxStyle.Information, "Invalid Code")
                    Else
                        MsgBox("Invalid code, please try again!" & vbCrLf & "This is your final attempt, please enter it carefully!", MsgBoxStyle.Critical, "Invalid Code")
                    End If
                    attempts = attempts - 1

                End If

                ' The button is restored on both success and failure. End on the disabled path
                ' never reaches this line.
                btnExtendTrial.Text = "Validate && Continue"
                btnExtendTrial.Enabled = True
            Else
                MsgBox("Please check your Internet connection then try again!", MsgBoxStyle.Information, "No Internet")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any successful open of a fixed public page counts as connected, and any exception counts as
    ''' offline. Both Using blocks dispose the client and stream even on the early Return.
    ''' </summary>
    Public Function CheckForInternetConnection() As Boolean
        Try
            Using client = New Net.WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The array starts empty instead of Nothing, so it can be counted or looped over before it is
    ''' first filled.
    ''' </summary>
    Public Shared allStaff() As clocksappWS.staffDTO = {}


End Class
