' Links the main form to a clock-in/out web service: staff type a numeric passcode on an on-screen
' keypad, which is matched against the downloaded staff list and sent to the service as a clock-in
' or clock-out for that staff member. A login panel checks the app ID, passcode and branch code
' with the service, keeps the resulting app and branch IDs in shared fields and the LocalMachine
' registry, and downloads the staff list that both clock buttons search. Clocking only works after
' login has set clocksAppID to a non-zero value and filled allStaff. Most handlers do nothing
' while barcodeFlag is 1.
Imports System
Imports ADODB
Imports System.Runtime
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Tyro
Imports TyroIntegrated
Imports System.Globalization.NumberFormatInfo
Imports Microsoft.Office
Imports AxSOOTECHLib
Imports System.Management
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Delegate Sub AddTheText(ByVal ctrToAdd As Control)

    Public Delegate Sub delOpenMeLogin()


    Public Delegate Sub delkeepLooping()

    ''' <summary>
    ''' Zero means no account is logged in; both clock buttons check this before anything else. Set
    ''' at login and reset to zero by logout.
    ''' </summary>
    Public Shared clocksAppID As Integer

    ''' <summary>
    ''' Branch ID returned by the service at login and sent with every clock-in and clock-out.
    ''' Logout does not reset it.
    ''' </summary>
    Public Shared clocksBranchID As Integer

    ''' <summary>
    ''' Passcode being typed on the keypad, built one digit at a time; zero means nothing has been
    ''' entered yet.
    ''' </summary>
    Dim numberToClockIn As Integer

    Private Sub t_appID_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_appID.LostFocus
        t_appID.BackColor = ColorTranslator.FromHtml("#878787")
    End Sub

    Private Sub t_appPasscode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_appPasscode.GotFocus
        ' Fields turn blue while focused and grey again on leaving. SelectAll means the next typed
        ' text replaces the old value.
        t_appPasscode.BackColor = ColorTranslator.FromHtml("#00adee")
        t_appPasscode.SelectAll()
    End Sub

    Private Sub t_appPasscode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_appPasscode.LostFocus
        t_appPasscode.BackColor = ColorTranslator.FromHtml("#878787")
    End Sub

    Private Sub t_branchCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_branchCode.GotFocus
        t_branchCode.BackColor = ColorTranslator.FromHtml("#00adee")
        t_branchCode.SelectAll()
    End Sub

    Private Sub t_branchCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_branchCode.LostFocus
        t_branchCode.BackColor = ColorTranslator.FromHtml("#878787")
    End Sub

    Private Sub lnkGoClocksApp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkGoClocksApp.LinkClicked
        ' While barcodeFlag is 1 the link does nothing, and an error is shown only when
        ' enterKeyPressed returns 1. The other login-panel handlers use the same guard.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        Process.Start("https://clocksapp.com.au")
    End Sub

    Private Sub t_appID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_appID.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        ' Each login field sets a different theForm value before opening the keyboard dialog
        ' modally.
        frmKeyboard.theForm = 3
        frmKeyboard.ShowDialog()
    End Sub

    Private Sub t_appPasscode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_appPasscode.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        frmKeyboard.theForm = 4
        frmKeyboard.ShowDialog()
    End Sub

    Private Sub t_branchCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_branchCode.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        frmKeyboard.theForm = 5
        frmKeyboard.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves all ten digit buttons; the clicked button holds focus, so the Focused
    ''' checks pick the digit.
    ''' </summary>
    Private Sub btnClocks_numbers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClocks_1.Click, btnClocks_2.Click, btnClocks_3.Click, btnClocks_4.Click, btnClocks_5.Click, btnClocks_6.Click, btnClocks_7.Click, btnClocks_8.Click, btnClocks_9.Click, btnClocks_0.Click
        Try
            If btnClocks_0.Focused = True Then
                ' A zero pressed while the value is still 0 is dropped, so leading zeros never
                ' count: typing 0, 5 gives 5, not 05.
                If Not numberToClockIn <= 0 Then
                    ' The digit is appended as text and converted back to Integer: 12 & "3"
                    ' becomes "123", then 123.
                    numberToClockIn = numberToClockIn & "0"
                End If
            ElseIf btnClocks_1.Focused = True Then
                numberToClockIn = numberToClockIn & "1"
            ElseIf btnClocks_2.Focused = True Then
                numberToClockIn = numberToClockIn & "2"
            ElseIf btnClocks_3.Focused = True Then
                numberToClockIn = numberToClockIn & "3"
            ElseIf btnClocks_4.Focused = True Then
                numberToClockIn = numberToClockIn & "4"
            ElseIf btnClocks_5.Focused = True Then
                numberToClockIn = numberToClockIn & "5"
            ElseIf btnClocks_6.Focused = True Then
                numberToClockIn = numberToClockIn & "6"
            ElseIf btnClocks_7.Focused = True Then
                numberToClockIn = numberToClockIn & "7"
            ElseIf btnClocks_8.Focused = True Then
                numberToClockIn = numberToClockIn & "8"
            ElseIf btnClocks_9.Focused = True Then
                numberToClockIn = numberToClockIn & "9"
            End If
        Catch ex As OverflowException
        End Try

        ' Shows one star per digit, capped at seven. For example, 4321 shows "****", and 12345678
        ' shows "*******".
        If numberToClockIn = 0 Then
            lblClocksStars.Text = ""
        ElseIf numberToClockIn < 10 Then
            lblClocksStars.Text = "*"
        ElseIf numberToClockIn < 100 Then
            lblClocksStars.Text = "**"
        ElseIf numberToClockIn < 1000 Then
            lblClocksStars.Text = "***"
        ElseIf numberToClockIn < 10000 Then
            lblClocksStars.Text = "****"
        ElseIf numberToClockIn < 100000 Then
            lblClocksStars.Text = "*****"
        ElseIf numberToClockIn < 1000000 Then
            lblClocksStars.Text = "******"
        Else
            lblClocksStars.Text = "*******"
        End If
    End Sub

    Private Sub btnClocks_clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClocks_clear.Click
        ' Empties the passcode buffer and the star display. Also called after a failed or refused
        ' clock action so the next person starts fresh.
        numberToClockIn = 0
        lblClocksStars.Text = ""
    End Sub

    Private Sub btnClocks_in_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClocks_in.Click
        ' Clock-in needs a login first, a non-zero passcode and a non-empty staff list, checked in
        ' that order.
        If clocksAppID = 0 Then
            frmInformation.lblInformation.Text = "Please create your free account online (www.clocksapp.com.au) then login" & vbCrLf & _
                "with your App ID, App Passcode and Branch Code in order to start clocking in/out."
            frmInformation.ShowDialog()
            Exit Sub
        End If

        If numberToClockIn = 0 Then
            Exit Sub
        End If

        If allStaff.Count = 0 Then
            frmError.lblError.Text = "We could not download your staff information. Please restart ELRODEX POS!"
            frmError.ShowDialog()
            Exit Sub
        End If

        Dim staffID As Integer
        Dim i As Integer

        ' Takes the first staff member whose passcode equals the typed number. staffID stays at
        ' its default 0 when none match, and the check below relies on that.
        For i = 0 To allStaff.Count - 1
            If allStaff(i).t_passcodeProperty = numberToClockIn Then
                staffID = allStaff(i).t_staffIDProperty
                Exit For
            End If
        Next

        If staffID = 0 Then
            frmInformation.lblInformation.Text = "We could not clock you in - passcode doesn't exist." & vbCrLf & _
                "Try again, if this user was just added online, restart ELRODEX POS."
            frmInformation.ShowDialog()

            btnClocks_clear_Click(sender, e)
            Exit Sub
        End If

        Dim theChosenLocation As String = "syd"

        ' The location string sent to the service is "syd" unless the current thread culture is
        ' exactly "en-CA", in which case it is "ontario".
        If Thread.CurrentThread.CurrentCulture.ToString = "en-CA" Then
            theChosenLocation = "ontario"
        End If

        Dim l_ClocksApp As clocksappWS.ClocksApp_WSSoapClient = New clocksappWS.ClocksApp_WSSoapClient
        ' The call may block the UI thread for up to five hours before the timeout applies.
        l_ClocksApp.InnerChannel.OperationTimeout = New TimeSpan(5, 0, 0)

        Dim returnedValue As String = String.Empty
        Try
            ' Any exception from the service call is reported as the service being unreachable,
            ' and the typed passcode is kept.
            returnedValue = l_ClocksApp.doClockInV1(8468135, clocksAppID, clocksBranchID, staffID, "", theChosenLocation, 0, 0)
        Catch ex As Exception
            frmError.lblError.Text = "We could not reach ClocksApp. Please try again!"
            frmError.ShowDialog()
            Exit Sub
        End Try

        ' The reply "NO" means the person is already clocked in; the passcode is cleared and the
        ' panel stays open. "OK" and every other reply close the panel the same way.
        If returnedValue = "NO" Then
            frmError.lblError.Text = "You are already Clocked In!"
            frmError.ShowDialog()

            btnClocks_clear_Click(sender, e)

            Exit Sub
        ElseIf returnedValue = "OK" Then
            btnCloseClocksApp_Click(sender, e)
        Else
            btnCloseClocksApp_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same checks, staff lookup and location choice as clock-in. Only the service call
    ''' and its reply handling differ.
    ''' </summary>
    Private Sub btnClocks_out_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClocks_out.Click
        If clocksAppID = 0 Then
            frmInformation.lblInformation.Text = "Please create your free account online (www.clocksapp.com.au) then login" & vbCrLf & _
                "with your App ID, App Passcode and Branch Code in order to start clocking in/out."
            frmInformation.ShowDialog()
            Exit Sub
        End If

        If numberToClockIn = 0 Then
            Exit Sub
        End If

        If allStaff.Count = 0 Then
            frmError.lblError.Text = "We could not download your staff information. Please restart ELRODEX POS!"
            frmError.ShowDialog()
            Exit Sub
        End If

        Dim staffID As Integer
        Dim i As Integer

        For i = 0 To allStaff.Count - 1
            If allStaff(i).t_passcodeProperty = numberToClockIn Then
                staffID = allStaff(i).t_staffIDProperty
                Exit For
            End If
        Next

        If staffID = 0 Then
            frmInformation.lblInformation.Text = "We could not clock you out - passcode doesn't exist." & vbCrLf & _
               "Try again, if this user was just added online, restart ELRODEX POS."
            frmInformation.ShowDialog()

            btnClocks_clear_Click(sender, e)
            Exit Sub
        End If

        Dim theChosenLocation As String = "syd"

        If Thread.CurrentThread.CurrentCulture.ToString = "en-CA" Then
            theChosenLocation = "ontario"
        End If

        Dim l_ClocksApp As clocksappWS.ClocksApp_WSSoapClient = New clocksappWS.ClocksApp_WSSoapClient
        l_ClocksApp.InnerChannel.OperationTimeout = New TimeSpan(5, 0, 0)

        ' Unlike clock-in, the clock-out reply is an Integer.
        Dim returnedValue As Integer = 0
        Try
            returnedValue = l_ClocksApp.doClockOutV1(123155, clocksAppID, clocksBranchID, staffID, "", theChosenLocation, 0, 0)
        Catch ex As Exception
            frmError.lblError.Text = "We could not reach ClocksApp. Please try again!"
            frmError.ShowDialog()
            Exit Sub
        End Try

        ' A reply of -1 means the person is not clocked in; the passcode is cleared. Any other
        ' value closes the panel.
        If returnedValue = -1 Then
            frmError.lblError.Text = "You are not Clocked in yet!"
            frmError.ShowDialog()

            btnClocks_clear_Click(sender, e)

            Exit Sub
        Else
            btnCloseClocksApp_Click(sender, e)
        End If
    End Sub

    Private Sub btnLoginClocksApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoginClocksApp.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' Or does not short-circuit, so all three Trim calls run even when the first field is
        ' blank.
        If t_appID.Text.Trim = "" Or t_appPasscode.Text.Trim = "" Or t_branchCode.Text.Trim = "" Then
            frmInformation.lblInformation.Text = "App ID, Passcode and Branch Code must be entered to login!"
            frmInformation.ShowDialog()
            Exit Sub
        End If

        Dim app As Integer
        Dim passcode As Integer
        Dim branch As Integer

        ' The fields are converted here only to reject non-numeric or out-of-range input before
        ' any network call. The service call below converts the text again.
        Try
            app = CInt(t_appID.Text.Trim)
            passcode = CInt(t_appPasscode.Text.Trim)
            branch = CInt(t_branchCode.Text.Trim)
        Catch ex As Exception
            frmInformation.lblInformation.Text = "Only numbers are allowed for App ID, Passcode and Branch Code."
            frmInformation.ShowDialog()
            Exit Sub
        End Try

        Dim l_ClocksApp As clocksappWS.ClocksApp_WSSoapClient = New clocksappWS.ClocksApp_WSSoapClient
        l_ClocksApp.InnerChannel.OperationTimeout = New TimeSpan(5, 0, 0)


        Dim l_Branch As clocksappWS.branchDTO = New clocksappWS.branchDTO
        Try
            l_Branch = l_ClocksApp.doCheckBranch(946634, CInt(t_appID.Text.Trim), CInt(t_appPasscode.Text.Trim), CInt(t_branchCode.Text.Trim), "New App v2", "ELRODEX")
        Catch ex As Exception
            frmInformation.lblInformation.Text = "We could not log you in, please try again!"
            frmInformation.ShowDialog()
            Exit Sub
        End Try
        ' A branch ID above zero is taken as a successful login. Anything else, including a
        ' default branchDTO, falls to the failure message.
        If l_Branch.t_branchIDProperty > 0 Then
            clocksAppID = CInt(t_appID.Text.Trim)
            clocksBranchID = l_Branch.t_branchIDProperty

            Dim l_RegistryKey As Microsoft.Win32.RegistryKey

            ' Writes to HKEY_LOCAL_MACHINE with write access, which may need elevated rights. If
            ' the subkey does not exist, OpenSubKey returns Nothing and SetValue would throw.
            l_RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            l_RegistryKey.SetValue("ClocksApp", "" & clocksAppID)
            l_RegistryKey.SetValue("ClocksAppBranchID", "" & l_Branch.t_branchIDProperty)
            l_RegistryKey.Close()

            ' Panels are hidden by moving them far off-screen to (5000, 5000), not by setting
            ' Visible. The logged-in panel is then placed where the login panel was.
            pnlClocksLogin.Location = New Point(5000, 5000)
            pnlClocksLoggedIn.Location = New Point(1, 465)

            lblAppID.Text = clocksAppID

            Try
                ' If the staff download fails, the login still stands, but allStaff keeps whatever
                ' it held before. Clock actions then refuse to run if that list is empty.
                allStaff = l_ClocksApp.searchStaffV2(clocksAppID, clocksBranchID)
            Catch ex As Exception
                frmError.lblError.Text = "We could not download your staff information. Please restart ELRODEX POS!"
                frmError.ShowDialog()
            End Try
        Else
            frmInformation.lblInformation.Text = "We could not log you in, please try again!"
            frmInformation.ShowDialog()
            Exit Sub
        End If
    End Sub

    Private Sub btnLogoutClocksApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogoutClocksApp.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        ' frmError is reused as a confirmation dialog, and a returnClick of 2 cancels the logout.
        frmError.lblError.Text = "This will reset ClocksApp integration and will require you to re-login?" & vbCrLf & "Are you REALLY sure?"
        frmError.ShowDialog()

        If frmError.returnClick = 2 Then
            Exit Sub
        End If

        ' Only the app ID is cleared, in memory and in the registry. The branch ID, its registry
        ' value and allStaff keep their old contents until the next login replaces them.
        clocksAppID = 0

        pnlClocksLoggedIn.Location = New Point(5000, 5000)
        pnlClocksLogin.Location = New Point(1, 465)
        lblAppID.Text = clocksAppID

        Dim l_RegistryKey As Microsoft.Win32.RegistryKey

        l_RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
        l_RegistryKey.SetValue("ClocksApp", "0")
        l_RegistryKey.Close()

        ' Closing the clock panel after logout reuses the same handler that ends a successful
        ' clock action.
        btnCloseClocksApp_Click(sender, e)

    End Sub


End Class
