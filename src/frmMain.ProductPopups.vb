' Runs the product option popup on the main form. doNext loads the options for one popup category
' from the cache and lays them out on up to 35 buttons, each showing a name and a color, with the
' option's price stored as text in the button's Name. Option presses, Skip and Back each edit the
' shared allClicks list and then call doEngine to move on. doEnd turns the recorded choices into a
' bulleted description and a price total, can replace that total with a scale weighing, and sends
' the result to updateCart before hiding the popup. Every handler first checks barcodeFlag and,
' when it is 1, deals only with the pending barcode entry.
Imports JALRATIX.DAO.Cache
Imports System.Data.SqlClient
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Fields"




#End Region


#Region "Properties"

#End Region

#Region "Controls"
    ''' <summary>
    ''' These are the 35 option buttons, filled by position. List index k always maps to
    ''' x_btn_pro_(k+1), whatever the declaration order here. WithEvents lets btn_pro_Click receive
    ''' all their clicks through one Handles clause.
    ''' </summary>
    Friend WithEvents x_btn_pro_1 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_2 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_35 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_3 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_34 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_4 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_33 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_5 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_32 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_6 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_31 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_7 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_30 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_8 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_29 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_9 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_28 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_10 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_27 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_11 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_26 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_12 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_25 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_13 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_24 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_14 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_23 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_15 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_22 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_16 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_21 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_17 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_20 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_18 As System.Windows.Forms.Button
    Friend WithEvents x_btn_pro_19 As System.Windows.Forms.Button
#End Region




#Region "Popups"
    ''' <summary>
    ''' Fills the option buttons for one popup category. If the category has no options, it records
    ''' a blank choice and moves on instead.
    ''' </summary>
    Public Sub doNext(ByVal t_popupCategory As String)
        Dim index As Integer = 0

        ' A fresh cache DAO object is created on each call, and the options are read through it
        ' for the category given.
        Dim t_cacheDaoImpl As New cacheDAOImpl
        Dim t_List As New List(Of DTO.Popups.popupDTO)
        t_List = t_cacheDaoImpl.getpopupSubCategoriesCache(t_popupCategory)
        If t_List.Count > 0 Then
            For index = 0 To t_List.Count - 1
                ' The If/ElseIf chain turns the list position into its button, so 0 maps to
                ' x_btn_pro_1 and 34 maps to x_btn_pro_35.
                Dim t_btn As New Button

                If index = 0 Then
                    t_btn = x_btn_pro_1
                ElseIf index = 1 Then
                    t_btn = x_btn_pro_2
                ElseIf index = 2 Then
                    t_btn = x_btn_pro_3
                ElseIf index = 3 Then
                    t_btn = x_btn_pro_4
                ElseIf index = 4 Then
                    t_btn = x_btn_pro_5
                ElseIf index = 5 Then
                    t_btn = x_btn_pro_6
                ElseIf index = 6 Then
                    t_btn = x_btn_pro_7
                ElseIf index = 7 Then
                    t_btn = x_btn_pro_8
                ElseIf index = 8 Then
                    t_btn = x_btn_pro_9
                ElseIf index = 9 Then
                    t_btn = x_btn_pro_10
                ElseIf index = 10 Then
                    t_btn = x_btn_pro_11
                ElseIf index = 11 Then
                    t_btn = x_btn_pro_12
                ElseIf index = 12 Then
                    t_btn = x_btn_pro_13
                ElseIf index = 13 Then
                    t_btn = x_btn_pro_14
                ElseIf index = 14 Then
                    t_btn = x_btn_pro_15
                ElseIf index = 15 Then
                    t_btn = x_btn_pro_16
                ElseIf index = 16 Then
                    t_btn = x_btn_pro_17
                ElseIf index = 17 Then
                    t_btn = x_btn_pro_18
                ElseIf index = 18 Then
                    t_btn = x_btn_pro_19
                ElseIf index = 19 Then
                    t_btn = x_btn_pro_20
                ElseIf index = 20 Then
                    t_btn = x_btn_pro_21
                ElseIf index = 21 Then
                    t_btn = x_btn_pro_22
                ElseIf index = 22 Then
                    t_btn = x_btn_pro_23
                ElseIf index = 23 Then
                    t_btn = x_btn_pro_24
                ElseIf index = 24 Then
                    t_btn = x_btn_pro_25
                ElseIf index = 25 Then
                    t_btn = x_btn_pro_26
                ElseIf index = 26 Then
                    t_btn = x_btn_pro_27
                ElseIf index = 27 Then
                    t_btn = x_btn_pro_28
                ElseIf index = 28 Then
                    t_btn = x_btn_pro_29
                ElseIf index = 29 Then
                    t_btn = x_btn_pro_30
                ElseIf index = 30 Then
                    t_btn = x_btn_pro_31
                ElseIf index = 31 Then
                    t_btn = x_btn_pro_32
                ElseIf index = 32 Then
                    t_btn = x_btn_pro_33
                ElseIf index = 33 Then
                    t_btn = x_btn_pro_34
                ElseIf index = 34 Then
                    t_btn = x_btn_pro_35
                End If


                ' Buttons hidden by an earlier resetButtons call are shown again for this
                ' category.
                If Not t_btn.Visible Then
                    t_btn.Visible = True
                End If

                ' The caption is only the option name. btn_pro_Click still accepts a caption of
                ' the form "Name ($price)" and cuts it down to the name.
                t_btn.Text = t_List(index).t_nameProperty


                If Not t_List(index).t_extraProperty > 0.0 Then
                    t_btn.Text = t_List(index).t_nameProperty
                Else
                    t_btn.Text = t_List(index).t_nameProperty
                End If

                ' The price is kept as text in the button's Name, and btn_pro_Click later reads it
                ' back with CDbl. When isHoliday is 1 it is raised by 10%, so an option priced 2.0
                ' stores "2.2". CStr and CDbl both use the current culture, so the text converts
                ' back to the same number.
                If isHoliday = 1 Then
                    t_btn.Name = CStr(t_List(index).t_extraProperty * 1.1)
                Else
                    t_btn.Name = CStr(t_List(index).t_extraProperty)
                End If


                ' The option's color code picks the background: 1 is red, 2 is blue, 3 is green, 4
                ' is orange, 5 is olive, and any other value, including 0, is gray. The color is
                ' written only when it differs from the current one.
                If t_List(index).t_colorProperty = 1 Then
                    If Not t_btn.BackColor = Color.FromArgb(243, 73, 74) Then
                        t_btn.BackColor = Color.FromArgb(243, 73, 74)
                    End If
                ElseIf t_List(index).t_colorProperty = 2 Then
                    If Not t_btn.BackColor = Color.FromArgb(0, 173, 238) Then
                        t_btn.BackColor = Color.FromArgb(0, 173, 238)
                    End If
                ElseIf t_List(index).t_colorProperty = 3 Then
                    If Not t_btn.BackColor = Color.FromArgb(132, 196, 71) Then
                        t_btn.BackColor = Color.FromArgb(132, 196, 71)
                    End If
                ElseIf t_List(index).t_colorProperty = 4 Then
                    If Not t_btn.BackColor = Color.FromArgb(238, 178, 64) Then
                        t_btn.BackColor = Color.FromArgb(238, 178, 64)
                    End If
                ElseIf t_List(index).t_colorProperty = 5 Then
                    If Not t_btn.BackColor = Color.Olive Then
                        t_btn.BackColor = Color.Olive
                    End If
                Else
                    If Not t_btn.BackColor = Color.Gray Then
                        t_btn.BackColor = Color.Gray
                    End If
                End If


            Next
            ' Clears and hides every button after the ones just filled, so options left from an
            ' earlier category do not stay on screen.
            Me.resetButtons(t_List.Count)

        Else
            ' An empty category counts as a skip. A blank click with a price of 0 is added,
            ' exactly as btnSkip does, so doEngine moves past it and doEnd later ignores it.
            Dim t_dto As New DTO.Popups.popupDTO
            t_dto.t_extraProperty = 0.0
            t_dto.t_nameProperty = ""
            allClicks.Add(t_dto)
            doEngine()

        End If


    End Sub

    ''' <summary>
    ''' Builds the final cart line from allClicks. It sums the prices of every non-blank choice and
    ''' joins their names as " • " bullet lines, then passes both to updateCart exactly once.
    ''' </summary>
    Public Sub doEnd()

        Dim t_extraNumber As Double
        Dim t_extraProperty As String = ""
        ' Blank entries come from Skip or from empty categories. They add nothing to the total or
        ' the description, so skipping several steps leaves the price unchanged.
        For index = 0 To allClicks.Count - 1
            If Not allClicks(index).t_nameProperty.Trim() = "" Then
                t_extraNumber = t_extraNumber + allClicks(index).t_extraProperty
                ' A name containing the "__ " marker has its first three characters dropped, so
                ' "__ Extra cheese" becomes the bullet "Extra cheese".
                If allClicks(index).t_nameProperty.Contains("__ ") Then
                    t_extraProperty &= vbNewLine & " • " & allClicks(index).t_nameProperty.Substring(3, allClicks(index).t_nameProperty.Length - 3)
                ElseIf index = 0 Then
                    Try
                        t_extraProperty &= vbNewLine & " • " & allClicks(index).t_nameProperty
                    Catch ex As Exception
                        t_extraProperty &= " (" & allClicks(index).t_nameProperty & ")"
                    End Try
                Else
                    t_extraProperty &= vbNewLine & " • " & allClicks(index).t_nameProperty
                End If
            End If
        Next

        ' Set to 1 once the scale path has already called updateCart. This stops the normal call
        ' below from adding the same item a second time.
        Dim flagForScale As Integer = 0

        If isScaleEnabled = 1 Then
            Dim t_productDaoImpl As New DAO.Product.ProductDAOImpl
            ' Only scale products go through weighing, and only when scaling is enabled. The form
            ' is hidden while getWeight runs.
            If t_productDaoImpl.isProductScale(t_productID) = 1 Then
                Me.Hide()
                Dim t_productWeightDTO As New DTO.Product.productWeightDTO
                t_productWeightDTO = mainFunctions.getWeight(t_productID, t_productDescription, t_originalPrice)
                If Not t_productWeightDTO.Product = "" Then
                    flagForScale = 1
                    t_extraProperty &= vbTab & t_productWeightDTO.Product
                    ' The weighed total replaces the summed option prices rather than adding to
                    ' them, and the weight text is appended to the description after a tab. An
                    ' empty Product means the weighing gave no result, so the normal updateCart
                    ' path runs instead.
                    t_extraNumber = t_productWeightDTO.Total
                    updateCart(t_productID, t_extraProperty, t_extraNumber)
                End If
            End If

        End If

        If flagForScale = 0 Then
            updateCart(t_productID, t_extraProperty, t_extraNumber)
        End If
        ' The popup is hidden on both paths, after the cart has been updated.
        hidePopup()
    End Sub

    ''' <summary>
    ''' Blanks the caption and hides every option button from position fromID onward. For example,
    ''' fromID 5 leaves x_btn_pro_1 to x_btn_pro_5 as they are and clears x_btn_pro_6 and later.
    ''' </summary>
    Public Sub resetButtons(ByVal fromID As Integer)
        ' Positions 0 to 34 map to the 35 buttons through the same chain that doNext uses.
        For index = fromID To 36
            Dim t_btn As New Button

            If index = 0 Then
                t_btn = x_btn_pro_1
            ElseIf index = 1 Then
                t_btn = x_btn_pro_2
            ElseIf index = 2 Then
                t_btn = x_btn_pro_3
            ElseIf index = 3 Then
                t_btn = x_btn_pro_4
            ElseIf index = 4 Then
                t_btn = x_btn_pro_5
            ElseIf index = 5 Then
                t_btn = x_btn_pro_6
            ElseIf index = 6 Then
                t_btn = x_btn_pro_7
            ElseIf index = 7 Then
                t_btn = x_btn_pro_8
            ElseIf index = 8 Then
                t_btn = x_btn_pro_9
            ElseIf index = 9 Then
                t_btn = x_btn_pro_10
            ElseIf index = 10 Then
                t_btn = x_btn_pro_11
            ElseIf index = 11 Then
                t_btn = x_btn_pro_12
            ElseIf index = 12 Then
                t_btn = x_btn_pro_13
            ElseIf index = 13 Then
                t_btn = x_btn_pro_14
            ElseIf index = 14 Then
                t_btn = x_btn_pro_15
            ElseIf index = 15 Then
                t_btn = x_btn_pro_16
            ElseIf index = 16 Then
                t_btn = x_btn_pro_17
            ElseIf index = 17 Then
                t_btn = x_btn_pro_18
            ElseIf index = 18 Then
                t_btn = x_btn_pro_19
            ElseIf index = 19 Then
                t_btn = x_btn_pro_20
            ElseIf index = 20 Then
                t_btn = x_btn_pro_21
            ElseIf index = 21 Then
                t_btn = x_btn_pro_22
            ElseIf index = 22 Then
                t_btn = x_btn_pro_23
            ElseIf index = 23 Then
                t_btn = x_btn_pro_24
            ElseIf index = 24 Then
                t_btn = x_btn_pro_25
            ElseIf index = 25 Then
                t_btn = x_btn_pro_26
            ElseIf index = 26 Then
                t_btn = x_btn_pro_27
            ElseIf index = 27 Then
                t_btn = x_btn_pro_28
            ElseIf index = 28 Then
                t_btn = x_btn_pro_29
            ElseIf index = 29 Then
                t_btn = x_btn_pro_30
            ElseIf index = 30 Then
                t_btn = x_btn_pro_31
            ElseIf index = 31 Then
                t_btn = x_btn_pro_32
            ElseIf index = 32 Then
                t_btn = x_btn_pro_33
            ElseIf index = 33 Then
                t_btn = x_btn_pro_34
            ElseIf index = 34 Then
                t_btn = x_btn_pro_35
            End If

            ' Text and Visible are each written only when they differ from the target value.
            If Not t_btn.Text = "" Then
                t_btn.Text = ""
            End If

            If t_btn.Visible Then
                t_btn.Visible = False
            End If
        Next
    End Sub

#End Region

#Region "Click Events"
    ''' <summary>
    ''' Skips the current popup step by recording a blank choice, which has an empty name and a
    ''' price of 0.
    ''' </summary>
    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click

        ' While barcodeFlag is 1, the click is used only to finish the barcode entry.
        ' enterKeyPressed returning 1 shows the barcode error, and in every case the popup state
        ' is left unchanged.
        If barcodeFlag = 1 Then

            Dim t_var As Integer = enterKeyPressed()
            If t_var = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        Else

        End If
        ' The skip is ignored unless the main popup panel is showing.
        If Not xPanel_Main.Visible Then
            Exit Sub
        End If
        Dim t_dto As New DTO.Popups.popupDTO
        t_dto.t_extraProperty = 0.0
        t_dto.t_nameProperty = ""
        allClicks.Add(t_dto)
        doEngine()

    End Sub


    ''' <summary>
    ''' Ends the popup at once with whatever has been chosen so far, by calling doEnd.
    ''' </summary>
    Private Sub btnSkipAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipAll.Click

        ' Does nothing while the floor panel is visible.
        If xPanel_Floor.Visible Then
            Exit Sub
        End If

        If barcodeFlag = 1 Then
            Dim t_var As Integer = enterKeyPressed()
            If t_var = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        Else

            ' For one particular business name, Skip All does nothing. If reading the business
            ' name throws, the error is swallowed and doEnd still runs.
            Try
                If invoiceDTO.t_businessNameProperty.ToUpper().Contains("NORTHSIDE DINER") Then
                    Return
                End If
            Catch ex As Exception

            End Try

            doEnd()
        End If
    End Sub

    ''' <summary>
    ''' Apart from the barcode check that every handler shares, this hands straight off to
    ''' doRestartPopup.
    ''' </summary>
    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        If barcodeFlag = 1 Then
            Dim t_var As Integer = enterKeyPressed()
            If t_var = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        Else

        End If
        doRestartPopup()
    End Sub

    ''' <summary>
    ''' Undoes the last recorded choice and lets doEngine show that step again. With no choices
    ''' recorded, it does nothing.
    ''' </summary>
    Private Sub btnPopupBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopupBack.Click
        If barcodeFlag = 1 Then
            Dim t_var As Integer = enterKeyPressed()
            If t_var = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        Else

        End If


        If allClicks.Count > 0 Then
            allClicks.RemoveAt(allClicks.Count - 1)
            doEngine()
        End If
    End Sub
    ''' <summary>
    ''' Records the option the user picked and moves the popup on. The name comes from the caption
    ''' and the price from the button's Name.
    ''' </summary>
    Private Sub btn_pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles x_btn_pro_1.Click, x_btn_pro_2.Click, x_btn_pro_3.Click, x_btn_pro_4.Click, x_btn_pro_5.Click, x_btn_pro_6.Click, x_btn_pro_7.Click, x_btn_pro_8.Click, x_btn_pro_9.Click, x_btn_pro_10.Click, x_btn_pro_11.Click, x_btn_pro_12.Click, x_btn_pro_13.Click, x_btn_pro_14.Click, x_btn_pro_15.Click, x_btn_pro_16.Click, x_btn_pro_17.Click, x_btn_pro_18.Click, x_btn_pro_19.Click, x_btn_pro_20.Click, x_btn_pro_21.Click, x_btn_pro_22.Click, x_btn_pro_23.Click, x_btn_pro_24.Click, x_btn_pro_25.Click, x_btn_pro_26.Click, x_btn_pro_27.Click, x_btn_pro_28.Click, x_btn_pro_29.Click, x_btn_pro_30.Click, x_btn_pro_31.Click, x_btn_pro_32.Click, x_btn_pro_33.Click, x_btn_pro_34.Click, x_btn_pro_35.Click

        If barcodeFlag = 1 Then
            Dim t_var As Integer = enterKeyPressed()
            If t_var = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        Else

        End If


        ' The pressed button is found by which one has focus. If none of the 35 has focus (after a
        ' dialog), it is the button that raised the click.
        Dim t_button As Button = CType(sender, Button)
        If x_btn_pro_1.Focused Then
            t_button = x_btn_pro_1
        ElseIf x_btn_pro_2.Focused Then
            t_button = x_btn_pro_2
        ElseIf x_btn_pro_3.Focused Then
            t_button = x_btn_pro_3
        ElseIf x_btn_pro_4.Focused Then
            t_button = x_btn_pro_4
        ElseIf x_btn_pro_5.Focused Then
            t_button = x_btn_pro_5
        ElseIf x_btn_pro_6.Focused Then
            t_button = x_btn_pro_6
        ElseIf x_btn_pro_7.Focused Then
            t_button = x_btn_pro_7
        ElseIf x_btn_pro_8.Focused Then
            t_button = x_btn_pro_8
        ElseIf x_btn_pro_9.Focused Then
            t_button = x_btn_pro_9
        ElseIf x_btn_pro_10.Focused Then
            t_button = x_btn_pro_10
        ElseIf x_btn_pro_11.Focused Then
            t_button = x_btn_pro_11
        ElseIf x_btn_pro_12.Focused Then
            t_button = x_btn_pro_12
        ElseIf x_btn_pro_13.Focused Then
            t_button = x_btn_pro_13
        ElseIf x_btn_pro_14.Focused Then
            t_button = x_btn_pro_14
        ElseIf x_btn_pro_15.Focused Then
            t_button = x_btn_pro_15
        ElseIf x_btn_pro_16.Focused Then
            t_button = x_btn_pro_16
        ElseIf x_btn_pro_17.Focused Then
            t_button = x_btn_pro_17
        ElseIf x_btn_pro_18.Focused Then
            t_button = x_btn_pro_18
        ElseIf x_btn_pro_19.Focused Then
            t_button = x_btn_pro_19
        ElseIf x_btn_pro_20.Focused Then
            t_button = x_btn_pro_20
        ElseIf x_btn_pro_21.Focused Then
            t_button = x_btn_pro_21
        ElseIf x_btn_pro_22.Focused Then
            t_button = x_btn_pro_22
        ElseIf x_btn_pro_23.Focused Then
            t_button = x_btn_pro_23
        ElseIf x_btn_pro_24.Focused Then
            t_button = x_btn_pro_24
        ElseIf x_btn_pro_25.Focused Then
            t_button = x_btn_pro_25
        ElseIf x_btn_pro_26.Focused Then
            t_button = x_btn_pro_26
        ElseIf x_btn_pro_27.Focused Then
            t_button = x_btn_pro_27
        ElseIf x_btn_pro_28.Focused Then
            t_button = x_btn_pro_28
        ElseIf x_btn_pro_29.Focused Then
            t_button = x_btn_pro_29
        ElseIf x_btn_pro_30.Focused Then
            t_button = x_btn_pro_30
        ElseIf x_btn_pro_31.Focused Then
            t_button = x_btn_pro_31
        ElseIf x_btn_pro_32.Focused Then
            t_button = x_btn_pro_32
        ElseIf x_btn_pro_33.Focused Then
            t_button = x_btn_pro_33
        ElseIf x_btn_pro_34.Focused Then
            t_button = x_btn_pro_34
        ElseIf x_btn_pro_35.Focused Then
            t_button = x_btn_pro_35
        End If


        Dim t_extraprop As String = ""

        ' The price is read back from the Name text that doNext wrote, so it already includes the
        ' holiday 10% raise.
        Dim t_double As Double = CDbl(t_button.Name)

        ' A caption such as "Fries ($2.50)" is cut before " ($", which gives "Fries". Any other
        ' caption is used whole as the choice name.
        If t_button.Text.Contains("$") And t_button.Text.Contains(" ($") And t_button.Text.Contains(")") Then
            Try
                t_extraprop = t_button.Text.Substring(0, t_button.Text.IndexOf(" ($"))
            Catch ex As Exception

            End Try


        Else
            t_extraprop = t_button.Text
        End If


        Dim t_dto As New DTO.Popups.popupDTO
        t_dto.t_extraProperty = t_double
        t_dto.t_nameProperty = t_extraprop

        ' On holidays, when the business name contains a particular text, the parsed price is
        ' multiplied by 1.1 once more. For example, 2.2 becomes 2.42.
        If isHoliday = 1 Then
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("BLUEFERN") Then
                t_dto.t_extraProperty = t_double * 1.1
            End If
        End If

        ' allClicks.Count - 1 now points at this choice. The loop check below relies on that index
        ' to find the popup step just answered.
        allClicks.Add(t_dto)


        ' A new empty cart DTO replaces the previous one before doEngine runs.
        x_returnedCartDTO = New DTO.Product.cartDTO
        ' allpopups(i) is the popup step that goes with allClicks(i). When the step just answered
        ' has its loop flag set to 1, the list is rebuilt with that step inserted twice, so the
        ' same popup is asked again next. For example, [A, B, C] with B just answered becomes [A,
        ' B, B, C].
        If allpopups.Item(allClicks.Count - 1).t_loopProperty = 1 Then
            Dim t_allpopups_temp As New List(Of DTO.Popups.popupDTO)
            For index = 0 To allpopups.Count - 1
                Dim t_objTempPopup As New DTO.Popups.popupDTO
                t_objTempPopup.IDProperty = allpopups(index).IDProperty
                t_objTempPopup.t_extraProperty = allpopups(index).t_extraProperty
                t_objTempPopup.t_extraStringProperty = allpopups(index).t_extraStringProperty
                t_objTempPopup.t_nameProperty = allpopups(index).t_nameProperty
                t_objTempPopup.t_loopProperty = allpopups(index).t_loopProperty
                t_allpopups_temp.Add(t_objTempPopup)

                ' After the copy of the current step, the same object is added once more, and this
                ' makes the duplicate.
                If index = allClicks.Count - 1 Then
                    t_allpopups_temp.Add(t_objTempPopup)
                End If

            Next

            ' Copying each entry again gives the two duplicate positions separate objects, so
            ' changing one later does not change the other.
            allpopups = New List(Of DTO.Popups.popupDTO)
            For index = 0 To t_allpopups_temp.Count - 1
                Dim t_objTempPopup As New DTO.Popups.popupDTO
                t_objTempPopup.IDProperty = t_allpopups_temp(index).IDProperty
                t_objTempPopup.t_extraProperty = t_allpopups_temp(index).t_extraProperty
                t_objTempPopup.t_extraStringProperty = t_allpopups_temp(index).t_extraStringProperty
                t_objTempPopup.t_nameProperty = t_allpopups_temp(index).t_nameProperty
                t_objTempPopup.t_loopProperty = t_allpopups_temp(index).t_loopProperty
                allpopups.Add(t_objTempPopup)
            Next

        End If

        ' doEngine runs with the updated allClicks and allpopups to show the next step or finish.
        doEngine()


    End Sub
#End Region

End Class
