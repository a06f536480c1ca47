' Implements the customer search panel of the main form and the on-screen keyboard that types into
' the delivery address fields. doLoadCustomer shows the panel and fills dgSearchResults from the
' customer cache; btnSearch_customer_Click refills the grid from the cache or from
' CustomerDAOImpl, depending on the chosen search option. Both pass through clearSearchDG, which
' shows a fixed set of columns by index. doHideCustomer reverses doLoadCustomer by moving the
' panel off screen and re-enabling the main panel. While barcodeFlag is 1, keyboard and search
' clicks do nothing, and a pending Enter key raises the barcode error.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "keyboard"
    Private Sub delivery_KeyboardClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            delivery_Button1.Click, delivery_Button31.Click, delivery_Button32.Click, delivery_Button33.Click, delivery_Button34.Click, _
            delivery_Button35.Click, delivery_Button36.Click, delivery_Button37.Click, delivery_Button38.Click, delivery_Button39.Click, _
            delivery_Button28.Click, delivery_Button27.Click, delivery_Button25.Click, delivery_Button13.Click, delivery_Button26.Click, _
            delivery_Button12.Click, delivery_Button3.Click, delivery_Button14.Click, delivery_Button17.Click, delivery_Button11.Click, _
            delivery_Button4.Click, delivery_Button15.Click, delivery_Button18.Click, delivery_Button10.Click, delivery_Button5.Click, _
            delivery_Button16.Click, delivery_Button19.Click, delivery_Button9.Click, delivery_Button6.Click, delivery_Button24.Click, _
            delivery_Button20.Click, delivery_Button8.Click, delivery_Button7.Click, delivery_Button23.Click, delivery_Button21.Click, _
            delivery_Button22.Click, delivery_Button40.Click, delivery_Button41.Click, delivery_Button43.Click

        ' While barcode input is active, the click is ignored so that no character reaches the
        ' field; the error appears only when enterKeyPressed reports 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' The button's caption decides the action, so a caption matching no branch below changes
        ' nothing. txt is the shared reference to whichever text box is currently being typed
        ' into.
        Dim btn As Button = DirectCast(sender, Button)
        If btn.Text = "A" Then
            txt.Text = txt.Text + "A"
        ElseIf btn.Text = "B" Then
            txt.Text = txt.Text + "B"
        ElseIf btn.Text = "C" Then
            txt.Text = txt.Text + "C"
        ElseIf btn.Text = "D" Then
            txt.Text = txt.Text + "D"
        ElseIf btn.Text = "E" Then
            txt.Text = txt.Text + "E"
        ElseIf btn.Text = "F" Then
            txt.Text = txt.Text + "F"
        ElseIf btn.Text = "G" Then
            txt.Text = txt.Text + "G"
        ElseIf btn.Text = "H" Then
            txt.Text = txt.Text + "H"
        ElseIf btn.Text = "I" Then
            txt.Text = txt.Text + "I"
        ElseIf btn.Text = "J" Then
            txt.Text = txt.Text + "J"
        ElseIf btn.Text = "K" Then
            txt.Text = txt.Text + "K"
        ElseIf btn.Text = "L" Then
            txt.Text = txt.Text + "L"
        ElseIf btn.Text = "M" Then
            txt.Text = txt.Text + "M"
        ElseIf btn.Text = "N" Then
            txt.Text = txt.Text + "N"
        ElseIf btn.Text = "O" Then
            txt.Text = txt.Text + "O"
        ElseIf btn.Text = "P" Then
            txt.Text = txt.Text + "P"
        ElseIf btn.Text = "Q" Then
            txt.Text = txt.Text + "Q"
        ElseIf btn.Text = "R" Then
            txt.Text = txt.Text + "R"
        ElseIf btn.Text = "S" Then
            txt.Text = txt.Text + "S"
        ElseIf btn.Text = "T" Then
            txt.Text = txt.Text + "T"
        ElseIf btn.Text = "U" Then
            txt.Text = txt.Text + "U"
        ElseIf btn.Text = "V" Then
            txt.Text = txt.Text + "V"
        ElseIf btn.Text = "W" Then
            txt.Text = txt.Text + "W"
        ElseIf btn.Text = "X" Then
            txt.Text = txt.Text + "X"
        ElseIf btn.Text = "Y" Then
            txt.Text = txt.Text + "Y"
        ElseIf btn.Text = "Z" Then
            txt.Text = txt.Text + "Z"
        ElseIf btn.Text = "0" Then
            txt.Text = txt.Text + "0"
        ElseIf btn.Text = "1" Then
            txt.Text = txt.Text + "1"
        ElseIf btn.Text = "2" Then
            txt.Text = txt.Text + "2"
        ElseIf btn.Text = "3" Then
            txt.Text = txt.Text + "3"
        ElseIf btn.Text = "4" Then
            txt.Text = txt.Text + "4"
        ElseIf btn.Text = "5" Then
            txt.Text = txt.Text + "5"
        ElseIf btn.Text = "6" Then
            txt.Text = txt.Text + "6"
        ElseIf btn.Text = "7" Then
            txt.Text = txt.Text + "7"
        ElseIf btn.Text = "8" Then
            txt.Text = txt.Text + "8"
        ElseIf btn.Text = "9" Then
            txt.Text = txt.Text + "9"
        ElseIf btn.Text = "-" Then
            txt.Text = txt.Text + "-"
        ElseIf btn.Text = "SPACE" Then
            txt.Text = txt.Text + " "
        ElseIf btn.Text = "&Backspace" Then
            If txt.Text <> "" Then
                txt.Text = txt.Text.Substring(0, txt.Text.Length - 1)
            End If
        End If

        ' Matching is done by control Name, not by reference. For an address field, its GotFocus
        ' handler is run directly and the field is selected again, so typing continues in the same
        ' field after the button click. Any other target keeps its text but gets no refocus.
        If txt.Name = t_address1_delivery.Name Then
            t_address1_GotFocus(sender, e)
            t_address1_delivery.Select()
        ElseIf txt.Name = t_address2_delivery.Name Then
            t_address2_GotFocus(sender, e)
            t_address2_delivery.Select()
        ElseIf txt.Name = t_address3_delivery.Name Then
            t_address3_GotFocus(sender, e)
            t_address3_delivery.Select()
        ElseIf txt.Name = t_address4_delivery.Name Then
            t_address4_GotFocus(sender, e)
            t_address4_delivery.Select()
        End If
    End Sub
