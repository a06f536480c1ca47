' Drives three overlay panels on the main form: a row of level buttons for the append panel, a
' numeric keypad that enters a miscellaneous price in cents and puts it in the cart, and a
' new-customer form with suburb and street lookup by postcode. A panel is shown by disabling
' xPanel_Main and moving the panel to (147, 68). It is hidden by re-enabling xPanel_Main and
' moving the panel off-screen to (5000, 5000). Every click and link handler here first checks
' barcodeFlag and drops the click while it is 1. The keypad builds the digit string theFullAmount,
' which fixFullAmount_Misc turns into theFullAmountToReturn; Go copies that to miscPrice and calls
' doHideMisc. The customer form fills a customerDTO, saves it through CustomerDAOImpl, then loads
' the newest customer into the order.
Imports System.Data.OleDb

Imports JALRATIX.Common
Imports JALRATIX.DAO
Imports JALRATIX.DTO




Imports System.Threading.Thread

Imports System.Windows.Forms

Imports JALRATIX.cls

Imports System.Net
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Selects level 2 on the append panel. While barcodeFlag is 1 the click is dropped, and if
    ''' enterKeyPressed() also returns 1 the barcode error is shown. Otherwise levelSelectedAppend
    ''' is set before doRefreshAppend is called, so the refresh sees the new level. This button
    ''' turns gray and the others are reset to dark grey (64, 64, 64).
    ''' </summary>
    Private Sub btn2Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2Append.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        levelSelectedAppend = 2

        btn2Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn3Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn4Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn5Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn6Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn7Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        doRefreshAppend()

    End Sub

    ''' <summary>
    ''' Level 3, with the same sequence. Each level handler must reset every other level button, or
    ''' a button selected earlier would stay gray beside the new one.
    ''' </summary>
    Private Sub btn3Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3Append.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        levelSelectedAppend = 3

        btn3Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn2Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn4Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn5Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn6Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn7Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        doRefreshAppend()


    End Sub

    ''' <summary>
    ''' Level 4, with the same guard, highlight and refresh order as the other level buttons.
    ''' </summary>
    Private Sub btn4Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4Append.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        levelSelectedAppend = 4

        btn4Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn2Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn3Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn5Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn6Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn7Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)

        doRefreshAppend()


    End Sub

    ''' <summary>
    ''' Level 5, with the same guard, highlight and refresh order.
    ''' </summary>
    Private Sub btn5Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5Append.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        levelSelectedAppend = 5

        btn5Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn2Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn3Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn4Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn6Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn7Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)

        doRefreshAppend()

    End Sub

    ''' <summary>
    ''' Level 6, with the same guard, highlight and refresh order.
    ''' </summary>
    Private Sub btn6Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6Append.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        levelSelectedAppend = 6

        btn6Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn2Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn3Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn4Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn5Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn7Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)

        doRefreshAppend()

    End Sub

    ''' <summary>
    ''' Level 7, with the same guard, highlight and refresh order; btn1Append through btn6Append are
    ''' all reset here.
    ''' </summary>
    Private Sub btn7Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7Append.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        levelSelectedAppend = 7

        btn7Append.BackColor = System.Drawing.Color.Gray
        btn1Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn2Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn3Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn4Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn5Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        btn6Append.BackColor = Drawing.Color.FromArgb(64, 64, 64)
        doRefreshAppend()

    End Sub

    ''' <summary>
    ''' Closes the append panel through doHideAppend and leaves levelSelectedAppend as it was.
    ''' </summary>
    Private Sub btnCancelAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAppend.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        doHideAppend()


    End Sub

    ''' <summary>
    ''' Opens the misc-price keypad with an empty entry, so a new entry never continues digits left
    ''' over from an earlier one.
    ''' </summary>
    Public Sub doLoadMisc()
        theFullAmountToReturn = 0.0
        theFullAmount = ""

        ' The "c" format uses the culture named by Constants.defaultCulture with useUserOverride
        ' False, so the user's regional overrides on the machine do not change the currency symbol
        ' or separators.
        lblAmount_Misc.Text = theFullAmountToReturn.ToString("c", New Globalization.CultureInfo(Common.Constants.defaultCulture, False))

        xPanel_Main.Enabled = False
        xPanel_Misc.Location = New System.Drawing.Point(147, 68)
        ' Go gets focus, so pressing Enter at once confirms the amount shown.
        btnGo_Misc.Select()

    End Sub
    ''' <summary>
    ''' Re-enables the main panel and acts on miscPrice: a positive value adds the misc product at
    ''' that price through updateCart, zero only hides the panel, and a negative value calls
    ''' updateCart with 0.0 for the misc product.
    ''' </summary>
    Public Sub doHideMisc()
        xPanel_Main.Enabled = True
        If miscPrice > 0 Then
            'ADD ITEM
            updateCart(miscProductID, "", miscPrice)

            xPanel_Misc.Location = New System.Drawing.Point(5000, 5000)
        ElseIf miscPrice = 0 Then
            'JUST EXISTS
            xPanel_Misc.Location = New System.Drawing.Point(5000, 5000)
        Else
            'DELETE OBJ
            updateCart(miscProductID, "", 0.0)
            xPanel_Misc.Location = New System.Drawing.Point(5000, 5000)
        End If

    End Sub

    ''' <summary>
    ''' Each digit button appends its digit to theFullAmount and reformats it. For example, pressing
    ''' 1, 2, 5 builds "125", which fixFullAmount_Misc shows as 1.25.
    ''' </summary>
    Private Sub btn_1_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_1_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        theFullAmount = theFullAmount & "1"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_2_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_2_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "2"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_3_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_3_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "3"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_4_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_4_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "4"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_5_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_5_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "5"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_6_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_6_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "6"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_7_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_7_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        theFullAmount = theFullAmount & "7"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_8_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_8_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "8"
        fixFullAmount_Misc()

    End Sub

    Private Sub btn_9_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_9_Misc.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        theFullAmount = theFullAmount & "9"
        fixFullAmount_Misc()

    End Sub

    ''' <summary>
    ''' A zero is appended only after another digit, so theFullAmount never starts with 0. Its
    ''' length therefore always matches the size of the amount, which fixFullAmount_Misc relies on.
    ''' </summary>
    Private Sub btn_0_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_0_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        If theFullAmount <> "" Then
            theFullAmount = theFullAmount & "0"
        End If
        fixFullAmount_Misc()

    End Sub

    ''' <summary>
    ''' "00" also needs an earlier digit. Pressing 5 then 00 gives "500", shown as 5.00; pressing 00
    ''' on an empty entry leaves it empty.
    ''' </summary>
    Private Sub btn_00_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_00_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        If theFullAmount <> "" Then
            theFullAmount = theFullAmount & "00"
        End If
        fixFullAmount_Misc()

    End Sub

    ''' <summary>
    ''' Reads the digit string as a number of cents by inserting a decimal point before the last two
    ''' digits and padding short entries with zeros. The resulting string is converted to
    ''' theFullAmountToReturn when assigned. An empty string returns at once and leaves the label
    ''' unchanged.
    ''' </summary>
    Public Sub fixFullAmount_Misc()
        If theFullAmount.Trim = "" Then
            Return
        End If
        If theFullAmount.ToString.Length = 1 Then
            'example: 1 will convert to 0.01
            theFullAmountToReturn = "0.0" & theFullAmount
        ElseIf theFullAmount.ToString.Length = 2 Then
            'example: 16 will convert to 0.16
            theFullAmountToReturn = "0." & theFullAmount
        ElseIf theFullAmount.ToString.Length = 3 Then
            'example: 167 will convert to 1.67
            theFullAmountToReturn = theFullAmount.ToString.Substring(0, 1) & "." & theFullAmount.ToString.Substring(1, 2)
        ElseIf theFullAmount.ToString.Length = 4 Then
            'example: 1677 will convert to 16.77
            theFullAmountToReturn = theFullAmount.ToString.Substring(0, 1) & theFullAmount.ToString.Substring(1, 1) & "." & theFullAmount.ToString.Substring(2, 2)
        ElseIf theFullAmount.ToString.Length = 5 Then
            'example: 16777 will convert to 167.77
            theFullAmountToReturn = theFullAmount.ToString.Substring(0, 1) & theFullAmount.ToString.Substring(1, 1) & theFullAmount.ToString.Substring(2, 1) & "." & theFullAmount.ToString.Substring(3, 2)
        ElseIf theFullAmount.ToString.Length = 6 Then
            'example: 123456 will convert to 1234.56
            theFullAmountToReturn = theFullAmount.ToString.Substring(0, 1) & theFullAmount.ToString.Substring(1, 1) & theFullAmount.ToString.Substring(2, 1) & theFullAmount.ToString.Substring(3, 1) & "." & theFullAmount.ToString.Substring(4, 2)
        Else
            ' Seven or more digits would be 10000.00 or more. The main form hides while the error
            ' dialog is modal and shows again after it closes. The entry is then reset so the user
            ' starts again from 0.
            frmError.lblError.Text = "Amount entered is greater than $9999.99. Please try again"
            Me.Hide()
            frmError.ShowDialog()
            Me.Show()
            theFullAmountToReturn = 0.0
            theFullAmount = ""

        End If

        ' Shows the converted amount with the same culture-fixed currency format used when the
        ' keypad opens.
        lblAmount_Misc.Text = theFullAmountToReturn.ToString("c", New Globalization.CultureInfo(Common.Constants.defaultCulture, False))
    End Sub

    ''' <summary>
    ''' Clears the entry and shows zero. miscPrice is not touched until Go or Cancel is pressed.
    ''' </summary>
    Private Sub btnClear_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        theFullAmountToReturn = 0.0
        theFullAmount = ""

        lblAmount_Misc.Text = theFullAmountToReturn.ToString("c", New Globalization.CultureInfo(Common.Constants.defaultCulture, False))

    End Sub

    ''' <summary>
    ''' Confirms the amount shown. An empty entry gives 0, so doHideMisc only closes the panel and
    ''' the cart is left unchanged.
    ''' </summary>
    Private Sub btnGo_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        miscPrice = theFullAmountToReturn
        doHideMisc()

    End Sub

    ''' <summary>
    ''' Sets miscPrice to 0 so doHideMisc closes the panel without adding to or removing from the
    ''' cart.
    ''' </summary>
    Private Sub btnCancel_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_Misc.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        miscPrice = 0.0
        doHideMisc()

    End Sub

    ''' <summary>
    ''' Clears the fields first, so the mobile number taken from the search box is in place before
    ''' the panel appears with the name box focused.
    ''' </summary>
    Public Sub doLoadAddCustomer()

        doClearAddCustomerFields()

        xPanel_Main.Enabled = False
        xPanel_AddCustomer.Location = New System.Drawing.Point(147, 68)

        t_nameNewCustomer.Select()

    End Sub
    ''' <summary>
    ''' Only moves the panel off-screen. Field contents stay until the next
    ''' doClearAddCustomerFields.
    ''' </summary>
    Public Sub doHideAddCustomer()

        xPanel_Main.Enabled = True
        xPanel_AddCustomer.Location = New System.Drawing.Point(5000, 5000)

    End Sub
    ''' <summary>
    ''' Resets the new-customer fields. The loyalty discount is reset to "0" rather than blank,
    ''' because addNewCustomer converts it to a number.
    ''' </summary>
    Public Sub doClearAddCustomerFields()

        t_company.Text = ""
        t_salut.Text = ""
        t_nameNewCustomer.Text = ""
        t_surname.Text = ""
        t_email.Text = ""
        t_phone.Text = ""
        t_loyaltyDiscount.Text = "0"
        t_loyaltyID.Text = ""
        t_add1_1.Text = ""
        t_isDeliveryNow.Checked = False

        Try

            ' Strips spaces and converts the search text to Integer, which drops any leading zero.
            ' One zero is then put back in front: "0412 345 678" becomes 412345678 and then
            ' "0412345678". Text that is empty, non-numeric or outside the Integer range throws,
            ' and the mobile box is left blank.
            Dim searchedTerm As Integer = t_search_customer.Text.Trim.Replace(" ", "")
            t_mobile.Text = "0" & searchedTerm
        Catch ex As Exception
            t_mobile.Text = ""
        End Try


    End Sub

    ''' <summary>
    ''' Loads the suburb names for the typed postcode into cboSuburb. A blank postcode does nothing.
    ''' </summary>
    Private Sub lnkValidate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkValidate.LinkClicked

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        If t_postcode.Text.Trim = "" Then
            Exit Sub
        End If


        Dim daoImpl As New DAO.Order.deliveryAddressDAOImpl()

        Dim suburbs As New List(Of String)
        suburbs = daoImpl.getSuburbNames(t_postcode.Text)

        ' The combo is bound to an empty list before the result is bound. The street list is
        ' emptied so streets from an earlier suburb are not offered.
        cboSuburb.DataSource = New List(Of String)
        cboSuburb.DataSource = suburbs
        cboStreet.DataSource = New List(Of String)

        ' Focus moves to the suburb list only when the postcode gave at least one suburb.
        If suburbs.Count > 0 Then
            cboSuburb.Select()
        End If

    End Sub

    ''' <summary>
    ''' Loads the street names for the chosen suburb. The postcode is read from the current
    ''' t_postcode text, which may have been edited since the suburbs were loaded.
    ''' </summary>
    Private Sub lnkPopulateStreets_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPopulateStreets.LinkClicked

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        If cboSuburb.Text.Trim = "" Then
            Exit Sub
        End If


        Dim daoImpl As New DAO.Order.deliveryAddressDAOImpl()

        Dim streets As New List(Of String)
        streets = daoImpl.getStreetNames(t_postcode.Text, cboSuburb.Text)

        cboStreet.DataSource = New List(Of String)
        cboStreet.DataSource = streets


        ' When streets are found, focus moves on to the street-number box.
        If streets.Count > 0 Then
            t_no.Select()
        End If
    End Sub

    ''' <summary>
    ''' Opens a fixed web page with the system's default handler for the link.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        Process.Start("https://vendor.example/contact/")

    End Sub

    ''' <summary>
    ''' Builds the address lines from the lookup fields only when a postcode was entered. Otherwise
    ''' whatever is already in t_add1_1 and t_city_1 is saved.
    ''' </summary>
    Private Sub btnDoAddNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoAddNewCustomer.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        If t_postcode.Text <> "" Then
            ' Parts are joined with single spaces and only the ends are trimmed. With no number,
            ' street "Main" and type "St", the result is " Main St" and then "Main St"; an empty
            ' middle part still leaves a double space inside.
            t_add1_1.Text = t_no.Text & " " & cboStreet.Text & " " & cboType.Text
            t_city_1.Text = cboSuburb.Text & " " & t_postcode.Text
            t_add1_1.Text = t_add1_1.Text.Trim
            t_city_1.Text = t_city_1.Text.Trim
        End If

        addNewCustomer()

    End Sub
    ''' <summary>
    ''' Saves the add-customer panel as a new customer. The customer name is the only required
    ''' field. After a successful insert, the newest customer is loaded into the order and the panel
    ''' is closed.
    ''' </summary>
    Public Sub addNewCustomer()

        Dim daoImpl As New DAO.Customer.CustomerDAOImpl()
        Dim errorLog As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl

        Try

            ' Errors use the same dialog pattern throughout: the panel is disabled, frmError's
            ' Cancel is hidden, the modal dialog is shown, and the panel is re-enabled.
            If Trim(t_nameNewCustomer.Text) = "" Then
                xPanel_AddCustomer.Enabled = False
                frmError.btnCancel.Visible = False
                frmError.lblError.Text = "Please enter at least a Customer Name!"
                frmError.ShowDialog()
                xPanel_AddCustomer.Enabled = True
                Return
            End If

            Dim customer As New DTO.Customer.customerDTO


            ' If copying any field throws, the exception is passed to the outer Catch and
            ' addCustomer does not run.
            Try


                customer.t_companyProperty = t_company.Text.ToString.Trim
                customer.t_salutProperty = t_salut.Text.ToString.Trim
                customer.t_nameProperty = t_nameNewCustomer.Text.ToString.Trim
                customer.t_surnameProperty = t_surname.Text.ToString.Trim
                customer.t_phoneProperty = t_phone.Text.ToString.Trim
                customer.t_mobileProperty = t_mobile.Text.ToString.Trim
                customer.t_emailProperty = t_email.Text.ToString.Trim
                customer.t_add1_1Property = t_add1_1.Text.ToString.Trim
                ' The second and third address lines, postcode, region and country are saved
                ' blank. The postcode is already part of the city line built on Add.
                customer.t_add2_1Property = ""
                customer.t_add3_1Property = ""
                customer.t_city_1Property = t_city_1.Text.ToString.Trim
                customer.t_postcode_1Property = ""
                customer.t_region_1Property = ""
                customer.t_country_1Property = ""


                ' Fixed values are stored for show, account and a 1/1/1940 date for every customer
                ' added here.
                customer.t_showProperty = 1
                customer.t_dayProperty = 1
                customer.t_monthProperty = 1
                customer.t_yearProperty = 1940


                ' An empty loyalty ID becomes 0, and text that cannot be converted to the
                ' property's type is also caught and becomes 0. Either way the customer is saved
                ' without a card.
                Try
                    If t_loyaltyID.Text = "" Then
                        customer.t_loyaltyIDProperty = 0
                    Else
                        customer.t_loyaltyIDProperty = t_loyaltyID.Text
                    End If
                Catch ex As Exception
                    customer.t_loyaltyIDProperty = 0
                End Try


                ' A non-zero ID is passed to isLoyaltyCardUnique with 0 as the second argument.
                ' When that returns a positive value, the ID is dropped to 0 rather than blocking
                ' the save.
                If customer.t_loyaltyIDProperty <> 0 Then
                    If daoImpl.isLoyaltyCardUnique(customer.t_loyaltyIDProperty, 0) > 0 Then
                        customer.t_loyaltyIDProperty = 0
                    End If
                End If

                ' The text box is set to the ID that will actually be saved, so a dropped card
                ' shows as blank.
                If customer.t_loyaltyIDProperty = 0 Then
                    t_loyaltyID.Text = ""
                Else
                    t_loyaltyID.Text = customer.t_loyaltyIDProperty
                End If


                ' The discount text defaults to "0" from doClearAddCustomerFields. Non-numeric
                ' text makes this conversion throw, and the customer is not saved.
                customer.t_loyaltyDiscountProperty = t_loyaltyDiscount.Text

                customer.t_accountProperty = 1
            Catch ex As Exception
                Throw
            End Try

            Dim result As Integer = 0

            ' addCustomer returning 1 is the only case treated as success. Any other value shows
            ' an error and closes the panel.
            result = daoImpl.addCustomer(customer, "")

            If result = 1 Then

                Try
                ' Notifying the web feed runs only when the business name in invoiceDTO contains a
                ' fixed marker. Everything in this block, the request included, is caught and
                ' logged with the prefix "G3XSSA", and the steps after it still run.
                If JALRATIX.Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("PELDENOR'S") Then
                    'ADD CUSTOMER ON WEB HERE
                    Dim customer_U As New List(Of DTO.Customer.customerDTO)

                    ' The record sent to the feed is the one just inserted. The new row is read
                    ' back further down by getLastCustomer.
                    customer_U.Add(customer)

                    ' The list always holds the one record just built. The request is sent only
                    ' when that record's email is not blank.
                    If customer_U.Count > 0 Then

                        'EMAIL EXISTS

                        If customer_U(0).t_emailProperty.Trim <> "" Then

                            ' Name, email and both address lines are escaped with
                            ' Uri.EscapeDataString before going into the query string. The whole
                            ' address line goes in street_no, the city line goes in suburb, and
                            ' total_remaining is always 0.
                            Dim total_remaining As Double = 0.0
                            Dim surl As String = "http://orders.example/feed/confirm.php?passp=PASSP_PLACEHOLDER&passi=PASSI_PLACEHOLDER&passz=PASSZ_PLACEHOLDER&" & "email=" & Uri.EscapeDataString(customer_U(0).t_emailProperty.Trim) & "&total_remaining=" & total_remaining & "&fname=" & Uri.EscapeDataString(t_nameNewCustomer.Text) & "&lname=" & Uri.EscapeDataString(t_surname.Text) & "&suite=&building=&level=&street_no=" & Uri.EscapeDataString(t_add1_1.Text) & "&street_nameNewCustomer=&suburb=" & Uri.EscapeDataString(t_city_1.Text) & "&postcode=&state="

                            Using client_U As WebClient = New WebClient()
                                ' The response body is ignored. If the request fails the error is
                                ' logged and the customer is still reloaded and the panel hidden.
                                client_U.DownloadString(surl)
                            End Using

                            ' This confirmation is shown only when DownloadString returns without
                            ' throwing. The main form is hidden while the dialog is modal.
                            frmInformation.lblInformation.Text = "Order Up! has also been updated!"
                            Me.Hide()
                            frmInformation.ShowDialog()
                            Me.Show()


                        End If

                    End If

                End If
                Catch ex As Exception
                    ' A feed failure is logged only. The customer is already saved and is still
                    ' loaded below.
                    errorLog.insertError(("G3XSSA " & ex.Message))
                End Try


                Dim customerLast As New DTO.Customer.customerDTO

                ' The customer just inserted is taken to be the last one getLastCustomer returns.
                ' An ID of 0 or less means none was found, and the order is left unchanged.
                customerLast = daoImpl.getLastCustomer()

                If customerLast.t_customerIDProperty > 0 Then
                    ' Loads the new customer into the order by ID, then rebuilds the customer
                    ' cache so later lookups include the new record.
                    populateCustomer("", customerLast.t_customerIDProperty)
                    Dim cacheImpl As New DAO.Cache.cacheDAOImpl
                    cacheImpl.doCustomers()
                    ' Switches the order to delivery when "delivery now" was ticked on the form.
                    If t_isDeliveryNow.Checked = True Then
                        rd3_delivery.Checked = True
                    End If


                End If

                ' The panel is closed whether or not the newest customer could be loaded.
                doHideAddCustomer()


            Else
                ' The insert did not report success. The user is told, and the panel is closed
                ' with its fields left as entered.
                xPanel_AddCustomer.Enabled = False
                frmError.btnCancel.Visible = False
                frmError.lblError.Text = "An error has occured. Customer has not been added."
                frmError.ShowDialog()
                xPanel_AddCustomer.Enabled = True
                doHideAddCustomer()
            End If

        Catch ex As Exception
            ' Any failure is logged with a fixed prefix and reported to staff; the panel stays as
            ' it was.
            errorLog.insertError(("G3XSSA " & ex.Message))
            xPanel_AddCustomer.Enabled = False
            frmError.btnCancel.Visible = False
            frmError.lblError.Text = "An error has occured. Please check the customer list before adding again."
            frmError.ShowDialog()
            xPanel_AddCustomer.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Closes the add-customer panel without saving; the fields keep their text until the panel is
    ''' opened again.
    ''' </summary>
    Private Sub btnCancelAddCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAddCustomer.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        doHideAddCustomer()


    End Sub

    ''' <summary>
    ''' Each add-customer text box handled here turns blue and selects its text on focus, and is
    ''' stored in txtAddCustomer as the box last focused. It turns back to grey (135, 135, 135) when
    ''' focus leaves.
    ''' </summary>
    Private Sub t_postcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_postcode.GotFocus
        t_postcode.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_postcode.SelectAll()
        txtAddCustomer = t_postcode

    End Sub

    ''' <summary>
    ''' Restores the grey colour used for every add-customer box that does not have focus.
    ''' </summary>
    Private Sub t_postcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_postcode.LostFocus
        t_postcode.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_no_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_no.GotFocus
        t_no.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_no.SelectAll()
        txtAddCustomer = t_no

    End Sub

    Private Sub t_no_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_no.LostFocus
        t_no.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_salut_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_salut.GotFocus
        t_salut.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_salut.SelectAll()
        txtAddCustomer = t_salut

    End Sub

    Private Sub t_salut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_salut.LostFocus
        t_salut.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_nameNewCustomer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_nameNewCustomer.GotFocus
        t_nameNewCustomer.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_nameNewCustomer.SelectAll()
        txtAddCustomer = t_nameNewCustomer

    End Sub

    Private Sub t_nameNewCustomerLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_nameNewCustomer.LostFocus
        t_nameNewCustomer.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_surname_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_surname.GotFocus
        t_surname.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_surname.SelectAll()
        txtAddCustomer = t_surname

    End Sub

    Private Sub t_surname_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_surname.LostFocus
        t_surname.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_phone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_phone.GotFocus
        t_phone.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_phone.SelectAll()
        txtAddCustomer = t_phone

    End Sub

    Private Sub t_phone_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_phone.LostFocus
        t_phone.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_mobile_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_mobile.GotFocus
        t_mobile.BackColor = Drawing.Color.FromArgb(0, 173, 238)
        t_mobile.SelectAll()
        txtAddCustomer = t_mobile

    End Sub

    Private Sub t_mobile_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_mobile.LostFocus
        t_mobile.BackColor = Drawing.Color.FromArgb(135, 135, 135)
    End Sub

End Class
