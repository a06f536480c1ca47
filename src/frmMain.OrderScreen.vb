Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Order screen"
    Private Sub btnAddDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddDiscount.Click
        ' While barcodeFlag is 1 each handler in this region does nothing, and enterKeyPressed
        ' decides whether the barcode error is shown as well.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        doLoadDiscount()
    End Sub

    ''' <summary>
    ''' A touched cart line shows its course; touched twice it opens its editor: the pizza panel
    ''' for a pizza, else the line editor.
    ''' </summary>
    Private Sub dgCart_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgCart.CellClick
        ' Header clicks give a row index of -1, and rows past the end of cartDTO have no cart
        ' line, so both are ignored.
        If e.RowIndex >= 0 And e.RowIndex < cartDTO.Count Then refreshMainsDesserts()
    End Sub

    Private Sub dgCart_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgCart.CellDoubleClick
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Same bounds as the single click, checked before cartDTO is indexed below.
        If e.RowIndex < 0 Or e.RowIndex >= cartDTO.Count Then Exit Sub
        Dim line As DTO.Product.cartDTO = cartDTO(e.RowIndex)
        Dim product As List(Of DTO.Product.productDTO) = New DAO.Cache.cacheDAOImpl().getProductCache(line.t_productIDProperty)
        ' A product missing from the cache, or an isPizza value that Val reads as anything but 1,
        ' falls through to the line editor.
        If product.Count > 0 AndAlso CInt(Val(product(0).isPizzaProperty)) = 1 Then
            ' The cart line's ID, quantity, price and picture are copied into the pizza fields
            ' before doLoadPizza opens the panel.
            t_productID_CustomPizza = line.t_productIDProperty
            t_qty_CustomPizza = CInt(line.t_qtyProperty)
            t_sellingPrice_CustomPizza = CStr(line.t_sellingPriceProperty)
            picture_CustomPizza = line.t_pictureProperty
            comingFromMain_CustomPizza = 0
            doLoadPizza()
            Exit Sub
        End If
        customize_t_productID = line.t_productIDProperty
        t_old_description.Text = line.t_productProperty
        ' The current description is shown read-only in t_old_description, and the new-description
        ' box starts empty.
        customize_t_product.Text = ""
        customize_t_sellingPrice.Text = CStr(line.t_sellingPriceProperty)
        t_qty.Text = CStr(line.t_qtyProperty)
        refreshMainsDesserts()
        ' The editor is shown by moving it into view while the main panel is disabled.
        xPanel_Main.Enabled = False
        xPanel_Customize.Location = New Point(147, 68)
    End Sub

    Private Sub btnSeparators_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSeparators.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        xPanel_Main.Enabled = False
        xPanel_Separators.Location = New Point(147, 68)
    End Sub

    Private Sub btnExit_Separators_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit_Separators.Click
        xPanel_Separators.Location = New Point(5000, 5000)
        xPanel_Main.Enabled = True
    End Sub

    ''' <summary>
    ''' A separator or Hurry puts its marker line in the cart (no product, no price): the kitchen
    ''' dockets and the order know these lines by their text.
    ''' </summary>
    Private Sub separator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Sep_1.Click, btn_Sep_2.Click, btn_Sep_3.Click, btn_Sep_4.Click, btn_Sep_5.Click, btn_Sep_6.Click, btnHurry.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        ' Each marker lines up by position with the button array below. For example, btn_Sep_3 is
        ' at index 3 and so adds "******* MAIN *******". Reordering either array alone gives
        ' buttons the wrong text.
        Dim markers As String() = {"****** Hurry Please ******", "***************", "****** ENTREE ******", "******* MAIN *******", "****** DESSERTS ******", "********* SHARE ********", "********* TA ********"}
        Dim line As New DTO.Product.cartDTO
        line.t_productProperty = markers(Array.IndexOf(New Button() {btnHurry, btn_Sep_1, btn_Sep_2, btn_Sep_3, btn_Sep_4, btn_Sep_5, btn_Sep_6}, sender))
        line.t_qtyProperty = 1
        line.t_taxProperty = "0"
        cartDTO.Add(line)
        ' Calling the exit handler hides the separators panel and re-enables the main panel. The
        ' grid is then redrawn so the new line shows.
        btnExit_Separators_Click(sender, e)
        populateDatagridBG()
    End Sub
#End Region

End Class
