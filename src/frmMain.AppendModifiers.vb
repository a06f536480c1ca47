' Runs the append panel of the main form, where extra items are attached to one cart line, plus
' three main-floor buttons that open the recall, till report and till expense screens.
' doLoadAppend disables the main panel, moves the append panel into view and calls
' doRefreshAppend, which fills 61 buttons from the cached append list for the chosen level. Each
' append button click adds its text, prefixed by the mode picked with the Extra, Take Out,
' Allergy, Only or Side buttons, to appendItem and its cost to appendCost. doHideAppend then
' writes that text and cost into the cart line at theIndexForAppend and moves the panel away.
' Every click handler checks barcodeFlag first; when it is 1 the click goes to enterKeyPressed
' instead of its own action.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports JALRATIX.ENUM.PROPERTY
Imports JALRATIX.DTO.Product
Imports System.Data.SqlClient


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "DECLARATION"

#Region "Floor Main Button"
    ''' <summary>
    ''' When barcodeFlag is 1 the click is handled as the end of a barcode entry: enterKeyPressed
    ''' runs and a result of 1 shows the barcode error. Only when barcodeFlag is not 1 is
    ''' comingFromRecall set to 1 before doLoadRecall runs.
    ''' </summary>
    Private Sub btnReCallOrder_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCallOrder_Main.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            comingFromRecall = 1
            doLoadRecall()
        End If
    End Sub

    ''' <summary>
    ''' Same barcode check as the recall button; otherwise comingFromTillReport is set to 1 before
    ''' doLoadTillReport runs.
    ''' </summary>
    Private Sub btnTillReport_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTillReport_Main.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            comingFromTillReport = 1
            doLoadTillReport()
        End If
    End Sub


    ''' <summary>
    ''' Same barcode check as the recall button; otherwise comingFromTillExpenses is set to 1 before
    ''' doLoadTillExpenses runs.
    ''' </summary>
    Private Sub btnTillExpenses_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTillExpenses_Main.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else

            comingFromTillExpenses = 1
            doLoadTillExpenses()
        End If
    End Sub

#End Region

#Region "APPEND"

    ''' <summary>
    ''' Opens the append panel. The mode set to 1 here does not last, because doRefreshAppend sets
    ''' isSelectedAppend back to 0, so a freshly opened panel starts in plain mode with the Extra
    ''' and Take Out borders cleared.
    ''' </summary>
    Public Sub doLoadAppend()
        Me.isSelectedAppend = 1
        ' The main panel stays disabled while the append panel is open; doHideAppend enables it
        ' again.
        Me.xPanel_Main.Enabled = False
        ' The shown code shows and hides the panel by position only: (147, 68) puts it over the
        ' form and doHideAppend moves it off screen to (5000, 5000).
        Me.xPanel_Append.Location = New Point(147, 68)
        doRefreshAppend()
    End Sub

    ''' <summary>
    ''' Commits the collected append text and cost to the cart line at theIndexForAppend, then
    ''' closes the panel. The main panel is re-enabled and the append panel moved off screen in
    ''' every case, whether or not anything was collected and whether or not the cart update throws.
    ''' </summary>
    Public Sub doHideAppend()
        ' With nothing collected, or only blanks, the cart is left untouched and the method only
        ' closes the panel.
        If appendItem.Trim <> "" Then
            Try
                ' Each append goes on its own line under the product text. For example, product
                ' "Burger" with appendItem "EX: Cheese" becomes "Burger", a line break, then "EX:
                ' Cheese".
                cartDTO(theIndexForAppend).t_productProperty = cartDTO(theIndexForAppend).t_productProperty & vbNewLine & appendItem
                ' The append cost is added on top of the current selling price, so a price of 8.00
                ' with appendCost 1.50 becomes 9.50.
                cartDTO(theIndexForAppend).t_sellingPriceProperty = cartDTO(theIndexForAppend).t_sellingPriceProperty + appendCost
                ' Passes the updated product text, the quantity, the new price as a string, the
                ' category and, separately, only the append cost as a Double.
                addFromUpdateCartForAppend(cartDTO(theIndexForAppend).t_productProperty, cartDTO(theIndexForAppend).t_qtyProperty, CStr(cartDTO(theIndexForAppend).t_sellingPriceProperty), cartDTO(theIndexForAppend).t_itemCategoryProperty, CDbl(appendCost))
                ' VB And does not short-circuit, so all three tests are evaluated. doPromotion
                ' runs only when the cart has lines, customerID is above 1001 and the line
                ' quantity converts to an integer above 1. A quantity that cannot be converted
                ' throws, and the Catch below takes it.
                If cartDTO.Count > 0 And customerID > 1001 And CInt(cartDTO(theIndexForAppend).t_qtyProperty) > 1 Then
                    doPromotion()
                End If
            Catch ex As Exception

            End Try
        End If
        Me.xPanel_Main.Enabled = True
        Me.xPanel_Append.Location = New Point(5000, 5000)
    End Sub

    ''' <summary>
    ''' Rebuilds the 61 append buttons for the current level from the cached append list. Every
    ''' button is first reset to enabled, gray and empty, which also re-enables buttons disabled by
    ''' earlier picks. It is then shown with its entry's text, cost and colour, or hidden when the
    ''' entry is not marked for showing.
    ''' </summary>
    Public Sub doRefreshAppend()
        ' Only the Extra and Take Out borders are cleared here; the Allergy, Only and Side borders
        ' keep whatever the last mode click set.
        btnExtraAppend.FlatAppearance.BorderSize = 0
        btnTakeOutAppend.FlatAppearance.BorderSize = 0
        ' Resets the mode to plain, which adds the item's cost with no prefix when a button is
        ' picked.
        Me.isSelectedAppend = 0
        Dim DAOcache As New DAO.Cache.cacheDAOImpl()
        Dim listAppend As New List(Of appendDTO)
        ' Entries are read by list position, so the order returned by the cache decides which
        ' button each entry lands on.
        listAppend = DAOcache.getAllAppendsCache()
        ' Becomes 1 once any looked-at entry is marked for showing; it stays 0 when none is.
        Dim intCount As Integer = 0
        'Declare
        Dim mButtonAppend As New Button
        Dim mIndexLoop As Integer
        Dim mAddItem As Integer = 0
        'End Declare
        If levelSelectedAppend = 2 Then
            mAddItem = 61
        ElseIf levelSelectedAppend = 3 Then
            mAddItem = 122 '61 * (level - 1)
        ElseIf levelSelectedAppend = 4 Then
            mAddItem = 183
        ElseIf levelSelectedAppend = 5 Then
            mAddItem = 244
        ElseIf levelSelectedAppend = 6 Then
            mAddItem = 305
        ElseIf levelSelectedAppend = 7 Then
            mAddItem = 366
        End If
        ' The loop starts at 0, not at the offset, and ends at offset plus 60. At level 2 it runs
        ' 0 to 121: entries 0 to 60 go to the detached button, and entries 61 to 121 go to
        ' btn_append_pro_1 to btn_append_pro_61. The cached list must hold at least offset plus 61
        ' entries, or the List indexer throws ArgumentOutOfRangeException.
        For mIndexLoop = 0 To mAddItem + 60
            ' Position within the page picks the form button: loop index minus offset, plus one,
            ' is the button number.
            If mIndexLoop = mAddItem + 0 Then
                mButtonAppend = btn_append_pro_1
            ElseIf mIndexLoop = mAddItem + 1 Then
                mButtonAppend = btn_append_pro_2
            ElseIf mIndexLoop = mAddItem + 2 Then
                mButtonAppend = btn_append_pro_3
            ElseIf mIndexLoop = mAddItem + 3 Then
                mButtonAppend = btn_append_pro_4
            ElseIf mIndexLoop = mAddItem + 4 Then
                mButtonAppend = btn_append_pro_5
            ElseIf mIndexLoop = mAddItem + 5 Then
                mButtonAppend = btn_append_pro_6
            ElseIf mIndexLoop = mAddItem + 6 Then
                mButtonAppend = btn_append_pro_7
            ElseIf mIndexLoop = mAddItem + 7 Then
                mButtonAppend = btn_append_pro_8
            ElseIf mIndexLoop = mAddItem + 8 Then
                mButtonAppend = btn_append_pro_9
            ElseIf mIndexLoop = mAddItem + 9 Then
                mButtonAppend = btn_append_pro_10
            ElseIf mIndexLoop = mAddItem + 10 Then
                mButtonAppend = btn_append_pro_11
            ElseIf mIndexLoop = mAddItem + 11 Then
                mButtonAppend = btn_append_pro_12
            ElseIf mIndexLoop = mAddItem + 12 Then
                mButtonAppend = btn_append_pro_13
            ElseIf mIndexLoop = mAddItem + 13 Then
                mButtonAppend = btn_append_pro_14
            ElseIf mIndexLoop = mAddItem + 14 Then
                mButtonAppend = btn_append_pro_15
            ElseIf mIndexLoop = mAddItem + 15 Then
                mButtonAppend = btn_append_pro_16
            ElseIf mIndexLoop = mAddItem + 16 Then
                mButtonAppend = btn_append_pro_17
            ElseIf mIndexLoop = mAddItem + 17 Then
                mButtonAppend = btn_append_pro_18
            ElseIf mIndexLoop = mAddItem + 18 Then
                mButtonAppend = btn_append_pro_19
            ElseIf mIndexLoop = mAddItem + 19 Then
                mButtonAppend = btn_append_pro_20
            ElseIf mIndexLoop = mAddItem + 20 Then
                mButtonAppend = btn_append_pro_21
            ElseIf mIndexLoop = mAddItem + 21 Then
                mButtonAppend = btn_append_pro_22
            ElseIf mIndexLoop = mAddItem + 22 Then
                mButtonAppend = btn_append_pro_23
            ElseIf mIndexLoop = mAddItem + 23 Then
                mButtonAppend = btn_append_pro_24
            ElseIf mIndexLoop = mAddItem + 24 Then
                mButtonAppend = btn_append_pro_25
            ElseIf mIndexLoop = mAddItem + 25 Then
                mButtonAppend = btn_append_pro_26
            ElseIf mIndexLoop = mAddItem + 26 Then
                mButtonAppend = btn_append_pro_27
            ElseIf mIndexLoop = mAddItem + 27 Then
                mButtonAppend = btn_append_pro_28
            ElseIf mIndexLoop = mAddItem + 28 Then
                mButtonAppend = btn_append_pro_29
            ElseIf mIndexLoop = mAddItem + 29 Then
                mButtonAppend = btn_append_pro_30
            ElseIf mIndexLoop = mAddItem + 30 Then
                mButtonAppend = btn_append_pro_31
            ElseIf mIndexLoop = mAddItem + 31 Then
                mButtonAppend = btn_append_pro_32
            ElseIf mIndexLoop = mAddItem + 32 Then
                mButtonAppend = btn_append_pro_33
            ElseIf mIndexLoop = mAddItem + 33 Then
                mButtonAppend = btn_append_pro_34
            ElseIf mIndexLoop = mAddItem + 34 Then
                mButtonAppend = btn_append_pro_35
            ElseIf mIndexLoop = mAddItem + 35 Then
                mButtonAppend = btn_append_pro_36
            ElseIf mIndexLoop = mAddItem + 36 Then
                mButtonAppend = btn_append_pro_37
            ElseIf mIndexLoop = mAddItem + 37 Then
                mButtonAppend = btn_append_pro_38
            ElseIf mIndexLoop = mAddItem + 38 Then
                mButtonAppend = btn_append_pro_39
            ElseIf mIndexLoop = mAddItem + 39 Then
                mButtonAppend = btn_append_pro_40
            ElseIf mIndexLoop = mAddItem + 40 Then
                mButtonAppend = btn_append_pro_41
            ElseIf mIndexLoop = mAddItem + 41 Then
                mButtonAppend = btn_append_pro_42
            ElseIf mIndexLoop = mAddItem + 42 Then
                mButtonAppend = btn_append_pro_43
            ElseIf mIndexLoop = mAddItem + 43 Then
                mButtonAppend = btn_append_pro_44
            ElseIf mIndexLoop = mAddItem + 44 Then
                mButtonAppend = btn_append_pro_45
            ElseIf mIndexLoop = mAddItem + 45 Then
                mButtonAppend = btn_append_pro_46
            ElseIf mIndexLoop = mAddItem + 46 Then
                mButtonAppend = btn_append_pro_47
            ElseIf mIndexLoop = mAddItem + 47 Then
                mButtonAppend = btn_append_pro_48
            ElseIf mIndexLoop = mAddItem + 48 Then
                mButtonAppend = btn_append_pro_49
            ElseIf mIndexLoop = mAddItem + 49 Then
                mButtonAppend = btn_append_pro_50
            ElseIf mIndexLoop = mAddItem + 50 Then
                mButtonAppend = btn_append_pro_51
            ElseIf mIndexLoop = mAddItem + 51 Then
                mButtonAppend = btn_append_pro_52
            ElseIf mIndexLoop = mAddItem + 52 Then
                mButtonAppend = btn_append_pro_53
            ElseIf mIndexLoop = mAddItem + 53 Then
                mButtonAppend = btn_append_pro_54
            ElseIf mIndexLoop = mAddItem + 54 Then
                mButtonAppend = btn_append_pro_55
            ElseIf mIndexLoop = mAddItem + 55 Then
                mButtonAppend = btn_append_pro_56
            ElseIf mIndexLoop = mAddItem + 56 Then
                mButtonAppend = btn_append_pro_57
            ElseIf mIndexLoop = mAddItem + 57 Then
                mButtonAppend = btn_append_pro_58
            ElseIf mIndexLoop = mAddItem + 58 Then
                mButtonAppend = btn_append_pro_59
            ElseIf mIndexLoop = mAddItem + 59 Then
                mButtonAppend = btn_append_pro_60
            ElseIf mIndexLoop = mAddItem + 60 Then
                mButtonAppend = btn_append_pro_61
            End If
            ' Default state before the entry is checked; gray with empty text marks an unused
            ' slot.
            mButtonAppend.Enabled = True
            mButtonAppend.Text = ""
            mButtonAppend.BackColor = Color.Gray
            mButtonAppend.Visible = True
            ' Only entries whose show flag is 1 keep a visible button; any other value hides it.
            If listAppend(mIndexLoop).t_showProperty = 1 Then
                ' Set for entries below the offset too, so the empty-list message below appears
                ' only when no entry from 0 up to the end of this page is marked for showing.
                intCount = 1
                mButtonAppend.Visible = True
                mButtonAppend.Text = listAppend(mIndexLoop).t_itemProperty
                ' The control's Name is overwritten with the cost as text; the click handler reads
                ' it back with CDbl to get the price of the pick.
                mButtonAppend.Name = CStr(listAppend(mIndexLoop).t_costProperty)
                ' Colour codes 1 to 4 map to fixed RGB colours and 5 to olive; any other code
                ' falls back to gray.
                If listAppend(mIndexLoop).t_colorProperty = 1 Then
                    mButtonAppend.BackColor = Color.FromArgb(243, 73, 74)
                ElseIf listAppend(mIndexLoop).t_colorProperty = 2 Then
                    mButtonAppend.BackColor = Color.FromArgb(0, 173, 238)
                ElseIf listAppend(mIndexLoop).t_colorProperty = 3 Then
                    mButtonAppend.BackColor = Color.FromArgb(132, 196, 71)
                ElseIf listAppend(mIndexLoop).t_colorProperty = 4 Then
                    mButtonAppend.BackColor = Color.FromArgb(238, 178, 64)
                ElseIf listAppend(mIndexLoop).t_colorProperty = 5 Then
                    mButtonAppend.BackColor = Color.Olive
                Else
                    mButtonAppend.BackColor = Color.Gray
                End If
            Else
                ' Hidden slots cannot be clicked, so an entry with the show flag off can never be
                ' picked.
                mButtonAppend.Visible = False
            End If
        Next
        ' With no shown entry, an information message is shown and doHideAppend closes the panel.
        ' Any append text already collected is committed to the cart line at that point.
        If intCount = 0 Then
            lblInformation.Text = "You do not have any Append Items yet." & vbNewLine & "To add one, Select 'Manage Appends' from the Menu tab."
            doLoadInformation()
            doHideAppend()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all 61 append buttons. It adds the picked button's text to appendItem,
    ''' with a prefix set by isSelectedAppend, and adds to appendCost only in plain and Extra modes.
    ''' </summary>
    Private Sub btn_append_pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_append_pro_1.Click, btn_append_pro_10.Click, btn_append_pro_11.Click, btn_append_pro_12.Click, btn_append_pro_13.Click, btn_append_pro_14.Click, btn_append_pro_15.Click, btn_append_pro_16.Click, btn_append_pro_17.Click, btn_append_pro_18.Click, btn_append_pro_19.Click, btn_append_pro_2.Click, btn_append_pro_20.Click, btn_append_pro_21.Click, btn_append_pro_22.Click, btn_append_pro_23.Click, btn_append_pro_24.Click, btn_append_pro_25.Click, btn_append_pro_26.Click, btn_append_pro_27.Click, btn_append_pro_28.Click, btn_append_pro_29.Click, btn_append_pro_3.Click, btn_append_pro_30.Click, btn_append_pro_31.Click, btn_append_pro_32.Click, btn_append_pro_33.Click, btn_append_pro_34.Click, btn_append_pro_35.Click, btn_append_pro_36.Click, btn_append_pro_37.Click, btn_append_pro_38.Click, btn_append_pro_39.Click, btn_append_pro_4.Click, btn_append_pro_40.Click, btn_append_pro_41.Click, btn_append_pro_42.Click, btn_append_pro_43.Click, btn_append_pro_44.Click, btn_append_pro_45.Click, btn_append_pro_46.Click, btn_append_pro_47.Click, btn_append_pro_48.Click, btn_append_pro_49.Click, btn_append_pro_5.Click, btn_append_pro_50.Click, btn_append_pro_51.Click, btn_append_pro_52.Click, btn_append_pro_53.Click, btn_append_pro_54.Click, btn_append_pro_55.Click, btn_append_pro_56.Click, btn_append_pro_57.Click, btn_append_pro_58.Click, btn_append_pro_59.Click, btn_append_pro_6.Click, btn_append_pro_60.Click, btn_append_pro_61.Click, btn_append_pro_7.Click, btn_append_pro_8.Click, btn_append_pro_9.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            ' The pressed button is found by which one has focus. If no listed button is focused
            ' (after a dialog), it is the button that raised the click.
            Dim mButtonAppend As Button = CType(sender, Button)
            If btn_append_pro_1.Focused = True Then
                mButtonAppend = btn_append_pro_1
            ElseIf btn_append_pro_2.Focused = True Then
                mButtonAppend = btn_append_pro_2
            ElseIf btn_append_pro_3.Focused = True Then
                mButtonAppend = btn_append_pro_3
            ElseIf btn_append_pro_4.Focused = True Then
                mButtonAppend = btn_append_pro_4
            ElseIf btn_append_pro_5.Focused = True Then
                mButtonAppend = btn_append_pro_5
            ElseIf btn_append_pro_6.Focused = True Then
                mButtonAppend = btn_append_pro_6
            ElseIf btn_append_pro_7.Focused = True Then
                mButtonAppend = btn_append_pro_7
            ElseIf btn_append_pro_8.Focused = True Then
                mButtonAppend = btn_append_pro_8
            ElseIf btn_append_pro_9.Focused = True Then
                mButtonAppend = btn_append_pro_9
            ElseIf btn_append_pro_10.Focused = True Then
                mButtonAppend = btn_append_pro_10
            ElseIf btn_append_pro_11.Focused = True Then
                mButtonAppend = btn_append_pro_11
            ElseIf btn_append_pro_12.Focused = True Then
                mButtonAppend = btn_append_pro_12
            ElseIf btn_append_pro_13.Focused = True Then
                mButtonAppend = btn_append_pro_13
            ElseIf btn_append_pro_14.Focused = True Then
                mButtonAppend = btn_append_pro_14
            ElseIf btn_append_pro_15.Focused = True Then
                mButtonAppend = btn_append_pro_15
            ElseIf btn_append_pro_16.Focused = True Then
                mButtonAppend = btn_append_pro_16
            ElseIf btn_append_pro_17.Focused = True Then
                mButtonAppend = btn_append_pro_17
            ElseIf btn_append_pro_18.Focused = True Then
                mButtonAppend = btn_append_pro_18
            ElseIf btn_append_pro_19.Focused = True Then
                mButtonAppend = btn_append_pro_19
            ElseIf btn_append_pro_20.Focused = True Then
                mButtonAppend = btn_append_pro_20
            ElseIf btn_append_pro_21.Focused = True Then
                mButtonAppend = btn_append_pro_21
            ElseIf btn_append_pro_22.Focused = True Then
                mButtonAppend = btn_append_pro_22
            ElseIf btn_append_pro_23.Focused = True Then
                mButtonAppend = btn_append_pro_23
            ElseIf btn_append_pro_24.Focused = True Then
                mButtonAppend = btn_append_pro_24
            ElseIf btn_append_pro_25.Focused = True Then
                mButtonAppend = btn_append_pro_25
            ElseIf btn_append_pro_26.Focused = True Then
                mButtonAppend = btn_append_pro_26
            ElseIf btn_append_pro_27.Focused = True Then
                mButtonAppend = btn_append_pro_27
            ElseIf btn_append_pro_28.Focused = True Then
                mButtonAppend = btn_append_pro_28
            ElseIf btn_append_pro_29.Focused = True Then
                mButtonAppend = btn_append_pro_29
            ElseIf btn_append_pro_30.Focused = True Then
                mButtonAppend = btn_append_pro_30
            ElseIf btn_append_pro_31.Focused = True Then
                mButtonAppend = btn_append_pro_31
            ElseIf btn_append_pro_32.Focused = True Then
                mButtonAppend = btn_append_pro_32
            ElseIf btn_append_pro_33.Focused = True Then
                mButtonAppend = btn_append_pro_33
            ElseIf btn_append_pro_34.Focused = True Then
                mButtonAppend = btn_append_pro_34
            ElseIf btn_append_pro_35.Focused = True Then
                mButtonAppend = btn_append_pro_35
            ElseIf btn_append_pro_36.Focused = True Then
                mButtonAppend = btn_append_pro_36
            ElseIf btn_append_pro_37.Focused = True Then
                mButtonAppend = btn_append_pro_37
            ElseIf btn_append_pro_38.Focused = True Then
                mButtonAppend = btn_append_pro_38
            ElseIf btn_append_pro_39.Focused = True Then
                mButtonAppend = btn_append_pro_39
            ElseIf btn_append_pro_40.Focused = True Then
                mButtonAppend = btn_append_pro_40
            ElseIf btn_append_pro_41.Focused = True Then
                mButtonAppend = btn_append_pro_41
            ElseIf btn_append_pro_42.Focused = True Then
                mButtonAppend = btn_append_pro_42
            ElseIf btn_append_pro_43.Focused = True Then
                mButtonAppend = btn_append_pro_43
            ElseIf btn_append_pro_44.Focused = True Then
                mButtonAppend = btn_append_pro_44
            ElseIf btn_append_pro_45.Focused = True Then
                mButtonAppend = btn_append_pro_45
            ElseIf btn_append_pro_46.Focused = True Then
                mButtonAppend = btn_append_pro_46
            ElseIf btn_append_pro_47.Focused = True Then
                mButtonAppend = btn_append_pro_47
            ElseIf btn_append_pro_48.Focused = True Then
                mButtonAppend = btn_append_pro_48
            ElseIf btn_append_pro_49.Focused = True Then
                mButtonAppend = btn_append_pro_49
            ElseIf btn_append_pro_50.Focused = True Then
                mButtonAppend = btn_append_pro_50
            ElseIf btn_append_pro_51.Focused = True Then
                mButtonAppend = btn_append_pro_51
            ElseIf btn_append_pro_52.Focused = True Then
                mButtonAppend = btn_append_pro_52
            ElseIf btn_append_pro_53.Focused = True Then
                mButtonAppend = btn_append_pro_53
            ElseIf btn_append_pro_54.Focused = True Then
                mButtonAppend = btn_append_pro_54
            ElseIf btn_append_pro_55.Focused = True Then
                mButtonAppend = btn_append_pro_55
            ElseIf btn_append_pro_56.Focused = True Then
                mButtonAppend = btn_append_pro_56
            ElseIf btn_append_pro_57.Focused = True Then
                mButtonAppend = btn_append_pro_57
            ElseIf btn_append_pro_58.Focused = True Then
                mButtonAppend = btn_append_pro_58
            ElseIf btn_append_pro_59.Focused = True Then
                mButtonAppend = btn_append_pro_59
            ElseIf btn_append_pro_60.Focused = True Then
                mButtonAppend = btn_append_pro_60
            ElseIf btn_append_pro_61.Focused = True Then
                mButtonAppend = btn_append_pro_61
            End If
            ' Disabling the picked button stops the same entry from being added twice until the
            ' next doRefreshAppend re-enables every button.
            mButtonAppend.Enabled = False
            ' The first pick starts the text with no leading line break; later picks are joined
            ' with a line break, giving one append per line.
            If appendItem = "" Then
                ' Modes 0 (plain) and 1 (EX:) add the button's cost, while 2 (NO:), 3 (ALG:), 4
                ' (ONLY:) and 5 (ON SIDE:) add nothing. Any other mode value leaves appendItem and
                ' appendCost unchanged.
                If Me.isSelectedAppend = 0 Then
                    appendItem = mButtonAppend.Text
                    appendCost = CDbl(mButtonAppend.Name)
                ElseIf Me.isSelectedAppend = 1 Then
                    appendItem = "EX: " & mButtonAppend.Text
                    appendCost = CDbl(mButtonAppend.Name)
                ElseIf Me.isSelectedAppend = 2 Then
                    appendItem = "NO: " & mButtonAppend.Text
                    appendCost = 0
                ElseIf Me.isSelectedAppend = 3 Then
                    appendItem = "ALG: " & mButtonAppend.Text
                    appendCost = 0
                ElseIf Me.isSelectedAppend = 4 Then
                    appendItem = "ONLY: " & mButtonAppend.Text
                    appendCost = 0
                ElseIf Me.isSelectedAppend = 5 Then
                    appendItem = "ON SIDE: " & mButtonAppend.Text
                    appendCost = 0
                End If
            Else
                ' For example, after "EX: Cheese" at 1.50, picking Onion in Take Out mode gives
                ' "EX: Cheese", a line break, "NO: Onion", and appendCost stays 1.50.
                If Me.isSelectedAppend = 0 Then
                    appendItem = appendItem & vbNewLine & mButtonAppend.Text
                    appendCost = appendCost + CDbl(mButtonAppend.Name)
                ElseIf Me.isSelectedAppend = 1 Then
                    appendItem = appendItem & vbNewLine & "EX: " & mButtonAppend.Text
                    appendCost = appendCost + CDbl(mButtonAppend.Name)
                ElseIf Me.isSelectedAppend = 2 Then
                    appendItem = appendItem & vbNewLine & "NO: " & mButtonAppend.Text
                    appendCost = appendCost + 0
                ElseIf Me.isSelectedAppend = 3 Then
                    appendItem = appendItem & vbNewLine & "ALG: " & mButtonAppend.Text
                    appendCost = appendCost + 0
                ElseIf Me.isSelectedAppend = 4 Then
                    appendItem = appendItem & vbNewLine & "ONLY: " & mButtonAppend.Text
                    appendCost = appendCost + 0
                ElseIf Me.isSelectedAppend = 5 Then
                    appendItem = appendItem & vbNewLine & "ON SIDE: " & mButtonAppend.Text
                    appendCost = appendCost + 0
                End If
            End If
        End If
    End Sub

#End Region

#Region "EXTRA"
    ''' <summary>
    ''' Switches picks to Extra mode (1), which prefixes "EX: " and charges the item's cost. The
    ''' border highlights only this mode button and clears the other four, so the borders work like
    ''' a radio group.
    ''' </summary>
    Private Sub btnExtra_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtraAppend.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            Me.isSelectedAppend = 1
            btnExtraAppend.FlatAppearance.BorderSize = 1
            btnTakeOutAppend.FlatAppearance.BorderSize = 0
            btnAllergyAppend.FlatAppearance.BorderSize = 0
            btnOnlyAppend.FlatAppearance.BorderSize = 0
            btnSideAppend.FlatAppearance.BorderSize = 0
        End If
    End Sub
