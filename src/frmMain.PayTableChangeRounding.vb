' Runs the cash-payment and table-order steps of the main form: quick-cash buttons build up the
' tendered amount, YYmakeDouble shows amount, change and total in the currency of defaultCulture,
' and the cash handler runs once the change is not negative. The state shared across these members
' is YYtheLabel, YYAmountEntered, YYremainingTotal and defaultCulture. YYremoveDecimalDigit rounds
' a value to the nearest 0.05. Every handler first checks barcodeFlag, and the table buttons send
' the user to login, back to the floor map, or into paying a table's orders.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Management
Imports System.Globalization

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Imports Microsoft.VisualBasic.FileIO.FileSystem

Imports System.Drawing.Imaging

Imports System.Runtime.Serialization.Formatters.Binary

Imports System.ServiceModel
Imports System.Security.Cryptography

Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security

Imports JALRATIX.Common.Constants

Imports JALRATIX.DTO.Customer
Imports JALRATIX.DTO.Menu
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Supplier
Imports JALRATIX.DTO.Accounting

Imports JALRATIX.DAO.Supplier
Imports JALRATIX.DAO.Customer
Imports JALRATIX.DAO.Menu
Imports JALRATIX.DAO.Order
Imports JALRATIX.DAO.Printing
Imports JALRATIX.DAO.Accounting

Imports System.Xml.Serialization

Imports System.Data.OleDb

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

#Region "Variables"

    ''' <summary>
    ''' Starts at 0; while it is nonzero, btnPayTableOrder_Click skips the login prompt even when
    ''' isLoggedIn is 0.
    ''' </summary>
    Dim dontAskForLoginAgain As Integer

#End Region

#Region "Paying"

#Region "Dim txt's for paying"
#End Region

#Region "txt1Dollars_2_Click"
    Private Sub btn1Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Dollars_2.Click

        ' While barcode mode is on, a click does nothing except possibly show the barcode error,
        ' so no payment is added.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' The amount added depends on the culture: 0.5 for ar-AE and 1 for every other culture.
        ' YYtheLabel starts as an empty string after YYdoClear, so the first press sets it and
        ' later presses add to it. For example, in ar-AE two presses give 0.5 and then 1.
        If defaultCulture = "ar-AE" Then
            If YYtheLabel = "" Then
                YYtheLabel = 0.5
            Else
                YYtheLabel = YYtheLabel + 0.5
            End If
        ElseIf defaultCulture = "ar-SA" Then
            If YYtheLabel = "" Then
                YYtheLabel = 1
            Else
                YYtheLabel = YYtheLabel + 1
            End If
        Else
            If YYtheLabel = "" Then
                YYtheLabel = 1
            Else
                YYtheLabel = YYtheLabel + 1
            End If
        End If

        ' YYAmountEntered must be set before YYmakeDouble, because YYmakeDouble uses it to build
        ' txtChange_2.
        YYAmountEntered = YYtheLabel
        YYmakeDouble()

        ' This compares the formatted change text with 0. When the amount tendered covers the
        ' remaining total, the cash payment runs at once without another click.
        If txtChange_2.Text >= 0 Then
            YYbtnCash_Click(sender, e)
        End If
    End Sub
#End Region

#Region "txt2Dollars_2_Click"
    Private Sub btn2Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' Same flow as the 1-unit button. ar-AE adds 1 and every other culture adds 2.
        If defaultCulture = "ar-AE" Then
            If YYtheLabel = "" Then
                YYtheLabel = 1
            Else
                YYtheLabel = YYtheLabel + 1
            End If
        ElseIf defaultCulture = "ar-SA" Then
            If YYtheLabel = "" Then
                YYtheLabel = 2
            Else
                YYtheLabel = YYtheLabel + 2
            End If
        Else
            If YYtheLabel = "" Then
                YYtheLabel = 2
            Else
                YYtheLabel = YYtheLabel + 2
            End If
        End If

        YYAmountEntered = YYtheLabel
        YYmakeDouble()

        If txtChange_2.Text >= 0 Then
            YYbtnCash_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Clear"
    ''' <summary>
    ''' Resets the voucher selection, the already-paid label and the tendered amount. The last step
    ''' redraws the amount fields, so change shows as minus the remaining total.
    ''' </summary>
    Public Sub YYdoClear()

        btnVoucher.Text = "Gift Voucher"
        voucherToUse = New List(Of voucherToUseDTO)
        lblAlreadyPaid_2.Text = ""
        YYtheLabel = ""
        YYAmountEntered = 0
        YYDotEntered = 0
        setTableOrderLabels()
        YYmakeDouble()

    End Sub
#End Region

#Region "Make Double"
    Public Sub YYmakeDouble()

        ' All three fields use currency format "c" of defaultCulture, so the symbol and decimals
        ' follow that culture. The False argument ignores the user's own overrides in Windows
        ' settings.
        Me.txtAmountEntered_2.Text = YYAmountEntered.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
        ' Change is amount entered minus remaining total. For example, 20 tendered on 17.50 gives
        ' 2.50, and 10 gives -7.50.
        Me.txtChange_2.Text = (YYAmountEntered - YYremainingTotal).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
        Me.txtTotal_2.Text = YYremainingTotal.ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))

        ' A negative change (underpaid) turns the box light red; zero or more turns it white.
        If txtChange_2.Text < 0 Then
            txtChange_2.BackColor = Color.FromArgb(255, 128, 128)
        Else
            txtChange_2.BackColor = Color.White
        End If

    End Sub
