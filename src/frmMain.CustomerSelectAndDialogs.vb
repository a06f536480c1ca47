' Drives the customer search modal and related dialogs on the main form: on-screen keyboard
' buttons build the search text and rerun the search, and save or double-click takes the selected
' row as the customer before hiding the modal. Each touch handler first checks barcodeFlag; when
' it is 1, the touch is not acted on and only enterKeyPressed decides whether showBarcodeError
' runs. hideThenShow maps an index to a dialog form and shows it modally while the first matching
' open panel is disabled, moved off-screen or hidden, then restored. checkStatus_Printing polls
' forever, every five seconds handing checkPrinterStatus to the UI thread through
' openMeLogin_Printing.
Imports JALRATIX.Common, JALRATIX.DTO.Product
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variables & Constants"

#End Region

#Region "Main Form Functions"
#Region "Customer Modal"

    ''' <summary>
    ''' Shared handler for every key of the customer search keyboard. The button's Text picks the
    ''' action: "A" to "Z" and "0" to "9" append that character, "SPACE" appends one space,
    ''' "&amp;Backspace" drops the last character, and any other text leaves the search box
    ''' unchanged. The search still reruns in every case. Assigning t_search_customer.Text also
    ''' raises t_search_TextChanged, which runs btnSearch_customer_Click on its own whenever the
    ''' trimmed text is non-empty.
    ''' </summary>
    Private Sub customer_KeyboardClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles customer_Button1.Click, customer_Button31.Click, customer_Button32.Click, customer_Button33.Click, customer_Button34.Click, customer_Button35.Click, customer_Button36.Click, customer_Button37.Click, customer_Button38.Click, customer_Button39.Click, customer_Button28.Click, customer_Button27.Click, customer_Button25.Click, customer_Button13.Click, customer_Button26.Click, customer_Button12.Click, customer_Button3.Click, customer_Button14.Click, customer_Button17.Click, customer_Button11.Click, customer_Button4.Click, customer_Button15.Click, customer_Button18.Click, customer_Button10.Click, customer_Button5.Click, customer_Button16.Click, customer_Button19.Click, customer_Button9.Click, customer_Button6.Click, customer_Button24.Click, customer_Button20.Click, customer_Button8.Click, customer_Button7.Click, customer_Button23.Click, customer_Button21.Click, customer_Button22.Click, customer_Button40.Click, customer_Button41.Click
        ' In scanner mode the touch is discarded so it cannot mix with scanned input.
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            ' The cast holds because every control in the Handles list is a customer_Button.
            Dim Send As Button = CType(sender, Button) 'If selected from the touchscreen keyboard
            If Send.Text = "A" Then
                t_search_customer.Text = t_search_customer.Text & "A"
            ElseIf Send.Text = "B" Then
                t_search_customer.Text = t_search_customer.Text & "B"
            ElseIf Send.Text = "C" Then
                t_search_customer.Text = t_search_customer.Text & "C"
            ElseIf Send.Text = "D" Then
                t_search_customer.Text = t_search_customer.Text & "D"
            ElseIf Send.Text = "E" Then
                t_search_customer.Text = t_search_customer.Text & "E"
            ElseIf Send.Text = "F" Then
                t_search_customer.Text = t_search_customer.Text & "F"
            ElseIf Send.Text = "G" Then
                t_search_customer.Text = t_search_customer.Text & "G"
            ElseIf Send.Text = "H" Then
                t_search_customer.Text = t_search_customer.Text & "H"
            ElseIf Send.Text = "I" Then
                t_search_customer.Text = t_search_customer.Text & "I"
            ElseIf Send.Text = "J" Then
                t_search_customer.Text = t_search_customer.Text & "J"
            ElseIf Send.Text = "K" Then
                t_search_customer.Text = t_search_customer.Text & "K"
            ElseIf Send.Text = "L" Then
                t_search_customer.Text = t_search_customer.Text & "L"
            ElseIf Send.Text = "M" Then
                t_search_customer.Text = t_search_customer.Text & "M"
            ElseIf Send.Text = "N" Then
                t_search_customer.Text = t_search_customer.Text & "N"
            ElseIf Send.Text = "O" Then
                t_search_customer.Text = t_search_customer.Text & "O"
            ElseIf Send.Text = "P" Then
                t_search_customer.Text = t_search_customer.Text & "P"
            ElseIf Send.Text = "Q" Then
                t_search_customer.Text = t_search_customer.Text & "Q"
            ElseIf Send.Text = "R" Then
                t_search_customer.Text = t_search_customer.Text & "R"
            ElseIf Send.Text = "S" Then
                t_search_customer.Text = t_search_customer.Text & "S"
            ElseIf Send.Text = "T" Then
                t_search_customer.Text = t_search_customer.Text & "T"
            ElseIf Send.Text = "U" Then
                t_search_customer.Text = t_search_customer.Text & "U"
            ElseIf Send.Text = "V" Then
                t_search_customer.Text = t_search_customer.Text & "V"
            ElseIf Send.Text = "W" Then
                t_search_customer.Text = t_search_customer.Text & "W"
            ElseIf Send.Text = "X" Then
                t_search_customer.Text = t_search_customer.Text & "X"
            ElseIf Send.Text = "Y" Then
                t_search_customer.Text = t_search_customer.Text & "Y"
            ElseIf Send.Text = "Z" Then
                t_search_customer.Text = t_search_customer.Text & "Z"
            ElseIf Send.Text = "0" Then
                t_search_customer.Text = t_search_customer.Text & "0"
            ElseIf Send.Text = "1" Then
                t_search_customer.Text = t_search_customer.Text & "1"
            ElseIf Send.Text = "2" Then
                t_search_customer.Text = t_search_customer.Text & "2"
            ElseIf Send.Text = "3" Then
                t_search_customer.Text = t_search_customer.Text & "3"
            ElseIf Send.Text = "4" Then
                t_search_customer.Text = t_search_customer.Text & "4"
            ElseIf Send.Text = "5" Then
                t_search_customer.Text = t_search_customer.Text & "5"
            ElseIf Send.Text = "6" Then
                t_search_customer.Text = t_search_customer.Text & "6"
            ElseIf Send.Text = "7" Then
                t_search_customer.Text = t_search_customer.Text & "7"
            ElseIf Send.Text = "8" Then
                t_search_customer.Text = t_search_customer.Text & "8"
            ElseIf Send.Text = "9" Then
                t_search_customer.Text = t_search_customer.Text & "9"
            ElseIf Send.Text = "SPACE" Then
                t_search_customer.Text = t_search_customer.Text & " "
            ElseIf Send.Text = "&Backspace" Then
                If t_search_customer.Text <> "" Then
                    t_search_customer.Text = t_search_customer.Text.Substring(0, t_search_customer.Text.Length - 1)
                End If
            End If

            ' The search reruns after every key, backspace included. For example, "AB" followed by
            ' backspace becomes "A" and is searched as "A".
            btnSearch_customer_Click(sender, e)

        End If
    End Sub

    ''' <summary>
    ''' Text that is empty or only spaces does not start a search, and any exception from the search
    ''' is swallowed so typing is never interrupted.
    ''' </summary>
    Private Sub t_search_TextChanged(sender As System.Object, e As System.EventArgs) Handles t_search_customer.TextChanged
        Try
            If t_search_customer.Text.Trim.Length > 0 Then
                btnSearch_customer_Click(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Outside scanner mode, tapping the search box calls doVisibleCustomer.
    ''' </summary>
    Private Sub t_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_search_customer.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else
            doVisibleCustomer()

        End If
    End Sub

    ''' <summary>
    ''' A double-click on a result does the same as pressing save, passing the same sender and
    ''' arguments through.
    ''' </summary>
    Private Sub dgSearchResults_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgSearchResults.DoubleClick
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else
            btnSave_customer_Click(sender, e)

        End If
    End Sub

    Private Sub btnSave_customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_customer.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            ' IndexOf returns -1 when there is no current row, and the guard only checks
            ' CurrentRow. The customer key itself is read from the first cell of the first
            ' selected row.
            If dgSearchResults.Rows.IndexOf(dgSearchResults.CurrentRow) > -1 Then
                populateCustomer("", dgSearchResults.SelectedRows(0).Cells(0).Value)
                ' Usuals are offered only while the cart is empty, so items already in an order
                ' are not joined by suggestions.
                If cartDTO.Count = 0 Then

                    popupUsuals(dgSearchResults.SelectedRows(0).Cells(0).Value)

                End If
            End If

            ' The modal is hidden whether or not a customer was picked.
            doHideCustomer()
        End If
    End Sub

    ''' <summary>
    ''' The add-customer screen is loaded before the search modal is hidden. xPanel_Main is left
    ''' disabled when this handler returns.
    ''' </summary>
    Private Sub btnAddNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewCustomer.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            doLoadAddCustomer()
            doHideCustomer()

            xPanel_Main.Enabled = False

        End If
    End Sub

    Private Sub btnCancel_customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_customer.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            doHideCustomer()
        End If
    End Sub

    ''' <summary>
    ''' Shows one dialog modally, chosen by index: 0 gives frmError, 1 frmInformation, 4 frmSearch,
    ''' 5 frmMaintainProduts, 6 frmFree, 8 frmAwayLogs, 10 frmSelectSubProduct, 12 to 18
    ''' frmTableBooked through frmCalculator, and every other index, such as 2, 3 or 99, gives
    ''' frmInformation. For example, 16 shows frmModifyLine.
    ''' </summary>
    Sub hideThenShow(ByVal theIndex As Integer)
        ' The new Form built here is replaced by an existing form in every branch below.
        Dim screenField_ As New System.Windows.Forms.Form

        If theIndex = 0 Then
            screenField_ = frmError
        ElseIf theIndex = 1 Then
            screenField_ = frmInformation
        ElseIf theIndex = 4 Then
            screenField_ = frmSearch
        ElseIf theIndex = 5 Then
            screenField_ = frmMaintainProduts
        ElseIf theIndex = 6 Then
            screenField_ = frmFree
        ElseIf theIndex = 8 Then
            screenField_ = frmAwayLogs
        ElseIf theIndex = 10 Then
            screenField_ = frmSelectSubProduct
        ElseIf theIndex = 12 Then
            screenField_ = frmTableBooked
        ElseIf theIndex = 13 Then
            screenField_ = frmGiftVouchers
        ElseIf theIndex = 14 Then
            screenField_ = frmTips
        ElseIf theIndex = 15 Then
            screenField_ = frmDiscountTable
        ElseIf theIndex = 16 Then
            screenField_ = frmModifyLine
        ElseIf theIndex = 17 Then
            screenField_ = frmNumberOfPeople
        ElseIf theIndex = 18 Then
            screenField_ = frmCalculator
        Else

            screenField_ = frmInformation

        End If

        ' Panels count as open when they sit at their on-screen position. The first match in this
        ' chain wins, and it is disabled, moved to (5000, 5000) or hidden while the dialog is up,
        ' then put back after ShowDialog returns.
        If xPanel_Main.Visible Then
            xPanel_Main.Enabled = False
            screenField_.ShowDialog()
            xPanel_Main.Enabled = True
        ElseIf xPanel_TableOptions.Location = New Point(15, 20) Then
            xPanel_TableOptions.Enabled = False
            screenField_.ShowDialog()
            xPanel_TableOptions.Enabled = True
        ElseIf xPanel_popup.Location = New Point(147, 68) Then
            xPanel_popup.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_popup.Location = New Point(147, 68)
        ElseIf xPanel_Change.Location = New Point((screenSize / 2) - 235, 275) Then
            xPanel_Change.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Change.Location = New Point((screenSize / 2) - 235, 275)
        ElseIf xPanel_covers.Location = New Point(Panel3.Location.X, Panel3.Location.Y) Then
            xPanel_covers.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_covers.Location = New Point(Panel3.Location.X, Panel3.Location.Y)
        ElseIf xPanel_Customer.Location = New Point(147, 68) Then
            xPanel_Customer.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Customer.Location = New Point(147, 68)
        ElseIf xPanel_Customize.Location = New Point(147, 68) Then
            xPanel_Customize.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Customize.Location = New Point(147, 68)
        ElseIf xPanel_Delivery.Location = New Point(147, 68) Then
            xPanel_Delivery.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Delivery.Location = New Point(147, 68)
        ElseIf xPanel_Floor.Visible = True Then
            panelToHideFloor.Size = New Size(xPanel_Floor.Width, xPanel_Floor.Height)
            xPanel_Floor.Visible = False
            screenField_.ShowDialog()
            doLoadFloorMap()

        ElseIf xPanel_Login.Location = New Point((screenSize / 2) - 408, 63) Then
            xPanel_Login.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Login.Location = New Point((screenSize / 2) - 408, 63)
        ElseIf xPanel_PayTable.Location = New Point(15, 20) Then
            xPanel_PayTable.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_PayTable.Location = New Point(15, 20)
        ElseIf xPanel_Split.Location = New Point((screenSize / 2) - 408, 43) Then
            xPanel_Split.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Split.Location = New Point((screenSize / 2) - 408, 43)
        ElseIf xPanel_TableOptions.Location = New Point(15, 20) Then
            xPanel_TableOptions.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_TableOptions.Location = New Point(15, 20)
        ElseIf xPanel_Tap.Location = New Point((screenSize / 2) - 408, 63) Then
            xPanel_Tap.Location = New Point(5000, 5000)
            screenField_.ShowDialog()
            xPanel_Tap.Location = New Point((screenSize / 2) - 408, 63)
        Else

            ' When no panel matches, the dialog is shown with nothing disabled or moved.
            screenField_.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Outside scanner mode, the help button does nothing.
    ''' </summary>
    Private Sub btnHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp2.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The takeaway floor plan opens at (147, 68) as a modal dialog. xPanel_Main is disabled until
    ''' that dialog closes, because ShowDialog blocks until then.
    ''' </summary>
    Private Sub btnPayTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayTake.Click
        If barcodeFlag = 1 Then 'if barcode scanner
            If enterKeyPressed() = 1 Then

                showBarcodeError()
            End If
        Else

            xPanel_Main.Enabled = False
            floorPlanTakeaway.Location = New Point(147, 68)
            floorPlanTakeaway.ShowDialog()
            xPanel_Main.Enabled = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' This loop never returns, so it must run on its own thread. The string "5000" is converted to
    ''' 5000 milliseconds, making each printer check about five seconds apart plus the check's own
    ''' time.
    ''' </summary>
    Public Sub checkStatus_Printing()
        While (True)
            Threading.Thread.Sleep("5000")
            openMeLogin_Printing()

        End While
    End Sub

    ''' <summary>
    ''' Delegate matching openMeLogin_Printing's signature, so Invoke can call it back on the UI
    ''' thread.
    ''' </summary>
    Delegate Sub delOpenMeLogin_Printing()
    Public Sub openMeLogin_Printing()
        Try

            ' When called from the polling thread, Invoke reruns this same method on the UI thread
            ' and blocks the caller until it finishes. As a result, checkPrinterStatus only ever
            ' runs on the UI thread. Any exception, including one thrown by Invoke, is swallowed
            ' so the polling loop keeps going.
            If Me.InvokeRequired Then
                Me.Invoke(New delOpenMeLogin_Printing(AddressOf openMeLogin_Printing))
            Else

                checkPrinterStatus()

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
