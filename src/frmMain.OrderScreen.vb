Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Order screen"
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
