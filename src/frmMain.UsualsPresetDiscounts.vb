' This part of the main point-of-sale form runs four overlay panels: one saves the current order
' as a named "usual" for a customer, one records a discount reason before the order is created,
' one picks a saved usual to refill the cart, and one places the recall panel. A panel is shown by
' moving it to (147, 68) and disabling xPanel_Main. It is hidden by moving it off-screen to (5000,
' 5000) and enabling xPanel_Main again. Most click handlers open with the same barcode guard. Work
' passes between the panels through form-level fields such as customerID_Usuals, usualID, isUsual,
' discountNote and theNewOrderID.
Imports System.EventArgs
Imports JALRATIX.DAO.Customer
Imports System.Windows.Forms
Imports JALRATIX.Common
Imports System.Management
Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Customer
Imports JALRATIX.DTO.Order

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "ShortCustom"

#Region "btnOK & btnFree"
    ''' <summary>
    ''' Sets the shown total to "0" and then runs the OK handler, so a free item goes through the
    ''' same add path as a priced one. The label is changed first, so that handler sees the zero
    ''' total.
    ''' </summary>
    Private Sub btnFree_CustomPizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFree_CustomPizza.Click
        ' While barcodeFlag is 1 the click does nothing, and the barcode error also appears when
        ' enterKeyPressed returns 1. The same guard opens most handlers below, so buttons stay
        ' inert during a barcode scan.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblTotal_CustomPizza.Text = "0"
        Call btnOK_CustomPizza_Click(sender, e)
    End Sub
#End Region

#Region "Control of the xPanel_Usuals"
    ''' <summary>
    ''' These hold the customer, order and display name that the save-usual panel works on. They
    ''' must already be set when doLoadUsuals runs, because the prompt and btnSave_Usuals read them
    ''' as they are.
    ''' </summary>
    Dim customerID_Usuals As Integer
    Dim orderID_Usuals As Integer
    Dim customerName_Usuals As String
    ''' <summary>
    ''' Shows the prompt that offers to save the order as a usual. The check on the business name
    ''' ignores case, so any business name containing that word in any case skips the feature.
    ''' </summary>
    Public Sub doLoadUsuals()
        '' for Raltarel, we don't use usual system
        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("RALTAREL") = True Then
            ' The panel stays hidden and xPanel_Main keeps its current enabled state.
            Exit Sub
        Else
            xPanel_Main.Enabled = False
            xPanel_Usuals.Location = New Point(147, 68)
            lblInformation_Usuals.Text = "By the way, did you want to add this order to " & customerName_Usuals & "'s usual orders?"
            ' Puts focus in the name box, which raises its GotFocus handler. That handler
            ' highlights the box and selects its text.
            t_name_Usuals.Select()
        End If
    End Sub
    ''' <summary>
    ''' Hiding moves the panel off-screen rather than changing Visible, so the panel keeps its
    ''' contents for the next time it is shown.
    ''' </summary>
    Public Sub doHideUsuals()
        xPanel_Usuals.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub
    Private Sub t_name_Usuals_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_Usuals.GotFocus
        ' The box turns blue while focused and SelectAll lets typing replace any old name. The
        ' LostFocus handler below sets it back to grey.
        t_name_Usuals.BackColor = System.Drawing.Color.FromArgb(0, 173, 238)
        t_name_Usuals.SelectAll()
    End Sub
    Private Sub t_name_Usuals_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_Usuals.LostFocus
        t_name_Usuals.BackColor = System.Drawing.Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub btnSave_Usuals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_Usuals.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        '' Check if the name is empty or not... also if name is same, need to show error...
        If t_name_Usuals.Text.Trim = "" Then
            lblInformation.Text = "Please enter a Friendly Name."
            doLoadInformation()
        Else
            Dim myCustomer As New JALRATIX.DAO.Customer.CustomerDAOImpl()
            ' Apostrophes are doubled before the text reaches the DAO, so "Joe's" is passed as
            ' "Joe''s". The uniqueness check and the save get the same escaped text. A result of 0
            ' means the customer has no usual with that name yet.
            If myCustomer.checkUsualName(customerID_Usuals, t_name_Usuals.Text.Replace("'", "''")) = 0 Then
                '' insert update usual name in database
                myCustomer.saveUsual(customerID_Usuals, orderID_Usuals, t_name_Usuals.Text.Replace("'", "''"))
                ' The panel closes only after a successful save. On a duplicate name it stays open
                ' so the user can enter a different one.
                doHideUsuals()
            Else
                lblInformation.Text = "Friendly name already exists, please enter a different name."
                doLoadInformation()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closes the prompt without saving anything, so the order is not stored as a usual.
    ''' </summary>
    Private Sub btnCancel_Usuals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_Usuals.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doHideUsuals()
    End Sub
#End Region

#Region "Control of xPanel_DiscoutNote - BEFORE OpenCash"

    ''' <summary>
    ''' Opens the discount-reason panel over the main panel. When the panel is confirmed,
    ''' doHideDiscountNote creates the order, so this panel comes before order creation.
    ''' </summary>
    Public Sub doLoadDiscountNote()
        xPanel_Main.Enabled = False
        xPanel_DiscoutNote.Location = New Point(147, 68)

        '' allow auto prefill of loyalty membership discount
        If customerDiscount > 0 Then
            t_name_DiscountNote.Text = "**Loyalty - " & btnMyCustomer.Text.Trim & " : " & customerDiscount & "%."
        End If

        lblInformation_DiscountNote.Text = theStaffName & ", please enter a discount reason, or select a preset favorite."
        t_name_DiscountNote.Select()
    End Sub
    ''' <summary>
    ''' Hiding this panel also commits the order through createOrder. For that reason the cancel
    ''' handler repeats the two hide lines itself instead of calling this method.
    ''' </summary>
    Public Sub doHideDiscountNote()
        xPanel_DiscoutNote.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True

        '' create order
        createOrder()
    End Sub
    Private Sub t_name_DiscountNote_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_DiscountNote.GotFocus
        t_name_DiscountNote.BackColor = System.Drawing.Color.FromArgb(0, 173, 238)
        t_name_DiscountNote.SelectAll()
    End Sub
    Private Sub t_name_DiscountNote_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_DiscountNote.LostFocus
        t_name_DiscountNote.BackColor = System.Drawing.Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub btnPrintReport_DiscountNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply_DiscountNote.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' CR-LF pairs are removed and apostrophes are doubled, so "Staff" and "meal" typed on two
        ' lines become "Staffmeal". The result is kept in the form-level discountNote.
        discountNote = t_name_DiscountNote.Text.Replace(vbCrLf, "").Replace("'", "''")

        ' Only a note that is exactly empty after stripping becomes "** no note **"; a note of
        ' only spaces is stored as it is.
        If discountNote = "" Then
            discountNote = "** no note **"
        End If

        Dim myOrder As New JALRATIX.DAO.Order.orderDAOImpl()
        ' The note is stored under theNewOrderID, which createOrder (through doHideDiscountNote)
        ' has just set.
        doHideDiscountNote()
        myOrder.addDiscountNotesToOrder(theNewOrderID, discountNote)
    End Sub
    ''' <summary>
    ''' Closes the panel without calling createOrder or saving a note, so no order is created and
    ''' discountNote keeps its earlier value.
    ''' </summary>
    Private Sub btnCancelDiscountForTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDiscountForTA.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        xPanel_DiscoutNote.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True

    End Sub

    ''' <summary>
    ''' Each preset button writes one fixed reason into the note box and returns focus to it. The
    ''' user can still edit the text or confirm it with the apply button. Presets 1 to 12, 20 and 21
    ''' below follow the same pattern.
    ''' </summary>
    Private Sub presetDiscount12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount12.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Other"

        t_name_DiscountNote.Select()

    End Sub
    Private Sub presetDiscount11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount11.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Friends"

        t_name_DiscountNote.Select()

    End Sub
    Private Sub presetDiscount10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount10.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Misc2"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Misc1"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount8.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Loyalty"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Owner Discount"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Business Partner"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Promotion"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount4.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Family Discount"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount3.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Note sure, was accidental"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount2.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Weekly Specials"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount1.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "Staff Discount"

        t_name_DiscountNote.Select()
    End Sub
    ''' <summary>
    ''' Fills the box with fixed text that includes a percentage. This only sets the note; it does
    ''' not change any discount amount in this handler.
    ''' </summary>
    Private Sub presetDiscount20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount20.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "East Club Discount 30%"

        t_name_DiscountNote.Select()
    End Sub
    Private Sub presetDiscount21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount21.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        t_name_DiscountNote.Text = "East Club Discount 35%"

        t_name_DiscountNote.Select()
    End Sub