#End Region

#Region "CUSTOMER"
    ''' <summary>
    ''' Opens the panel in its default state: empty search text, first search option, and the full
    ''' customer cache in the grid. The save button is shown only when the cache has at least one
    ''' customer.
    ''' </summary>
    Sub doLoadCustomer()
        t_search_customer.Text = ""
        btnSave_customer.Visible = False
        cboSearchOption_customer.SelectedIndex = 0
        Dim anyRecords As Integer = 0
        Dim customerList As New List(Of DTO.Customer.customerDTO)
        Dim cache As New DAO.Cache.cacheDAOImpl

        customerList = cache.getCustomerCache()
        dgSearchResults.DataSource = customerList
        If customerList.Count > 0 Then
            btnSave_customer.Visible = True
            ' With more than ten customers, anyRecords becomes 1 and clearSearchDG narrows column
            ' 15. For example, 11 cached customers give a width of 82, while 10 give 99.
            If customerList.Count > 10 Then
                anyRecords = 1
            End If
        End If
        ' The grid is bound even to an empty cache, so clearSearchDG finds the 24 columns of
        ' customerDTO.
        clearSearchDG(anyRecords)
        btnSave_customer.Select()
        ' The main panel stays disabled while the customer panel is open; only doHideCustomer
        ' enables it again.
        xPanel_Main.Enabled = False
        ' The panel is shown by moving it into view, not by changing Visible. doHideCustomer parks
        ' it at 5000, 5000 to hide it.
        xPanel_Customer.Location = New Point(147, 68)
        ' Focus is set last, so the search box ends up focused even though the save button was
        ' just selected. This also runs the GotFocus highlight and select-all.
        t_search_customer.Focus()
    End Sub

    ''' <summary>
    ''' The keyboard buttons are hidden before the panel is moved away, so the next opening starts
    ''' with them hidden until doVisibleCustomer is called.
    ''' </summary>
    Sub doHideCustomer()
        doInvisibleCustomer()
        xPanel_Customer.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides the customer panel's on-screen keyboard buttons. This list must stay in step with
    ''' doVisibleCustomer, or a button will be left showing or missing after a toggle.
    ''' </summary>
    Sub doInvisibleCustomer()
        customer_Button1.Visible = False
        customer_Button3.Visible = False
        customer_Button4.Visible = False
        customer_Button5.Visible = False
        customer_Button6.Visible = False
        customer_Button7.Visible = False
        customer_Button8.Visible = False
        customer_Button9.Visible = False
        customer_Button10.Visible = False
        customer_Button11.Visible = False
        customer_Button12.Visible = False
        customer_Button13.Visible = False
        customer_Button14.Visible = False
        customer_Button15.Visible = False
        customer_Button16.Visible = False
        customer_Button17.Visible = False
        customer_Button18.Visible = False
        customer_Button19.Visible = False
        customer_Button20.Visible = False
        customer_Button21.Visible = False
        customer_Button22.Visible = False
        customer_Button23.Visible = False
        customer_Button24.Visible = False
        customer_Button25.Visible = False
        customer_Button26.Visible = False
        customer_Button27.Visible = False
        customer_Button28.Visible = False
        customer_Button31.Visible = False
        customer_Button32.Visible = False
        customer_Button33.Visible = False
        customer_Button34.Visible = False
        customer_Button35.Visible = False
        customer_Button36.Visible = False
        customer_Button37.Visible = False
        customer_Button38.Visible = False
        customer_Button39.Visible = False
        customer_Button40.Visible = False
        customer_Button41.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the same set of buttons that doInvisibleCustomer hides.
    ''' </summary>
    Sub doVisibleCustomer()
        customer_Button1.Visible = True
        customer_Button3.Visible = True
        customer_Button4.Visible = True
        customer_Button5.Visible = True
        customer_Button6.Visible = True
        customer_Button7.Visible = True
        customer_Button8.Visible = True
        customer_Button9.Visible = True
        customer_Button10.Visible = True
        customer_Button11.Visible = True
        customer_Button12.Visible = True
        customer_Button13.Visible = True
        customer_Button14.Visible = True
        customer_Button15.Visible = True
        customer_Button16.Visible = True
        customer_Button17.Visible = True
        customer_Button18.Visible = True
        customer_Button19.Visible = True
        customer_Button20.Visible = True
        customer_Button21.Visible = True
        customer_Button22.Visible = True
        customer_Button23.Visible = True
        customer_Button24.Visible = True
        customer_Button25.Visible = True
        customer_Button26.Visible = True
        customer_Button27.Visible = True
        customer_Button28.Visible = True
        customer_Button31.Visible = True
        customer_Button32.Visible = True
        customer_Button33.Visible = True
        customer_Button34.Visible = True
        customer_Button35.Visible = True
        customer_Button36.Visible = True
        customer_Button37.Visible = True
        customer_Button38.Visible = True
        customer_Button39.Visible = True
        customer_Button40.Visible = True
        customer_Button41.Visible = True
    End Sub

    Private Sub t_search_customer_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_search_customer.GotFocus
        ' Selecting all the text on focus means the next typed text replaces the old search
        ' instead of adding to it.
        t_search_customer.BackColor = Color.FromArgb(0, 173, 238)
        t_search_customer.SelectAll()
    End Sub

    Private Sub t_search_customer_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_search_customer.LostFocus
        ' Restores the grey shown when the search box does not have focus.
        t_search_customer.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Lays out the grid by column position. Columns 0, 1, 2, 14 and 15 stay visible; 3 to 13 and
    ''' 16 to 23 are hidden. The grid must already have at least 24 columns, or an index here
    ''' throws. The widths are given as strings and depend on implicit conversion to Integer, which
    ''' compiles only with Option Strict Off.
    ''' </summary>
    Sub clearSearchDG(ByVal anyRecords As Integer)
        dgSearchResults.Columns(0).Width = "99"
        dgSearchResults.Columns(1).Width = "150"
        dgSearchResults.Columns(2).Width = "200"
        dgSearchResults.Columns(14).Width = "200"
        ' anyRecords is 1 only when the caller found more than ten rows; any other value gives the
        ' wider 99.
        If anyRecords = 1 Then
            dgSearchResults.Columns(15).Width = "82"
        Else
            dgSearchResults.Columns(15).Width = "99"
        End If

        'hide customer details
        dgSearchResults.Columns(3).Visible = False
        dgSearchResults.Columns(4).Visible = False
        dgSearchResults.Columns(5).Visible = False
        dgSearchResults.Columns(6).Visible = False
        dgSearchResults.Columns(7).Visible = False
        dgSearchResults.Columns(8).Visible = False
        dgSearchResults.Columns(9).Visible = False
        dgSearchResults.Columns(10).Visible = False
        dgSearchResults.Columns(11).Visible = False
        dgSearchResults.Columns(12).Visible = False
        dgSearchResults.Columns(13).Visible = False
        dgSearchResults.Columns(16).Visible = False
        dgSearchResults.Columns(17).Visible = False
        dgSearchResults.Columns(18).Visible = False
        dgSearchResults.Columns(19).Visible = False
        dgSearchResults.Columns(20).Visible = False
        dgSearchResults.Columns(21).Visible = False
        dgSearchResults.Columns(22).Visible = False
        dgSearchResults.Columns(23).Visible = False
    End Sub

    Private Sub btnSearch_customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_customer.Click
        ' Uses the same barcode guard as the keyboard handler, so no search runs while barcodeFlag
        ' is 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        Dim customerList As New List(Of DTO.Customer.customerDTO)
        Dim anyRecords As Integer = 0
        ' The option is chosen by its displayed text. Show All and Name / Phone Number read the
        ' local cache, while any other text is passed to CustomerDAOImpl.getCustomer as the search
        ' option, with both numeric arguments set to 0.
        If cboSearchOption_customer.Text = "Show All" Then
            Dim cache As New DAO.Cache.cacheDAOImpl
            customerList = cache.getCustomerCache()
        ElseIf cboSearchOption_customer.Text = "Name / Phone Number" Then
            Dim cache As New DAO.Cache.cacheDAOImpl
            customerList = cache.getCustomerSearchCache(t_search_customer.Text)
        Else
            Dim customerDAO As New DAO.Customer.CustomerDAOImpl
            customerList = customerDAO.getCustomer(t_search_customer.Text, cboSearchOption_customer.Text, 0, 0)
        End If
        If customerList.Count > 0 Then
            dgSearchResults.DataSource = customerList
            If customerList.Count > 10 Then
                anyRecords = 1
            End If
        Else
            ' An empty result binds a fresh empty list instead of leaving the old rows. This
            ' clears the previous results and keeps customerDTO's columns for clearSearchDG.
            dgSearchResults.DataSource = New List(Of DTO.Customer.customerDTO)
        End If
        ' Unlike doLoadCustomer, a search does not change btnSave_customer's visibility. It only
        ' lays out the grid again, with the narrow column 15 when more than ten rows came back.
        clearSearchDG(anyRecords)

    End Sub
#End Region

End Class
