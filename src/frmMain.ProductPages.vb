' Fills the main form's fixed category buttons and a five-column grid of up to 35 product buttons
' from the cache, and pages through a category's products. A page click first changes productPage,
' then showFirstNextPageButtons sets the back and next buttons for that page, then
' populateAllProducts reloads both button sets. All three read form state kept elsewhere (catPage,
' categoryClicked, productPage, barcodeFlag, invoiceDTO), so productPage must be updated before
' either method runs. Buttons are reused across pages rather than recreated, so every property a
' page may change is set again, or reset, each time a page is drawn.
Imports JALRATIX.frmCategoriesMenu
Imports JALRATIX.Common.Constants

Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paging buttons whose Click events are bound through the Handles clauses further down, which
    ''' is why they are declared WithEvents.
    ''' </summary>
    Friend WithEvents btnFirstPage As System.Windows.Forms.Button
    Friend WithEvents btnNextPage As System.Windows.Forms.Button
    ''' <summary>
    ''' Product grid buttons, filled in index order by populateAllProducts; indices 1 to 5 form the
    ''' top row and each later group of five forms the next row down.
    ''' </summary>
    Friend WithEvents btn_pro_34 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_33 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_32 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_31 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_29 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_28 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_27 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_26 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_24 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_23 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_22 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_21 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_19 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_18 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_17 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_16 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_14 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_13 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_12 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_11 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_9 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_8 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_7 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_6 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_3 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_2 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Category buttons; populateAllProducts fills them in order from the current category page's
    ''' cache entries.
    ''' </summary>
    Friend WithEvents btn_cat_2 As System.Windows.Forms.Button
    Friend WithEvents btn_cat_6 As System.Windows.Forms.Button
    Friend WithEvents btn_cat_4 As System.Windows.Forms.Button
    Friend WithEvents btn_cat_5 As System.Windows.Forms.Button
    Friend WithEvents btn_cat_3 As System.Windows.Forms.Button
    Friend WithEvents btn_pro_4 As System.Windows.Forms.Button


    'Populate all products in main form from cache
    Public Sub populateAllProducts()
        Dim prodPointer As Integer
        Dim listOfCategories As New List(Of DTO.Product.quickCategoriesDTO)
        Dim listOfProducts As New List(Of DTO.Product.quickProductsDTO)
        Dim cacheDAO As New DAO.Cache.cacheDAOImpl
        Dim proDAO As New DAO.Product.ProductDAOImpl
        ' The category list depends only on the category page, so the same six-slot strip is
        ' relabelled for each page.
        listOfCategories = cacheDAO.getQuickCategoriesCache(Me.catPage)
        Dim button As New Button
        'populate categories
        For i As Integer = 1 To listOfCategories.Count
            If i = 1 Then
                button = btn_cat_1
            ElseIf i = 2 Then
                button = btn_cat_2
            ElseIf i = 3 Then
                button = btn_cat_3
            ElseIf i = 4 Then
                button = btn_cat_4
            ElseIf i = 5 Then
                button = btn_cat_5
            ElseIf i = 6 Then
                button = btn_cat_6
            End If
            button.Text = listOfCategories(i - 1).categoryProperty
            If listOfCategories(i - 1).t_showProperty = 1 Then
                button.Visible = True
            Else
                button.Visible = False
            End If
        Next
        'populate products
        prodPointer = 0
        ' Turns the button index within the current category page into a category number across
        ' all pages, at six per page. For example, catPage 3 with categoryClicked 4 gives 12 + 4 =
        ' 16. Any catPage other than 1, 3 or 4, including 2, adds 6.
        If Me.catPage = 1 Then
            prodPointer = Me.categoryClicked
        ElseIf Me.catPage = 3 Then
            prodPointer = Me.categoryClicked + 12
        ElseIf Me.catPage = 4 Then
            prodPointer = Me.categoryClicked + 18

        Else
            prodPointer = Me.categoryClicked + 6
        End If
        ' Products come from the cache by product page and that category number, so paging never
        ' changes which category is shown.
        listOfProducts = cacheDAO.getQuickProductsCache(Me.productPage, prodPointer)

        ' Product n fills button n; when the list holds more than 35 entries, the Return below
        ' ends the whole method, so only the first 35 are drawn and nothing runs after the loop.
        For prodCount As Integer = 1 To listOfProducts.Count
            button = New Button
            If prodCount = 1 Then
                button = btn_pro_1
            ElseIf prodCount = 2 Then
                button = btn_pro_2
            ElseIf prodCount = 3 Then
                button = btn_pro_3
            ElseIf prodCount = 4 Then
                button = btn_pro_4
            ElseIf prodCount = 5 Then
                button = btn_pro_5
            ElseIf prodCount = 6 Then
                button = btn_pro_6
            ElseIf prodCount = 7 Then
                button = btn_pro_7
            ElseIf prodCount = 8 Then
                button = btn_pro_8
            ElseIf prodCount = 9 Then
                button = btn_pro_9
            ElseIf prodCount = 10 Then
                button = btn_pro_10
            ElseIf prodCount = 11 Then
                button = btn_pro_11
            ElseIf prodCount = 12 Then
                button = btn_pro_12
            ElseIf prodCount = 13 Then
                button = btn_pro_13
            ElseIf prodCount = 14 Then
                button = btn_pro_14
            ElseIf prodCount = 15 Then
                button = btn_pro_15
            ElseIf prodCount = 16 Then
                button = btn_pro_16
            ElseIf prodCount = 17 Then
                button = btn_pro_17
            ElseIf prodCount = 18 Then
                button = btn_pro_18
            ElseIf prodCount = 19 Then
                button = btn_pro_19
            ElseIf prodCount = 20 Then
                button = btn_pro_20
            ElseIf prodCount = 21 Then
                button = btn_pro_21
            ElseIf prodCount = 22 Then
                button = btn_pro_22
            ElseIf prodCount = 23 Then
                button = btn_pro_23
            ElseIf prodCount = 24 Then
                button = btn_pro_24
            ElseIf prodCount = 25 Then
                button = btn_pro_25
            ElseIf prodCount = 26 Then
                button = btn_pro_26
            ElseIf prodCount = 27 Then
                button = btn_pro_27
            ElseIf prodCount = 28 Then
                button = btn_pro_28
            ElseIf prodCount = 29 Then
                button = btn_pro_29
            ElseIf prodCount = 30 Then
                button = btn_pro_30
            ElseIf prodCount = 31 Then
                button = btn_pro_31
            ElseIf prodCount = 32 Then
                button = btn_pro_32
            ElseIf prodCount = 33 Then
                button = btn_pro_33
            ElseIf prodCount = 34 Then
                button = btn_pro_34
            ElseIf prodCount = 35 Then
                button = btn_pro_35
            Else
                Return
            End If

            button.Text = listOfProducts(prodCount - 1).descriptionProperty
            ' Rows below the first are placed at a fixed Y: 130 for row two, then 81 pixels per
            ' row plus a 1-pixel gap that adds up row by row. For example, prodCount 22 is in row
            ' five: 130 + 81*3 + 3 = 376. Products 1 to 5 keep their designer Y, and X is never
            ' changed.
            Dim locY As Integer = 130
            If prodCount > 5 And prodCount < 11 Then
                button.Location = New Point(button.Location.X, locY)
            ElseIf prodCount > 10 And prodCount < 16 Then
                button.Location = New Point(button.Location.X, locY + 81 + 1)
            ElseIf prodCount > 15 And prodCount < 21 Then
                button.Location = New Point(button.Location.X, locY + 81 + 81 + 2)
            ElseIf prodCount > 20 And prodCount < 26 Then
                button.Location = New Point(button.Location.X, locY + 81 + 81 + 81 + 3)
            ElseIf prodCount > 25 And prodCount < 31 Then
                button.Location = New Point(button.Location.X, locY + 81 + 81 + 81 + 81 + 4)
            ElseIf prodCount > 30 And prodCount < 36 Then
                button.Location = New Point(button.Location.X, locY + 81 + 81 + 81 + 81 + 81 + 5)

            End If

            ' Both an empty string and "0" count as no picture. Otherwise the picture is drawn
            ' onto the button by resizePictureMain, and the caption moves to the bottom so it sits
            ' below the image.
            If listOfProducts(prodCount - 1).pictureProperty <> "" And _
                listOfProducts(prodCount - 1).pictureProperty <> "0" Then

                resizePictureMain((listOfProducts(prodCount - 1).pictureProperty), button)
                button.BackColor = Color.FromArgb(64, 64, 64)
                button.TextAlign = ContentAlignment.BottomCenter
            Else
                ' A reused button may still hold the last page's image, so it is cleared and the
                ' caption is centred again; a button with no image is left alone.
                If Not button.Image Is Nothing Then
                    button.Image = Nothing
                    button.TextAlign = ContentAlignment.MiddleCenter
                End If
            End If

            ' For business names containing one fixed string, a bundled resource image is chosen
            ' by matching the upper-cased description. Tests run in order and the first match
            ' wins, so a description that fits two patterns gets the earlier one. One entry
            ' compares the whole description for equality instead of containment.
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("OLD BAR") Then
                ' The blank 200x200 bitmap acts as a marker: if image is still the blank one after
                ' the tests, nothing matched. Any chosen image whose width is not 200 is treated
                ' as a match.
                Dim blankImage As New Bitmap(200, 200)
                Dim image As Bitmap = blankImage
                If listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("CARLTON DRAUGHT") Then
                    image = My.Resources.carlton
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("CARLTON DRY") Then
                    image = My.Resources.carltonDry
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("COOPERS PALE") Then
                    image = My.Resources.coopersPale
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("HAHN SUPER DRY") Then
                    image = My.Resources.hahnSuperDry
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("ONE FIFTY LASHES") Then
                    image = My.Resources.oneFityLashes
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("SOMERSBY CIDER") Then
                    image = My.Resources.somersby
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("TOOHEYS NEW") Then
                    image = My.Resources.tooheysNew
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("TOOHEYS OLD") Then
                    image = My.Resources.tooheysOld
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper = "VB" Then
                    image = My.Resources.vb
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("XXXX GOLD") Then
                    image = My.Resources.XXXXGold
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("    ") Then
                    image = My.Resources.bourbon_1

                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("GENTLEMAN JACK") Then
                    image = My.Resources.bourbon_2
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JACK DAN TENNESEE FIRE") Then
                    image = My.Resources.bourbon_3
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JACK DANIEL 700") Then
                    image = My.Resources.bourbon_4
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JACK DANIEL HONEY 700") Then
                    image = My.Resources.bourbon_5
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM DEVILS") Then
                    image = My.Resources.bourbon_6
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("WILD TURKEY 700") Then
                    image = My.Resources.bourbon_7
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("WILD TURKEY HONEY 750") Then
                    image = My.Resources.bourbon_8
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM BLACK 6YO 700") Then
                    image = My.Resources.bourbon_9
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("MAKERS MARK") Then
                    image = My.Resources.bourbon_10
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("WOODFORD RESERVE") Then
                    image = My.Resources.bourbon_11
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("SOUTH COMFORT 700") Then
                    image = My.Resources.bourbon_12

                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM 1000") Then
                    image = My.Resources.bourbon_13
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM DBL OAK 700") Then
                    image = My.Resources.bourbon_14
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM HONEY") Then
                    image = My.Resources.bourbon_15
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM KENTUCKY FIRE 700") Then
                    image = My.Resources.bourbon_16

                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JACK DANIEL 1907 WHITE") Then
                    image = My.Resources.bourbon_17
                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("JIM BEAM 700") Then
                    image = My.Resources.bourbon_18

                ElseIf listOfProducts(prodCount - 1).descriptionProperty.ToUpper.Contains("WOODSTOCK BOURBON 700") Then
                    image = My.Resources.bourbon_19

                Else
                    ' With no match, a background image left by an earlier page is removed. image
                    ' stays the blank marker, so the width test below does nothing.
                    button.BackgroundImage = Nothing
                End If
                ' A matched image becomes the centred background and the caption is emptied so
                ' that only the picture shows. Only the marker bitmap is disposed; the resource
                ' images are not.
                If Not image.Width = 200 Then
                    button.BackgroundImage = image
                    button.BackgroundImageLayout = ImageLayout.Center
                    button.Text = ""
                End If
                blankImage.Dispose()
            End If

            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Then
                ' The font is replaced only when name, size or style differ, so a new Font is not
                ' built for each button on each redraw.
                If button.Font.Name <> "Segoe UI" OrElse button.Font.Size <> 10 OrElse button.Font.Style <> FontStyle.Regular Then
                    button.Font = New Font("Segoe UI", 10, FontStyle.Regular)
                End If
            End If

            ' These businesses get every button enabled first. That way a button disabled by the
            ' olive rule on an earlier page is enabled again before the rule below is checked for
            ' this product.
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                button.Enabled = True
            End If

            ' Visible is written only when it changes, so a button already in the right state is
            ' not set again.
            If listOfProducts(prodCount - 1).t_showProperty = 1 Then
                If Not button.Visible Then
                    button.Visible = True
                End If
            Else
                If button.Visible Then
                    button.Visible = False
                End If
            End If
            ' For the same businesses as above, a product whose colour is the literal "olive" gets
            ' a disabled button. Other businesses never have Enabled changed in this method.
            If listOfProducts(prodCount - 1).colorProperty = "olive" Then
                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                    button.Enabled = False
                End If
            End If
            ' Runs last for each button, so the colour that returnColor maps from the product's
            ' colour replaces any back colour set earlier in this loop.
            button.BackColor = returnColor((listOfProducts(prodCount - 1).colorProperty))
        Next
    End Sub

    ''' <summary>
    ''' Steps back one product page. While barcodeFlag is 1, paging is blocked: enterKeyPressed is
    ''' called and, when it returns 1, showBarcodeError is shown. The page number is changed before
    ''' the two calls that read it.
    ''' </summary>
    Private Sub btnFirstPage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirstPage.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            Me.productPage = Me.productPage - 1
            ' Passing 1 marks this as a back step, so showFirstNextPageButtons skips its cache
            ' check for more products.
            Me.showFirstNextPageButtons(1)
            Me.populateAllProducts()
        End If
    End Sub
    ''' <summary>
    ''' Steps forward one product page under the same barcodeFlag guard as the back button. Passing
    ''' 0 lets showFirstNextPageButtons ask the cache whether a further page exists and hide the
    ''' next button if none does.
    ''' </summary>
    Private Sub btnNextPage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNextPage.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            Me.productPage = Me.productPage + 1
            Me.showFirstNextPageButtons(0)
            Me.populateAllProducts()
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the back and next buttons for productPage, and sets prodPointer to the number
    ''' of products up to the end of this page, at 35 per page. For example, page 3 gives 105. Page
    ''' 1 hides back and shows next. Pages 2 to 20 show both. Any other page shows back, hides next
    ''' and uses 710.
    ''' </summary>
    Public Sub showFirstNextPageButtons(ByVal isBackClicked As Integer)
        Dim cacheDAO As New DAO.Cache.cacheDAOImpl
        Dim prodPointer As Integer = 0

        ' Each branch changes Visible only when it differs from the target, and none of them
        ' consults the cache; the cache check comes after the branches.
        If (productPage = 1) Then
            If (btnFirstPage.Visible) Then
                btnFirstPage.Visible = False
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 35
        ElseIf (productPage = 2) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 70
        ElseIf (productPage = 3) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 105
        ElseIf (productPage = 4) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 140
        ElseIf (productPage = 5) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 175
        ElseIf (productPage = 6) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 210
        ElseIf (productPage = 7) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 245
        ElseIf (productPage = 8) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 280
        ElseIf (productPage = 9) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 315
        ElseIf (productPage = 10) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 350
        ElseIf (productPage = 11) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 385
        ElseIf (productPage = 12) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 420
        ElseIf (productPage = 13) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 455
        ElseIf (productPage = 14) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 490
        ElseIf (productPage = 15) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 525
        ElseIf (productPage = 16) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 560
        ElseIf (productPage = 17) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 595
        ElseIf (productPage = 18) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 630
        ElseIf (productPage = 19) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 665
        ElseIf (productPage = 20) Then
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If Not btnNextPage.Visible Then
                btnNextPage.Visible = True
            End If
            prodPointer = 700
        Else
            If (Not btnFirstPage.Visible) Then
                btnFirstPage.Visible = True
            End If
            If (btnNextPage.Visible) Then
                btnNextPage.Visible = False
            End If
            prodPointer = 710
        End If

        ' Runs only on a forward step while next is still visible and the page is below the 710
        ' cutoff. For example, moving to page 20 gives 700, so the check runs, while page 21 or
        ' higher gives 710, so it is skipped.
        If btnNextPage.Visible = True And isBackClicked = 0 And prodPointer < 710 Then
            Dim quickDAO As New DAO.Quick.quickDAOImpl
            Dim selectedCategory As Integer = 0
            ' Uses the same category-number rule as populateAllProducts: six categories per
            ' catPage, with any value other than 1, 3 or 4 adding 6. This keeps the cache check on
            ' the category being shown.
            If Me.catPage = 1 Then
                selectedCategory = Me.categoryClicked
            ElseIf Me.catPage = 3 Then
                selectedCategory = Me.categoryClicked + 12
            ElseIf Me.catPage = 4 Then
                selectedCategory = Me.categoryClicked + 18
            Else
                selectedCategory = Me.categoryClicked + 6
            End If
            ' A result of 0 from the cache means no products beyond prodPointer in that category,
            ' so next is hidden. For example, on page 2 with 70 products or fewer in the category,
            ' next disappears.
            If cacheDAO.checkAnyMoreProductsCache(selectedCategory, prodPointer) = 0 Then
                If btnNextPage.Visible Then
                    btnNextPage.Visible = False
                End If
            End If
        End If
    End Sub

End Class