#End Region

#Region "TAKE OUT"
    ''' <summary>
    ''' Switches picks to Take Out mode (2): prefix "NO: " with no charge. Only this button gets the
    ''' border.
    ''' </summary>
    Private Sub btnTakeOut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTakeOutAppend.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            Me.isSelectedAppend = 2
            btnTakeOutAppend.FlatAppearance.BorderSize = 1
            btnExtraAppend.FlatAppearance.BorderSize = 0
            btnAllergyAppend.FlatAppearance.BorderSize = 0
            btnOnlyAppend.FlatAppearance.BorderSize = 0
            btnSideAppend.FlatAppearance.BorderSize = 0
        End If
    End Sub

#End Region

#Region "ALLERGY"
    ''' <summary>
    ''' Switches picks to Allergy mode (3): prefix "ALG: " with no charge. Only this button gets the
    ''' border.
    ''' </summary>
    Private Sub btnAllergy_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllergyAppend.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else

            Me.isSelectedAppend = 3
            btnTakeOutAppend.FlatAppearance.BorderSize = 0
            btnExtraAppend.FlatAppearance.BorderSize = 0
            btnAllergyAppend.FlatAppearance.BorderSize = 1
            btnOnlyAppend.FlatAppearance.BorderSize = 0
            btnSideAppend.FlatAppearance.BorderSize = 0
        End If
    End Sub

