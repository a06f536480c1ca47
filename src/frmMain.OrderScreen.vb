Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Order screen"
    ''' <summary>
    ''' Category buttons 2-6 of the category page: as btn_cat_1_Click for the category pressed.
    ''' </summary>
    Private Sub btn_cat_n_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cat_2.Click, btn_cat_3.Click, btn_cat_4.Click, btn_cat_5.Click, btn_cat_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        categoryClicked = CInt(CType(sender, Button).Name.Substring(8))
        productPage = 1
        For Each b As Button In New Button() {btn_cat_1, btn_cat_2, btn_cat_3, btn_cat_4, btn_cat_5, btn_cat_6}
            b.BackColor = If(b Is sender, Color.DimGray, Color.FromArgb(64, 64, 64))
        Next
        showFirstNextPageButtons(0)
        populateAllProducts()
    End Sub

    ''' <summary>
    ''' A product button puts the product shown on it (populateAllProducts) into the cart.
    ''' </summary>
    Private Sub btn_pro_main_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_pro_1.Click, btn_pro_2.Click, btn_pro_3.Click, btn_pro_4.Click, btn_pro_5.Click, btn_pro_6.Click, btn_pro_7.Click, btn_pro_8.Click, btn_pro_9.Click, btn_pro_10.Click, btn_pro_11.Click, btn_pro_12.Click, btn_pro_13.Click, btn_pro_14.Click, btn_pro_15.Click, btn_pro_16.Click, btn_pro_17.Click, btn_pro_18.Click, btn_pro_19.Click, btn_pro_20.Click, btn_pro_21.Click, btn_pro_22.Click, btn_pro_23.Click, btn_pro_24.Click, btn_pro_25.Click, btn_pro_26.Click, btn_pro_27.Click, btn_pro_28.Click, btn_pro_29.Click, btn_pro_30.Click, btn_pro_31.Click, btn_pro_32.Click, btn_pro_33.Click, btn_pro_34.Click, btn_pro_35.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        Dim n As Integer = CInt(CType(sender, Button).Name.Substring(8))
        Dim prodPointer As Integer = categoryClicked + 6
        If catPage = 1 Then prodPointer = categoryClicked
        If catPage = 3 Then prodPointer = categoryClicked + 12
        If catPage = 4 Then prodPointer = categoryClicked + 18
        Dim listOfProducts As List(Of DTO.Product.quickProductsDTO) = New DAO.Cache.cacheDAOImpl().getQuickProductsCache(productPage, prodPointer)
        If n <= listOfProducts.Count Then updateCart(listOfProducts(n - 1).productIDProperty, "", 0)
    End Sub

    Private Sub btnAddDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddDiscount.Click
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
        If e.RowIndex >= 0 And e.RowIndex < cartDTO.Count Then refreshMainsDesserts()
    End Sub

    Private Sub dgCart_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgCart.CellDoubleClick
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If
        If e.RowIndex < 0 Or e.RowIndex >= cartDTO.Count Then Exit Sub
        Dim line As DTO.Product.cartDTO = cartDTO(e.RowIndex)
        Dim product As List(Of DTO.Product.productDTO) = New DAO.Cache.cacheDAOImpl().getProductCache(line.t_productIDProperty)
        If product.Count > 0 AndAlso CInt(Val(product(0).isPizzaProperty)) = 1 Then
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
        customize_t_product.Text = ""
        customize_t_sellingPrice.Text = CStr(line.t_sellingPriceProperty)
        t_qty.Text = CStr(line.t_qtyProperty)
        refreshMainsDesserts()
        xPanel_Main.Enabled = False
        xPanel_Customize.Location = New Point(147, 68)
    End Sub
#End Region

End Class