#End Region

#Region "Control of the xPanel_SelectUsual"
    ''' <summary>
    ''' Fills the grid with the usuals of customerID_SelectUsual and shows the panel with focus on
    ''' the skip button.
    ''' </summary>
    Public Sub doLoadSelectUsual()
        xPanel_Main.Enabled = False
        xPanel_SelectUsual.Location = New Point(147, 68)

        Dim usualList As New List(Of usualDTO)
        Dim myCustomer As New JALRATIX.DAO.Customer.CustomerDAOImpl()
        usualList = myCustomer.getAllUsuals(customerID_SelectUsual)
        ' When the customer has no usuals the grid is not rebound, so it keeps whatever it showed
        ' before.
        If usualList.Count > 0 Then
            dgAll_SelectUsual.DataSource = usualList
            dgAll_SelectUsual.ClearSelection()
            ' The columns are set up by position: 0, 1 and 4 are hidden, and 2 and 3 are given
            ' widths. This depends on the order of usualDTO's properties, and column 2 is also
            ' read as the order ID by the click handlers.
            dgAll_SelectUsual.Columns(0).Visible = False
            dgAll_SelectUsual.Columns(1).Visible = False
            dgAll_SelectUsual.Columns(2).Width = "100"
            dgAll_SelectUsual.Columns(4).Visible = False
            dgAll_SelectUsual.Columns(3).Width = "268"
        End If

        btnSkip_SelectUsual.Select()

    End Sub
    Public Sub doHideSelectUsual()
        xPanel_SelectUsual.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' Clicking a row previews the usual. It clears the labels, loads that order's items, lists
    ''' them as "quantity * description" and shows a tax-inclusive total.
    ''' </summary>
    Private Sub dgAll_SelectUsual_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgAll_SelectUsual.CellMouseClick
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        lblSelect_SelectUsual.Text = ""
        lblProduct_SelectUsual.Text = ""
        lblTotal_SelectUsual.Text = ""

        ' The preview needs both a current row and at least one selected row; otherwise the labels
        ' stay blank.
        If dgAll_SelectUsual.Rows.IndexOf(dgAll_SelectUsual.CurrentRow) > -1 AndAlso dgAll_SelectUsual.SelectedRows.Count > 0 Then
            btnSkip_SelectUsual.Enabled = True

            ''get the orderID
            Dim orderID As Integer = dgAll_SelectUsual.SelectedRows(0).Cells(2).Value
            ''retrieve orderitems from database (based on orderID)
            Dim myOrders As New JALRATIX.DAO.Order.orderDAOImpl()
            Dim myUsuals As New List(Of orderItemsDTO)
            myUsuals = myOrders.getOrderItems(orderID, 0)
            Dim priceTotal As Double = 0
            ''Display usual on screen
            For i As Integer = 0 To myUsuals.Count - 1
                lblProduct_SelectUsual.Text = lblProduct_SelectUsual.Text & myUsuals(i).t_qanaProperty & " * " & myUsuals(i).t_dscaProperty & vbCrLf
                ' The preview adds each item's own tax rate to its line amount, as the refill
                ' below does. Lines of 10 and 5 at 10% show 16.50.
                priceTotal = priceTotal + myUsuals(i).t_amtaProperty * (1 + myUsuals(i).t_taxProperty / 100)
            Next
            ' The "C" format uses the current culture, so 16.5 appears with that culture's
            ' currency symbol and decimals.
            lblTotal_SelectUsual.Text = String.Format("{0:C}", priceTotal)
        End If

    End Sub
    Private Sub btnSkip_SelectUsual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip_SelectUsual.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        If dgAll_SelectUsual.Rows.IndexOf(dgAll_SelectUsual.CurrentRow) > -1 AndAlso dgAll_SelectUsual.SelectedRows.Count > 0 Then
            ' If no row is current and selected, the shared usualID keeps its earlier value, and
            ' that value still drives the refill below.
            usualID = dgAll_SelectUsual.SelectedRows(0).Cells(2).Value
        End If

        ' A usualID of 0 or less adds nothing, and the panel simply closes. A positive value marks
        ' the order as a usual and copies every item of that stored order into the cart.
        If usualID > 0 Then
            ''Ensures this order will be freq30. ( This is attached to invoice later in createOrder() )
            isUsual = 1

            Dim myUsual As New JALRATIX.DAO.Order.orderDAOImpl()
            Dim myUsuals As New List(Of orderItemsDTO)
            myUsuals = myUsual.getOrderItems(usualID, 0)
            For j As Integer = 0 To myUsuals.Count - 1
                Dim totalPrice As Double
                updateCart(myUsuals(j).t_productIDProperty, "", 0)
                ' Turns the stored line amount into a tax-inclusive unit price. For example, an
                ' amount of 20 with 10% tax and a quantity of 2 gives 20 * 1.1 / 2 = 11 per unit.
                ' addFromUpdateCart then receives 11 with a quantity of 2.
                totalPrice = myUsuals(j).t_amtaProperty * (1 + myUsuals(j).t_taxProperty / 100) / myUsuals(j).t_qanaProperty
                addFromUpdateCart(myUsuals(j).t_dscaProperty, myUsuals(j).t_qanaProperty, totalPrice, 0)
            Next
        End If

        ' The panel closes whether or not any items were added.
        doHideSelectUsual()
    End Sub
    ''' <summary>
    ''' A double-click goes through the skip handler, so it applies the clicked row's usual just as
    ''' the button does.
    ''' </summary>
    Private Sub dgAll_SelectUsual_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgAll_SelectUsual.CellMouseDoubleClick
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        Call btnSkip_SelectUsual_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Closes the picker without touching the cart, usualID or isUsual.
    ''' </summary>
    Private Sub btnCancelSelectUsual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSelectUsual.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If
        doHideSelectUsual()
    End Sub
#End Region

#Region "Control of the xPanel_Recall"

    ''' <summary>
    ''' When comingFromRecall is 0, the panel is placed 408 left of half of Constants.screenSize at
    ''' y 63; a screenSize of 1366 gives x 275. Otherwise it is placed at (15, 20).
    ''' </summary>
    Public Sub doLoadRecall()
        If comingFromRecall = 0 Then
            xPanel_Recall.Location = New Size((Constants.screenSize / 2) - 408, 63)
        Else
            xPanel_Recall.Location = New Point(15, 20)
        End If

        ' recallLevel is reset before doRefresh_Recall fills the panel, so each opening starts at
        ' level 0.
        recallLevel = 0
        Call doRefresh_Recall()
    End Sub
    ''' <summary>
    ''' Hides the panel only when comingFromRecall is nonzero. With 0 the panel stays where
    ''' doLoadRecall placed it.
    ''' </summary>
    Public Sub doHideRecall()
        If comingFromRecall = 0 Then
            Exit Sub
        End If

        xPanel_Recall.Location = New Point(5000, 5000)
    End Sub

#End Region

#End Region

End Class
