' Handles keyboard input for the main form and supplies a rounded-rectangle path helper. The
' KeyPress handler makes Escape close whichever overlay panel is currently shown, judged by each
' panel's on-screen position, and separately captures scanner input framed by a "~" preamble and
' an Enter terminator into barcodeData before calling enterKeyPressed. The KeyDown handler lets
' the physical keyboard drive the login keypad whenever the login panel sits at
' loginNewX/loginNewY, and the FormClosing handler uses that same position test to decide between
' ending the process and returning to the numpad. DrawCurv builds a closed GraphicsPath with an
' optional arc at each corner.
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Security.Cryptography
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Printing
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Data.OleDb
Imports Tyro.Integ
Imports System.Math
Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CSDEFTLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''''''''''''VARIABLES FOR HANDLING BARCODE'''''''''
    '-------------------------------------------------------------------------------------------------------------------------------------------
    'Initiates a barcode data variable used for storing data sent from the barcode reader
    Dim barcodeData As String
    'a barcode flag variable used to identify whether or not barcode data is being received
    '-------------------------------------------------------------------------------------------------------------------------------------------

    Public Shared numberOfPeople As Integer

    ''' <summary>
    ''' Position at which the login panel counts as shown; both the KeyDown and FormClosing handlers
    ''' compare Panel1_Login_New.Location against it, and neither field is assigned here, so each
    ''' holds 0 until set.
    ''' </summary>
    Dim loginNewX As Integer
    Dim loginNewY As Integer

    ''' <summary>
    ''' Runs for every character typed on the form. Escape handling comes first; the barcode logic
    ''' then runs for every key, Escape included. A "~" clears barcodeData and sets barcodeFlag to
    ''' 1; while the flag is 1 each following character is appended and marked handled so it never
    ''' reaches the focused control. Enter (character 13) with the flag set clears the flag before
    ''' the append block runs, so the terminator is not stored, and calls enterKeyPressed only if
    ''' something was captured. Example: keys ~,1,2,3,Enter leave barcodeData = "123". barcodeData
    ''' is not cleared after that call, only at the next "~".
    ''' </summary>
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Panels are shown by moving them to a fixed point rather than by toggling Visible, so
        ' each test compares a location; the first match in this chain wins, meaning one Escape
        ' press closes only one panel.
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True

            ' When btnEnd sits 105 px in from the right edge of the primary screen, Escape
            ' terminates the whole process immediately with End.
            If btnEnd.Location = New Point(Screen.PrimaryScreen.Bounds.Width - 105, 5) Then
                End

            ElseIf xPanel_extendTrial.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - 408, 43) Then
                ' The trial panel is horizontally centred 408 px left of the screen's midpoint; on
                ' a 1920 px wide screen that is x = 552, y = 43.
                doHideExtendTrial()

            ElseIf xPanel_ClocksApp.Location = New Point(15, 20) Then
                ' The clocks panel is closed through its close-button handler rather than a doHide
                ' routine, so whatever that handler does also runs here.
                btnCloseClocksApp_Click(sender, e)

            ElseIf xPanel_Search.Location = New Point(15, 20) Then
                doHideSearch()

            ElseIf xPanel_Recall.Location = New Point(15, 20) Then
                doHideRecall()

            ElseIf xPanel_PrinterLogs.Location = New Point(15, 20) Then
                doHidePrinterLogs()

            ElseIf xPanel_TillFloat.Location = New Point(15, 20) Then
                doHideTillFloat()

            ElseIf xPanel_Error.Location = New Point(15, 20) Then
                doHideError()

            ElseIf xPanel_TillReport.Location = New Point(15, 20) Then
                doHideTillReport()

            ElseIf xPanel_Split.Location = New Point(15, 20) Then
                btnCloseSplitBill_Click(sender, e)

            ElseIf xPanel_PayTable.Location = New Point(15, 20) Then
                ' The pay-table panel is dismissed through its cancel button handler, so the same
                ' code runs as when Cancel is clicked.
                btnCancelTablePay_Click(sender, e)
            ElseIf xPanel_OpenTill.Location = New Point(15, 20) Then
                doHideOpenTill()

            ElseIf xPanel_TillExpenses.Location = New Point(15, 20) Then
                doHideTillExpenses()

            ElseIf xPanel_Floor.Visible = True Then
                ' xPanel_Floor is tested by Visible rather than by position; Escape from the floor
                ' map goes to the numpad.
                showNumpad()

            ElseIf xPanel_TableOptions.Location = New Point(15, 20) Then
                ' Leaving the table options discards the party size before returning to the floor
                ' map.
                numberOfPeople = 0
                showFloorMap()

            ElseIf xPanel_Main.Visible = True Then
                ' Within the main screen a popup counts as open when its left edge is at x = 147;
                ' only X is compared, so the popup's Y position does not matter.
                If xPanel_popup.Location.X = 147 Then
                    btnSkip_Click(sender, e)

                ElseIf xPanel_Customize.Location.X = 147 Then
                    doHideCustomize()

                ElseIf xPanel_Append.Location.X = 147 Then
                    doHideAppend()

                ElseIf xPanel_Delivery.Location.X = 147 Then
                    doHideDelivery()

                ElseIf xPanel_Customer.Location.X = 147 Then
                    doHideCustomer()

                ElseIf xPanel_Misc.Location.X = 147 Then
                    doHideMisc()

                ElseIf xPanel_PrinterPreview.Location.X = 147 Then
                    doHidePrinterPreview()

                ElseIf xPanel_BarcodeSearch.Location.X = 147 Then
                    doHideBarcodeSearch()

                ElseIf xPanel_Discount.Location.X = 147 Then
                    doHideDiscount()

                ElseIf xPanel_PayTakeaway.Location.X = 147 Then
                    doHidePayTakeaway()

                ElseIf xPanel_Information.Location.X = 147 Then
                    doHideInformation()

                ElseIf xPanel_Pizza.Location.X = 147 Then
                    doHidePizza()

                ElseIf xPanel_Usuals.Location.X = 147 Then
                    doHideUsuals()

                ElseIf xPanel_DiscoutNote.Location.X = 147 Then
                    doHideDiscountNote()

                ElseIf xPanel_SelectUsual.Location.X = 147 Then
                    doHideSelectUsual()

                ElseIf xPanel_OnlineLogs.Location.X = 147 Then
                    doHideOnlineOrderingLogs()

                ElseIf xPanel_Misc.Location.X = 147 Then
                    doHideAddCustomer()

                ElseIf xPanel_AddCustomer.Location.X = 147 Then
                    doHideAddCustomer()

                ElseIf xPanel_InviteSMS.Location.X = 147 Then
                    doHideSMSInvite()

                ElseIf xPanel_SMSPro.Location.X = 147 Then
                    doHideSMSPro()

                ElseIf xPanel_PayiTakeOut.Location.X = 147 Then
                    doHidePayiTakeOut(0)

                ElseIf xPanel_Change.Location.X = 147 Then
                    ' The change panel is closed through btnOK_Click, as if it had been confirmed,
                    ' not through a hide routine.
                    btnOK_Click(sender, e)

                Else
                    ' With no popup open on the main screen, Escape returns to the floor map and
                    ' clears the party size.
                    numberOfPeople = 0
                    showFloorMap()

                End If

            End If

        End If

        '############################################################################################
        'CODE BLOCK - this section of code will handle the user barcode
        'will check to make sure the KeyPressValue is not equal to the "pre-amble" character "~"
        Try
            'Checks if the barcode pre-amble character has been sent
            If e.KeyChar.ToString = "~" Then
                'sets barcode data to an empty string
                barcodeData = ""
                'sets the barcode flag variable to 1, used to identify when barcode data is being sent
                barcodeFlag = 1
                '@Check if the termination character has been sent and the barcodeFlag is set to 1
                'basically the barcode terminator has been sent
            ElseIf e.KeyChar = Chr(Keys.Enter) And barcodeFlag = 1 Then
                'resets the barcode flag back to 0 so normal keyboard data can be sent again
                barcodeFlag = 0
                'marks the key press event as handled
                e.Handled = True
                'Runs code only if barcode data has been sent
                If barcodeData <> "" Then
                    'Calls a routine to handle the scanned barcode
                    enterKeyPressed()
                End If
            End If
        Catch ex As Exception

        End Try
        '############################################################################################

        'CODE BLOCK - this section of code will add key presses into the barcode field
        If barcodeFlag = 1 Then
            'Check to make sure the value entered is not a pre-amble character (~)
            If Not e.KeyChar.ToString.Equals("~") Then
                'add the values entered into the barcodeData variable
                barcodeData &= e.KeyChar.ToString
            End If
            'marks the KeyPress event as handled so barcode data is not added to the value entered
            e.Handled = True
        End If
        '############################################################################################
    End Sub

    ''' <summary>
    ''' Mirrors the on-screen login keypad: while Panel1_Login_New is at its shown position, top-row
    ''' and numeric-keypad digits call the matching digit button handler and Enter calls the login
    ''' handler; other keys, and all keys while the panel is elsewhere, do nothing here.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Panel1_Login_New.Location = New Point(Me.loginNewX, Me.loginNewY) Then

            If e.KeyCode = Keys.NumPad0 Or e.KeyCode = Keys.D0 Then
                btn_0_Login_New_Click(sender, e)
                ' Each digit press returns focus to the login button, so focus stays on the same
                ' control throughout keypad entry.
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad1 Or e.KeyCode = Keys.D1 Then
                btn_1_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad2 Or e.KeyCode = Keys.D2 Then
                btn_2_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad3 Or e.KeyCode = Keys.D3 Then
                btn_3_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad4 Or e.KeyCode = Keys.D4 Then
                btn_4_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.D5 Then
                btn_5_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad6 Or e.KeyCode = Keys.D6 Then
                btn_6_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad7 Or e.KeyCode = Keys.D7 Then
                btn_7_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad8 Or e.KeyCode = Keys.D8 Then
                btn_8_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.NumPad9 Or e.KeyCode = Keys.D9 Then
                btn_9_Login_New_Click(sender, e)
                btnLogin_Login_New.Select()
            ElseIf e.KeyCode = Keys.Enter Then
                btnLogin_Login_New_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F12 Then

        End If
    End Sub


#Region "Class Stuff... Draw curved buttons"

    ''' <summary>
    ''' Closing is intercepted only while btn_cat_1 is enabled: then, if the login panel is showing,
    ''' the process ends; otherwise the close is cancelled and the numpad is shown instead, so the
    ''' form stays open. When btn_cat_1 is disabled the close proceeds normally.
    ''' </summary>
    Private Sub frmMaintainClients_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Abort runs before the cancel decision below, so even a close that ends up cancelled
            ' has already stopped this thread; any exception from Abort is swallowed so closing
            ' continues.
            alwaysThread.Abort()
        Catch ex As Exception

        End Try

        If btn_cat_1.Enabled Then
            Try
                If Panel1_Login_New.Location = New Point(Me.loginNewX, Me.loginNewY) Then
                    End
                Else
                    showNumpad()
                    ' Setting Cancel keeps the form open; showNumpad runs first so the user lands
                    ' on the numpad screen.
                    e.Cancel = True
                End If
            Catch ex As Exception

            End Try
        Else

        End If

    End Sub

    ''' <summary>
    ''' Builds a closed, clockwise outline of displayRectangle starting at the top-left, with a
    ''' quarter-circle arc of diameter 2*radius at each corner whose radius is above zero and a
    ''' square corner otherwise. Example: a 100 x 40 rectangle at (0,0) with every radius 10 gives
    ''' an arc in box (0,0,20,20) from 180 degrees, a line (10,0)-(90,0), an arc in (80,0,20,20)
    ''' from 270, a line (100,10)-(100,30), an arc in (80,20,20,20) from 0, a line (90,40)-(10,40),
    ''' an arc in (0,20,20,20) from 90, then (0,30)-(0,10). Radii are not clamped, so one larger
    ''' than half a side makes arcs overlap.
    ''' </summary>
    Private Function DrawCurv(ByVal displayRectangle As Rectangle, ByVal cornerRadius As CornerRadius) As System.Drawing.Drawing2D.GraphicsPath
        Dim path As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath()
        Try
            path.StartFigure()
            ' Held at 0, so every subtraction of it leaves points on the rectangle's right and
            ' bottom edges; a positive value would pull only those two edges inward by that many
            ' pixels, since the left and top coordinates never use it.
            Dim adjustForPenWidth As Integer = 0
            Dim topLeftPoint1 As New PointF
            Dim topLeftPoint2 As New PointF
            Dim topRightPoint1 As New PointF
            Dim topRightPoint2 As New PointF
            Dim bottomRightPoint1 As New PointF
            Dim bottomRightPoint2 As New PointF
            Dim bottomLeftPoint1 As New PointF
            Dim bottomLeftPoint2 As New PointF

            ' Point1 and Point2 of each corner are where the straight edges meet that corner's
            ' arc; for a square corner both collapse to the rectangle's corner point, so the
            ' adjoining lines meet there.
            If cornerRadius.TopLeft > 0 Then
                path.AddArc(displayRectangle.Left, displayRectangle.Top, cornerRadius.TopLeft * 2, cornerRadius.TopLeft * 2, 180, 90)
                topLeftPoint1.X = displayRectangle.Left
                topLeftPoint1.Y = displayRectangle.Top + cornerRadius.TopLeft
                topLeftPoint2.X = displayRectangle.Left + cornerRadius.TopLeft
                topLeftPoint2.Y = displayRectangle.Top
            Else

                topLeftPoint1.X = displayRectangle.Left
                topLeftPoint1.Y = displayRectangle.Top
                topLeftPoint2.X = displayRectangle.Left
                topLeftPoint2.Y = displayRectangle.Top
            End If

            If cornerRadius.TopRight > 0 Then
                topRightPoint1.X = displayRectangle.Right - (cornerRadius.TopRight + adjustForPenWidth)
                topRightPoint1.Y = displayRectangle.Top
                topRightPoint2.X = displayRectangle.Right - adjustForPenWidth
                topRightPoint2.Y = displayRectangle.Top + cornerRadius.TopRight
                ' The top edge runs from where the top-left arc ends to where the top-right arc
                ' begins.
                path.AddLine(topLeftPoint2, topRightPoint1)
                path.AddArc(displayRectangle.Right - adjustForPenWidth - cornerRadius.TopRight * 2, displayRectangle.Top, cornerRadius.TopRight * 2, cornerRadius.TopRight * 2, 270, 90)
            Else
                topRightPoint1.X = displayRectangle.Right - adjustForPenWidth
                topRightPoint1.Y = displayRectangle.Top
                topRightPoint2.X = displayRectangle.Right - adjustForPenWidth
                topRightPoint2.Y = displayRectangle.Top
                path.AddLine(topLeftPoint2, topRightPoint1)
            End If

            If cornerRadius.BottomRight > 0 Then
                bottomRightPoint1.X = displayRectangle.Right - adjustForPenWidth
                bottomRightPoint1.Y = displayRectangle.Bottom - adjustForPenWidth - cornerRadius.BottomRight
                bottomRightPoint2.X = displayRectangle.Right - adjustForPenWidth - cornerRadius.BottomRight
                bottomRightPoint2.Y = displayRectangle.Bottom - adjustForPenWidth
                path.AddLine(topRightPoint2, bottomRightPoint1)
                path.AddArc(displayRectangle.Right - adjustForPenWidth - cornerRadius.BottomRight * 2, displayRectangle.Bottom - adjustForPenWidth - cornerRadius.BottomRight * 2, cornerRadius.BottomRight * 2, cornerRadius.BottomRight * 2, 0, 90)
            Else
                bottomRightPoint1.Y = displayRectangle.Bottom - adjustForPenWidth
                bottomRightPoint1.X = displayRectangle.Right - adjustForPenWidth
                bottomRightPoint2.Y = displayRectangle.Bottom - adjustForPenWidth
                bottomRightPoint2.X = displayRectangle.Right - adjustForPenWidth
                path.AddLine(topRightPoint2, bottomRightPoint1)
            End If

            If cornerRadius.BottomLeft > 0 Then
                bottomLeftPoint1.X = displayRectangle.Left + cornerRadius.BottomLeft
                bottomLeftPoint1.Y = displayRectangle.Bottom - adjustForPenWidth
                bottomLeftPoint2.X = displayRectangle.Left
                bottomLeftPoint2.Y = displayRectangle.Bottom - adjustForPenWidth - cornerRadius.BottomLeft
                path.AddLine(bottomRightPoint2, bottomLeftPoint1)
                path.AddArc(displayRectangle.Left, displayRectangle.Bottom - adjustForPenWidth - cornerRadius.BottomLeft * 2, cornerRadius.BottomLeft * 2, cornerRadius.BottomLeft * 2, 90, 90)
            Else
                bottomLeftPoint1.Y = displayRectangle.Bottom - adjustForPenWidth
                bottomLeftPoint1.X = displayRectangle.Left
                bottomLeftPoint2.Y = displayRectangle.Bottom - adjustForPenWidth
                bottomLeftPoint2.X = displayRectangle.Left
                path.AddLine(bottomRightPoint2, bottomLeftPoint1)
            End If

            ' Draws the left edge back up to the start of the top-left arc; CloseAllFigures then
            ' seals the outline into one closed figure.
            path.AddLine(bottomLeftPoint2, topLeftPoint1)
            path.CloseAllFigures()
            Return path
        Catch
            ' Throw without an argument rethrows the original exception with its stack trace, so
            ' callers see the GraphicsPath error unchanged.
            Throw
        End Try

    End Function

#End Region 'Class Stuff... Draw curved buttons

    ''' <summary>
    ''' Its Enabled state decides whether FormClosing intercepts a close.
    ''' </summary>
    Friend WithEvents btn_cat_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Checked by the Escape chain and closed through btnCloseSplitBill_Click.
    ''' </summary>
    Friend WithEvents xPanel_Split As System.Windows.Forms.Panel
    ''' <summary>
    ''' Receives focus after each keyboard digit entered while the login panel is shown.
    ''' </summary>
    Friend WithEvents btnLogin_Login_New As System.Windows.Forms.Button
End Class