#End Region

#Region "Remove DecimalDigit"
    ''' <summary>
    ''' Rounds to the nearest 0.05 by reading the last character of theNumberString as the
    ''' hundredths digit, so that string must end in a digit for CInt to work. The change is applied
    ''' to theNumber and the result is formatted again. Digits 0 and 5 keep the string as given, and
    ''' a zero number returns it unchanged.
    ''' </summary>
    Public Function YYremoveDecimalDigit(ByVal theNumberString As String, ByVal theNumber As Double) As String

        Dim theLastNumber As Integer
        Dim YYremainingTotalCorrected As String = ""
        theLastNumber = CInt(theNumberString.Substring(theNumberString.Length - 1))
        YYremainingTotalCorrected = theNumberString

        ' For positive values, 1, 2, 6 and 7 round down and 3, 4, 8 and 9 round up. For example,
        ' 12.37 becomes 12.35 and 12.38 becomes 12.40.
        If theNumber > 0 Then
            If theLastNumber = 0 Then
            ElseIf theLastNumber = 1 Then
                YYremainingTotalCorrected = (theNumber - 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 2 Then
                YYremainingTotalCorrected = (theNumber - 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 3 Then
                YYremainingTotalCorrected = (theNumber + 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 4 Then
                YYremainingTotalCorrected = (theNumber + 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 5 Then
            ElseIf theLastNumber = 6 Then
                YYremainingTotalCorrected = (theNumber - 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 7 Then
                YYremainingTotalCorrected = (theNumber - 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 8 Then
                YYremainingTotalCorrected = (theNumber + 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 9 Then
                YYremainingTotalCorrected = (theNumber + 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            End If

        ElseIf theNumber < 0 Then

            ' For negative values the steps are mirrored, so the magnitude rounds the same way.
            ' For example, -12.37 becomes -12.35 and -12.38 becomes -12.40.
            If theLastNumber = 0 Then
            ElseIf theLastNumber = 1 Then
                YYremainingTotalCorrected = (theNumber + 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 2 Then
                YYremainingTotalCorrected = (theNumber + 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 3 Then
                YYremainingTotalCorrected = (theNumber - 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 4 Then
                YYremainingTotalCorrected = (theNumber - 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 5 Then
            ElseIf theLastNumber = 6 Then
                YYremainingTotalCorrected = (theNumber + 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 7 Then
                YYremainingTotalCorrected = (theNumber + 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 8 Then
                YYremainingTotalCorrected = (theNumber - 0.02).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            ElseIf theLastNumber = 9 Then
                YYremainingTotalCorrected = (theNumber - 0.01).ToString("c", New System.Globalization.CultureInfo(defaultCulture, False))
            End If

        End If

        Return YYremainingTotalCorrected

    End Function
#End Region

#Region "btnCancelTableOptions_Click"
    Private Sub btnCancelTableOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelTableOptions.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' The options panel is hidden by moving it far off-screen rather than by setting Visible.
        xPanel_TableOptions.Location = (New Point(5000, 5000))
        showFloorMap()

    End Sub
#End Region

#Region "btnAddToTable_Click"
    Private Sub btnAddToTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToTable.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' goBackAfterLogin = 3 records where to return after login; the main panel opens only when
        ' someone is logged in.
        If isLoggedIn = 0 Then
            goBackAfterLogin = 3
            showLogin()
            Exit Sub
        End If

        showMainPanel()

    End Sub
#End Region

#Region "btnPayTableOrder_Click"
    Private Sub btnPayTableOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayTableOrder.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' Code 12 marks this handler as the place to return to after login. The prompt is skipped
        ' when dontAskForLoginAgain is nonzero.
        If isLoggedIn = 0 And dontAskForLoginAgain = 0 Then
            goBackAfterLogin = 12
            showLogin()
            Exit Sub
        End If

        ' Restaurant types 1, 2 and 3 cannot pay table orders here.
        If restType = 1 Or restType = 2 Or restType = 3 Then
            Exit Sub
        End If

        ' Clears the previous payment state before the table's orders are loaded, so no old
        ' amounts remain.
        doClearTablePay()

        Dim cOrderDAO = New orderDAOImpl
        ' Loads the orders stored under "TABLE: " plus the selected table's name into XXorderDTO,
        ' which the pay screen then uses.
        XXorderDTO = cOrderDAO.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)

        cOrderDAO.anyOrderWithoutItems()

        ' If the table has no orders, the pay screen is not opened.
        If XXorderDTO.Count = 0 Then
            Exit Sub
        End If

        ' The total must be set before setTableOrderLabels, which then shows it together with the
        ' order details.
        XXlblTotal = getTableTotal(TableTakeawaySelected, "")


        setTableOrderLabels()

        showPayTableOrder()

    End Sub
#End Region

#End Region


End Class