#End Region

#Region "ONlY"
    ''' <summary>
    ''' Switches picks to Only mode (4): prefix "ONLY: " with no charge. Only this button gets the
    ''' border.
    ''' </summary>
    Private Sub btnOnly_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlyAppend.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            Me.isSelectedAppend = 4
            btnTakeOutAppend.FlatAppearance.BorderSize = 0
            btnExtraAppend.FlatAppearance.BorderSize = 0
            btnAllergyAppend.FlatAppearance.BorderSize = 0
            btnOnlyAppend.FlatAppearance.BorderSize = 1
            btnSideAppend.FlatAppearance.BorderSize = 0
        End If
    End Sub

#End Region

#Region "SIDE"
    ''' <summary>
    ''' Switches picks to Side mode (5): prefix "ON SIDE: " with no charge. Only this button gets
    ''' the border.
    ''' </summary>
    Private Sub btnSideAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSideAppend.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            Me.isSelectedAppend = 5
            btnTakeOutAppend.FlatAppearance.BorderSize = 0
            btnExtraAppend.FlatAppearance.BorderSize = 0
            btnAllergyAppend.FlatAppearance.BorderSize = 0
            btnOnlyAppend.FlatAppearance.BorderSize = 0
            btnSideAppend.FlatAppearance.BorderSize = 1
        End If
    End Sub
#End Region

#Region "CHILD LEVEL"

    ''' <summary>
    ''' Selects level 1, whose page offset is 0, so the buttons show cached entries 0 to 60. Gray
    ''' marks the chosen level and dark gray the other six.
    ''' </summary>
    Private Sub btn1Append_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1Append.Click
        If barcodeFlag = 1 Then
            Dim intResult As Integer = enterKeyPressed()
            If intResult = 1 Then
                showBarcodeError()
            End If
        Else
            Me.levelSelectedAppend = 1
            btn1Append.BackColor = Color.Gray
            btn2Append.BackColor = Color.FromArgb(64, 64, 64)
            btn3Append.BackColor = Color.FromArgb(64, 64, 64)
            btn4Append.BackColor = Color.FromArgb(64, 64, 64)
            btn5Append.BackColor = Color.FromArgb(64, 64, 64)
            btn6Append.BackColor = Color.FromArgb(64, 64, 64)
            btn7Append.BackColor = Color.FromArgb(64, 64, 64)
            ' Rebuilding the grid re-enables every button and resets the mode to plain. Any text
            ' and cost already collected in appendItem and appendCost are kept.
            doRefreshAppend()
        End If
    End Sub

#End Region

#End Region

End Class
