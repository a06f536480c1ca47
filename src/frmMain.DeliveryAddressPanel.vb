' Handles the main form's P16–P20 toggle buttons, which set or clear flags on the selected cart
' line, two shortcuts for the product customize view, and a delivery panel where the order's name
' and address are entered. Every click handler first checks barcodeFlag, and while it is 1 the
' click is dropped. doLoadDelivery opens the panel: it reads the form-level deliveryAdd1 to
' deliveryAdd3 into text boxes, disables xPanel_Main and moves the panel on screen. Button104
' closes it without saving. Button105 validates and normalizes the input, may add a delivery
' charge and pick a driver, and writes deliveryAdd1 to deliveryAdd3 back before doHideDelivery
' reverses the opening steps.
Imports JALRATIX.Common
Imports JALRATIX.Common.Constants
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Function Keys"


    ''' <summary>
    ''' Toggles P16 on the selected cart line. A white button means the flag is off, so a click sets
    ''' P16_Property to 1 and greys the button. A grey button means it is on, so a click clears it
    ''' to 0 and turns the button white. Only the button colour is read here, so it has to be kept
    ''' in step with the selected line's flag when the selection changes.
    ''' </summary>
    Private Sub btn_P16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P16.Click
        ' While barcodeFlag is 1 the click is ignored, and an error is shown only if
        ' enterKeyPressed returns 1. Every handler below that begins with this check behaves the
        ' same way.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        ' SelectedRows.Item(0) throws when no row is selected, so the empty If only probes for a
        ' selection, and the catch returns with nothing changed.
        Try
            If dgCart.SelectedRows.Item(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try

        If dgCart.Rows.IndexOf(dgCart.SelectedRows.Item(0)) > -1 Then
            If btn_P16.BackColor = Color.White Then
                ' Cell 8 holds a 1-based position into cartDTO, hence the minus one. A row whose
                ' cell 8 is 3 updates cartDTO(2).
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P16_Property = 1
                btn_P16.BackColor = Color.Gray
            Else            'have an existing property
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P16_Property = 0
                btn_P16.BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as P16, applied to P17_Property.
    ''' </summary>
    Private Sub btn_P17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P17.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows.Item(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try

        If dgCart.Rows.IndexOf(dgCart.SelectedRows.Item(0)) > -1 Then
            If btn_P17.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P17_Property = 1
                btn_P17.BackColor = Color.Gray
            Else            'have an existing property
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P17_Property = 0
                btn_P17.BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as P16, applied to P18_Property.
    ''' </summary>
    Private Sub btn_P18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P18.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows.Item(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try

        If dgCart.Rows.IndexOf(dgCart.SelectedRows.Item(0)) > -1 Then
            If btn_P18.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P18_Property = 1
                btn_P18.BackColor = Color.Gray
            Else            'have an existing property
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P18_Property = 0
                btn_P18.BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as P16, applied to P19_Property.
    ''' </summary>
    Private Sub btn_P19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P19.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows.Item(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try

        If dgCart.Rows.IndexOf(dgCart.SelectedRows.Item(0)) > -1 Then
            If btn_P19.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P19_Property = 1
                btn_P19.BackColor = Color.Gray
            Else            'have an existing property
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P19_Property = 0
                btn_P19.BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as P16, applied to P20_Property.
    ''' </summary>
    Private Sub btn_P20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_P20.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        Try
            If dgCart.SelectedRows.Item(0) Is Nothing Then
            End If
        Catch ex As Exception
            Return
        End Try

        If dgCart.Rows.IndexOf(dgCart.SelectedRows.Item(0)) > -1 Then
            If btn_P20.BackColor = Color.White Then
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P20_Property = 1
                btn_P20.BackColor = Color.Gray
            Else            'have an existing property
                cartDTO(dgCart.SelectedRows.Item(0).Cells(8).Value - 1).P20_Property = 0
                btn_P20.BackColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Makes the item in the customize view free. It sets the selling price box to "0" and runs the
    ''' customize OK handler with the same sender and args, so the zero price goes through the
    ''' normal confirmation path.
    ''' </summary>
    Private Sub btnFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFree.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        customize_t_sellingPrice.Text = "0"
        customize_btnOK_Click(sender, e)
    End Sub

    Private Sub lnkLong_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLong.LinkClicked

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If


        ' Looks up the product in the cache by customize_t_productID. If there is at least one
        ' match, the first match's long text is put into frmInformation's label and
        ' hideThenShow(1) is called. If there is no match, nothing happens.
        Dim longProductDTO As New List(Of DTO.Product.productDTO)
        Dim cache As New DAO.Cache.cacheDAOImpl
        longProductDTO = cache.getProductCache(customize_t_productID)

        If longProductDTO.Count > 0 Then
            frmInformation.lblInformation.Text = longProductDTO(0).t_product_longProperty
            hideThenShow(1)
        End If

    End Sub

#End Region

#Region "Delivery"
    ''' <summary>
    ''' Fills the delivery panel from deliveryAdd1 to deliveryAdd3, rebuilds the driver list,
    ''' applies car-wash labels and the default order type, then shows the panel over a disabled
    ''' main panel. It reads the values that Button105 stores, so the two methods must agree on the
    ''' format of deliveryAdd1.
    ''' </summary>
    Public Sub doLoadDelivery()
        Try
            If deliveryAdd1.Contains("- ") = True Then
                t_address1_delivery.Text = deliveryAdd1.Substring(0, deliveryAdd1.IndexOf("- "))
                t_address4_delivery.Text = deliveryAdd1.Substring(deliveryAdd1.IndexOf("- ") + 2, deliveryAdd1.Length - (deliveryAdd1.IndexOf("- ") + 2))
            Else
                t_address1_delivery.Text = deliveryAdd1
                t_address4_delivery.Text = ""
            End If
        Catch ex As Exception
        End Try

        t_address2_delivery.Text = deliveryAdd2
        t_address3_delivery.Text = deliveryAdd3

        t_address1_delivery.Select()

        'load the staff list
        cboStaff_delivery.Items.Clear()

        Dim cache As New DAO.Cache.cacheDAOImpl
        Dim staffDTO As New List(Of DTO.Staff.staffDTO)

        ' The current staff member, theStaffName, is skipped in this loop using a case-insensitive
        ' comparison. The name is appended after the car-wash block, so it ends up last in the
        ' list.
        staffDTO = cache.getStaffCache

        For i = 0 To staffDTO.Count - 1
            If UCase(staffDTO(i).t_nameProperty) <> theStaffName.ToUpper Then
                cboStaff_delivery.Items.Add(staffDTO(i).t_nameProperty)
            End If
        Next

        If isCarWash = 1 Then
            rd3_delivery.Text = "Car Wash"
            Label2_delivery.Text = "Make/M:"
            Label3_delivery.Text = "Rego:"
            lblDriver_delivery.Visible = False
            cboStaff_delivery.Visible = False
        End If

        cboStaff_delivery.Items.Add(theStaffName)

        Try
            ' When theStaffName appears exactly once in the cache, the combo holds staffDTO.Count
            ' items, so index Count-1 is the appended current staff. For example, 5 cached names
            ' give 4 others plus the current one, and index 4 selects it. If the name appears more
            ' than once, the index is out of range and the catch falls back to item 0.
            cboStaff_delivery.SelectedIndex = staffDTO.Count - 1
        Catch ex As Exception
            cboStaff_delivery.SelectedIndex = 0
        End Try

        If invoiceDTO.t_businessNameProperty.ToUpper.Contains("JALMEDOR") = True Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("BLUE LANTERN") = True Then
            rd4_delivery.Checked = True
            t_address1_delivery.Select()
        Else
            If otherSettings.t_orderOrTakeawayProperty = 1 Then
                rd4_delivery.Checked = True
                t_address1_delivery.Select()
            End If
        End If


        doVisbleDelivery()
        xPanel_Main.Enabled = False
        xPanel_Delivery.Location = New Point(147, 68)
        t_address1_delivery.Select()
    End Sub

    ''' <summary>
    ''' Reverses doLoadDelivery: it hides the buttons, re-enables the main panel and parks the
    ''' delivery panel at 5000,5000, outside the visible area, instead of hiding the panel itself.
    ''' </summary>
    Public Sub doHideDelivery()
        doInvisbleDelivery()
        xPanel_Main.Enabled = True
        xPanel_Delivery.Location = New Point(5000, 5000)
    End Sub

    ''' <summary>
    ''' Hides the delivery panel's buttons. doVisbleDelivery shows exactly the same set.
    ''' </summary>
    Public Sub doInvisbleDelivery()
        delivery_Button1.Visible = False
        delivery_Button3.Visible = False
        delivery_Button4.Visible = False
        delivery_Button5.Visible = False
        delivery_Button6.Visible = False
        delivery_Button7.Visible = False
        delivery_Button8.Visible = False
        delivery_Button9.Visible = False
        delivery_Button10.Visible = False
        delivery_Button11.Visible = False
        delivery_Button12.Visible = False
        delivery_Button13.Visible = False
        delivery_Button14.Visible = False
        delivery_Button15.Visible = False
        delivery_Button16.Visible = False
        delivery_Button17.Visible = False
        delivery_Button18.Visible = False
        delivery_Button19.Visible = False
        delivery_Button20.Visible = False
        delivery_Button21.Visible = False
        delivery_Button22.Visible = False
        delivery_Button23.Visible = False
        delivery_Button24.Visible = False
        delivery_Button25.Visible = False
        delivery_Button26.Visible = False
        delivery_Button27.Visible = False
        delivery_Button28.Visible = False
        delivery_Button31.Visible = False
        delivery_Button32.Visible = False
        delivery_Button33.Visible = False
        delivery_Button34.Visible = False
        delivery_Button35.Visible = False
        delivery_Button36.Visible = False
        delivery_Button37.Visible = False
        delivery_Button38.Visible = False
        delivery_Button39.Visible = False
        delivery_Button40.Visible = False
        delivery_Button41.Visible = False
        delivery_Button43.Visible = False

    End Sub


    Public Sub doVisbleDelivery()
        ' delivery_Button1 stands in for the whole set. If it is already visible, the others are
        ' taken as visible too and nothing is changed.
        If delivery_Button1.Visible = True Then
        Else
            delivery_Button1.Visible = True
            delivery_Button3.Visible = True
            delivery_Button4.Visible = True
            delivery_Button5.Visible = True
            delivery_Button6.Visible = True
            delivery_Button7.Visible = True
            delivery_Button8.Visible = True
            delivery_Button9.Visible = True
            delivery_Button10.Visible = True
            delivery_Button11.Visible = True
            delivery_Button12.Visible = True
            delivery_Button13.Visible = True
            delivery_Button14.Visible = True
            delivery_Button15.Visible = True
            delivery_Button16.Visible = True
            delivery_Button17.Visible = True
            delivery_Button18.Visible = True
            delivery_Button19.Visible = True
            delivery_Button20.Visible = True
            delivery_Button21.Visible = True
            delivery_Button22.Visible = True
            delivery_Button23.Visible = True
            delivery_Button24.Visible = True
            delivery_Button25.Visible = True
            delivery_Button26.Visible = True
            delivery_Button27.Visible = True
            delivery_Button28.Visible = True
            delivery_Button31.Visible = True
            delivery_Button32.Visible = True
            delivery_Button33.Visible = True
            delivery_Button34.Visible = True
            delivery_Button35.Visible = True
            delivery_Button36.Visible = True
            delivery_Button37.Visible = True
            delivery_Button38.Visible = True
            delivery_Button39.Visible = True
            delivery_Button40.Visible = True
            delivery_Button41.Visible = True
            delivery_Button43.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking any of the four address boxes shows the panel's buttons again through
    ''' doVisbleDelivery. Thanks to its visibility check, repeat clicks change nothing.
    ''' </summary>
    Private Sub t_address4_delivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address4_delivery.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If
        doVisbleDelivery()
    End Sub

    Private Sub t_address1_delivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address1_delivery.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If
        doVisbleDelivery()
    End Sub

    Private Sub t_address2_delivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address2_delivery.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If
        doVisbleDelivery()
    End Sub

    Private Sub t_address3_delivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address3_delivery.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If
        doVisbleDelivery()
    End Sub

    ''' <summary>
    ''' Highlights the focused box in blue (0,173,238) and selects its text so typing replaces it.
    ''' The other three boxes are turned grey (135,135,135), and the form-level txt is set to this
    ''' box. The LostFocus handler turns it grey again.
    ''' </summary>
    Private Sub t_address1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address1_delivery.GotFocus
        t_address1_delivery.BackColor = Color.FromArgb(0, 173, 238)
        t_address1_delivery.SelectAll()
        t_address2_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address3_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address4_delivery.BackColor = Color.FromArgb(135, 135, 135)
        txt = t_address1_delivery
    End Sub

    Private Sub t_address1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address1_delivery.LostFocus
        t_address1_delivery.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_address2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address2_delivery.GotFocus
        t_address2_delivery.BackColor = Color.FromArgb(0, 173, 238)
        t_address2_delivery.SelectAll()
        t_address1_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address3_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address4_delivery.BackColor = Color.FromArgb(135, 135, 135)
        txt = t_address2_delivery
    End Sub

    Private Sub t_address2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address2_delivery.LostFocus
        t_address2_delivery.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_address3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address3_delivery.GotFocus
        t_address3_delivery.BackColor = Color.FromArgb(0, 173, 238)
        t_address3_delivery.SelectAll()
        t_address1_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address2_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address4_delivery.BackColor = Color.FromArgb(135, 135, 135)
        txt = t_address3_delivery
    End Sub

    Private Sub t_address3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address3_delivery.LostFocus
        t_address3_delivery.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub t_address4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address4_delivery.GotFocus
        t_address4_delivery.BackColor = Color.FromArgb(0, 173, 238)
        t_address4_delivery.SelectAll()
        t_address1_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address2_delivery.BackColor = Color.FromArgb(135, 135, 135)
        t_address3_delivery.BackColor = Color.FromArgb(135, 135, 135)
        txt = t_address4_delivery
    End Sub

    Private Sub t_address4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_address4_delivery.LostFocus
        t_address4_delivery.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        If t_address1_delivery.Text.Trim = "" And (t_address2_delivery.Text.Trim <> "" Or t_address3_delivery.Text.Trim <> "") Then
            lblInformation.Text = "First line must be entered in order to continue." & vbNewLine & "Otherwise, please delete line 2 and 3."
            doLoadInformation()
            Return
        End If

        If rd1_delivery.Checked = True Then
            t_address2_delivery.Text = ""
            t_address3_delivery.Text = ""
        ElseIf rd2_delivery.Checked = True Then
            t_address2_delivery.Text = ""
            t_address3_delivery.Text = "PICK UP"
        ElseIf rd4_delivery.Checked = True Then
            t_address2_delivery.Text = ""
            t_address3_delivery.Text = "TAKEAWAY"
        End If


        t_address1_delivery.Text = t_address1_delivery.Text.Trim
        t_address2_delivery.Text = t_address2_delivery.Text.Trim
        t_address3_delivery.Text = t_address3_delivery.Text.Trim
        t_address4_delivery.Text = t_address4_delivery.Text.Trim

        If rd3_delivery.Checked = True Then
            If customerID > 1001 Then
                If t_address2_delivery.Text <> "" And t_address3_delivery.Text <> "" Then
                    Dim custDAO As New DAO.Customer.CustomerDAOImpl
                    custDAO.updateCustomerAddress(customerID, t_address2_delivery.Text, t_address3_delivery.Text)
                End If
            End If
            'update delivery charge
            Try
                ' Scans the cart for a product named "DELIVERY CHARGE" (trimmed, case-insensitive)
                ' and adds the charge only when none is found, so confirming the panel again does
                ' not add a second one. The charge product is looked up by exact description and
                ' added only if exactly one product matches. Any exception is swallowed, and the
                ' cart stays as it was.
                Dim flag As Integer = 0

                For j = 0 To cartDTO.Count - 1
                    If cartDTO(j).t_productProperty.Trim.ToUpper = "DELIVERY CHARGE" Then
                        flag = 1
                        Exit For
                    End If
                Next

                If flag = 0 Then
                    Dim deliveryCharge As New List(Of DTO.Product.productDTO)
                    deliveryCharge = productDAO.getProduct("DELIVERY CHARGE", "Product Description Exact", 0, 0)

                    If deliveryCharge.Count = 1 Then
                        updateCart(deliveryCharge(0).t_productIDProperty, "", 0)
                    End If
                End If

            Catch ex As Exception
            End Try
        End If


        'street number - street name
        Try
            If t_address4_delivery.Text.Trim <> "" Then
                If t_address1_delivery.Text.Trim = "" Then
                    deliveryAdd1 = mainFunctions.removeSpecialCharacters(t_address4_delivery.Text)
                Else
                    Dim number1 As String = mainFunctions.removeSpecialCharacters(t_address1_delivery.Text)
                    Dim number2 As String = "- "
                    Dim number3 As String = mainFunctions.removeSpecialCharacters(t_address4_delivery.Text)

                    deliveryAdd1 = number1 + number2 + number3
                End If
            Else
                deliveryAdd1 = mainFunctions.removeSpecialCharacters(t_address1_delivery.Text)
                If lblDesc.Text.Contains("TAKEAWAY") Then
                    lblDesc.Text = "T/A: " & deliveryAdd1
                End If
            End If
        Catch ex As Exception
        End Try

        deliveryAdd2 = mainFunctions.removeSpecialCharacters(t_address2_delivery.Text)
        deliveryAdd3 = mainFunctions.removeSpecialCharacters(t_address3_delivery.Text)

        t_address1_delivery.Text = ""
        t_address2_delivery.Text = ""
        t_address3_delivery.Text = ""

        'get staffDTO ID for driver
        If rd3_delivery.Checked = True Then
            ' Only a delivery gets a driver. theDriver is set to the staff ID looked up by the
            ' name shown in the combo.
            Dim staffDAO As New DAO.Staff.staffDAOImpl
            theDriver = staffDAO.getStaffID(cboStaff_delivery.Text)
        End If

        doHideDelivery()

    End Sub

    ''' <summary>
    ''' Closes the panel without touching deliveryAdd1 to deliveryAdd3. The boxes keep their text
    ''' until doLoadDelivery overwrites them.
    ''' </summary>
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If
        doHideDelivery()
    End Sub

    Private Sub rd3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd3_delivery.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        If rd3_delivery.Checked = True Then
            Label1_delivery.Visible = True
            Label2_delivery.Visible = True
            Label3_delivery.Visible = True
            t_address2_delivery.Visible = True
            t_address3_delivery.Visible = True
            t_address4_delivery.Visible = True
            cboStaff_delivery.Visible = True
            lblDriver_delivery.Visible = True

            t_address4_delivery.Select()
        Else
            cboStaff_delivery.Visible = False
            lblDriver_delivery.Visible = False
        End If
    End Sub

    Private Sub rd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd1_delivery.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        If rd1_delivery.Checked = True Then
            lbl1_delivery.Text = "Customer Name:"
            Label1_delivery.Visible = False
            Label2_delivery.Visible = False
            Label3_delivery.Visible = False
            t_address2_delivery.Visible = False
            t_address3_delivery.Visible = False
            t_address4_delivery.Visible = False
            t_address1_delivery.Select()

        End If
    End Sub

    Private Sub rd2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd2_delivery.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        If rd2_delivery.Checked = True Then
            lbl1_delivery.Text = "Customer Name:"
            Label1_delivery.Visible = True
            Label2_delivery.Visible = False
            Label3_delivery.Visible = False
            t_address2_delivery.Visible = False
            t_address3_delivery.Visible = False
            t_address4_delivery.Visible = True
            t_address4_delivery.Select()
        End If
    End Sub

    Private Sub rd4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd4_delivery.CheckedChanged
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Return
        End If

        If rd4_delivery.Checked = True Then
            lbl1_delivery.Text = "Customer Name:"
            Label1_delivery.Visible = True
            Label2_delivery.Visible = False
            Label3_delivery.Visible = False
            t_address2_delivery.Visible = False
            t_address3_delivery.Visible = False
            t_address4_delivery.Visible = True
            t_address4_delivery.Select()
        End If
    End Sub

#End Region

End Class
