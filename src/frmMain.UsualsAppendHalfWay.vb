' Main-screen button handlers for the customer account dialog, the customer's usuals, delivery,
' barcode search, POS settings, appending to a cart line and printing a partial order. Each
' handler first checks barcodeFlag; while it is 1 the click is ignored, and a barcode error is
' shown only when enterKeyPressed() returns 1. The handlers share form state such as
' frmMain.customerID, cartDTO and the shared usualID and appendCost, which are set before the
' matching doLoad... panel is opened. The partial-order print skips marker rows in the cart,
' groups the remaining items by printer slot using the product printer cache, and sends one merged
' ticket per slot through Common.doPrint.
Imports JALRATIX.DTO.Product
Imports JALRATIX.DAO.Product
Imports JALRATIX.DTO.Printing
Imports JALRATIX.Common
Imports System.Threading
Imports JALRATIX.DAO.Cache
Imports JALRATIX.DTO.Customer
Imports JALRATIX.DAO.Customer
Imports JALRATIX.DTO.Customer.Rewards

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 by popupUsuals; nothing else in this part of the class reads it.
    ''' </summary>
    Private isUsual As Integer
    ''' <summary>
    ''' Public so that code running while the account dialog is open can set it to 1, which makes
    ''' the statement handler open the invoice search afterwards.
    ''' </summary>
    Public showInvoicesNow As Integer
    ''' <summary>
    ''' Shared selected-usual id, cleared to 0 before the usual selection panel is loaded.
    ''' </summary>
    Public Shared usualID As Integer
    ''' <summary>
    ''' Set to 5 just before doLoadSearch when invoices are to be shown after the account dialog.
    ''' </summary>
    Public isOrder As Integer
    ''' <summary>
    ''' Customer whose usuals are being chosen; stored here because doLoadSelectUsual takes no
    ''' arguments.
    ''' </summary>
    Private customerID_SelectUsual As Integer

    ''' <summary>
    ''' Opens the account dialog for the current customer, then refreshes both account buttons from
    ''' the stored credit balance, and may open the invoice search.
    ''' </summary>
    Private Sub lnkCustomerStatement_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCustomerStatement.LinkClicked

        ' Same barcode guard as the other handlers: a click during a barcode scan does nothing,
        ' apart from an error when Enter was pressed.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' Cleared before the modal dialog so that only a request made during this dialog triggers
        ' the invoice search below.
        Me.showInvoicesNow = 0

        ' The dialog reads the customer from its own fields, so they must be set before
        ' ShowDialog.
        frmRechargeLoyaltyFrontend.customerID = frmMain.customerID
        frmRechargeLoyaltyFrontend.customerName = frmMain.customerName
        xPanel_Main.Visible = False
        frmRechargeLoyaltyFrontend.ShowDialog()
        Me.xPanel_Main.Visible = True

        Dim customerDAOImpl As New CustomerDAOImpl()
        ' Read again after the dialog closes, because recharges made in the dialog change the
        ' balance.
        Dim creditBalance As Double = customerDAOImpl.getTotalCreditRemaining(frmMain.customerID)
        ' Zero or more shows the currency value directly. A negative value is negated and a "-" is
        ' put in front, so the text does not depend on the culture's negative currency pattern;
        ' -12.5 becomes "Account ", a new line, then "-" and 12.5 in currency format.
        If creditBalance >= 0 Then
            Me.btnLoyalty.Enabled = True
            Me.btnLoyalty.Text = "Account" & vbCrLf & String.Format("{0:C}", creditBalance)

            Me.btnLoyalty_2.Enabled = True
            Me.btnLoyalty_2.Text = "Account" & vbCrLf & String.Format("{0:C}", creditBalance)
        Else
            Me.btnLoyalty.Enabled = True
            Me.btnLoyalty.Text = "Account " & vbCrLf & "-" & String.Format("{0:C}", creditBalance * -1)

            Me.btnLoyalty_2.Enabled = True
            Me.btnLoyalty_2.Text = "Account " & vbCrLf & "-" & String.Format("{0:C}", creditBalance * -1)
        End If

        ' Only true if something running during the dialog set showInvoicesNow to 1; the main
        ' panel is disabled while the search is open.
        If Me.showInvoicesNow = 1 Then
            Me.isOrder = 5
            Me.xPanel_Main.Enabled = False
            Me.doLoadSearch()
        End If

    End Sub

    ''' <summary>
    ''' Opens the usual selection panel for the customer only when at least one usual is stored for
    ''' them; otherwise it does nothing beyond resetting isUsual.
    ''' </summary>
    Public Sub popupUsuals(ByVal customerID As Integer)

        isUsual = 0

        'check if we have usuals ...
        Dim allUsuals As New List(Of usualDTO)
        Dim customerDAOImpl As New CustomerDAOImpl()
        allUsuals = customerDAOImpl.getAllUsuals(customerID)
        If allUsuals.Count > 0 Then
            ' Clears any earlier choice so the panel starts with no usual selected.
            usualID = 0
            Me.customerID_SelectUsual = customerID
            doLoadSelectUsual()
        End If

    End Sub

    Private Sub btnDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelivery.Click


        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' Delivery is not opened while the floor panel is showing.
        If Me.xPanel_Floor.Visible = True Then Exit Sub

        doLoadDelivery()

    End Sub
    Private Sub btnBarcodeSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBarcodeSearch.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        doLoadBarcodeSearch()

    End Sub

    Private Sub btnUpdatePOSFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

    End Sub
    Private Sub btnPOSSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPOSSettings.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If

        ' The floor panel is hidden while the modal options dialog is open and shown again after
        ' it closes.
        Me.xPanel_Floor.Visible = False
        frmOptions.ShowDialog()
        Me.xPanel_Floor.Visible = True
    End Sub

    ''' <summary>
    ''' Shared cost for the append panel, reset to 0 together with appendItem before each append.
    ''' </summary>
    Public Shared appendCost As Double


    ''' <summary>
    ''' Prepares appending text or cost to the selected cart line and opens the append panel.
    ''' </summary>
    Private Sub btnAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppend.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        Try

            ' Appending needs at least one cart entry; otherwise an information message is shown
            ' instead.
            If cartDTO.Count <= 0 Then

                Me.lblInformation.Text = "Please make sure that you have added at least 1 item to your Cart" & vbCrLf & "before appending."
                doLoadInformation()
                Exit Sub

            End If
            ' Stops when the grid has no current row.
            If dgCart.Rows.IndexOf(dgCart.CurrentRow) = -1 Then Exit Sub

            ' Column 8 holds the line's 1-based position, so a value of 3 gives cart index 2 for
            ' the append panel.
            theIndexForAppend = Me.dgCart.SelectedRows(0).Cells(8).Value - 1

            appendItem = ""
            appendCost = 0

            doLoadAppend()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Prints the items in the cart so far as a partial order, one ticket per configured kitchen
    ''' printer slot; for one business name it calls doWaste instead.
    ''' </summary>
    Private Sub btn_print_half_way_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print_half_way.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            Exit Sub
        End If


        ' Only works while the main panel is visible.
        If Me.xPanel_Main.Visible = False Then Exit Sub

        Dim isPonderosa As Integer = 0
        ' A business name containing both "SPROUT" and "GROCE" (case-insensitive) sets
        ' isPonderosa, which sends the click to doWaste.
        If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("SPROUT") Then
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("GROCE") Then
                isPonderosa = 1
            End If
        End If

        If isPonderosa = 0 Then
            'check if cart is still empty
            Dim cartEmpty As Integer = 0
            ' cartEmpty turns 1 at the first row that is not one of the listed marker rows, so a
            ' cart that holds only markers counts as empty.
            For i = 0 To cartDTO.Count - 1
                If cartDTO(i).t_productProperty = "***************" Or
                        cartDTO(i).t_productProperty = "****** ENTREE ******" Or
                        cartDTO(i).t_productProperty = "******* MAIN *******" Or
                        cartDTO(i).t_productProperty = "****** DESSERTS ******" Or
                        cartDTO(i).t_productProperty = "********* SHARE ********" Or
                        cartDTO(i).t_productProperty = "********* TA ********" Or
                        cartDTO(i).t_productProperty = "******* CONTINUE ******" Or
                        cartDTO(i).t_productProperty = "******* SIDES *******" Or
                        cartDTO(i).t_productProperty = "******* MTF *******" Or
                        cartDTO(i).t_productProperty = "******* HOLD *******" Or
                        cartDTO(i).t_productProperty = "******* TBC *******" Or
                        cartDTO(i).t_productProperty = "**** TBC Coffees ***" Or
                        cartDTO(i).t_productProperty = "**** No Entrees ****" Or
                        cartDTO(i).t_productProperty = "**** Hold Beverages ****" Or
                        cartDTO(i).t_productProperty = "****** Hold Kitchen ******" Or
                        cartDTO(i).t_productProperty = "*** Ignore Beverages ***" Or
                        cartDTO(i).t_productProperty = "**** Ignore Kitchen ****" Or
                        cartDTO(i).t_productProperty = "****** Hurry Please ******" Then

                Else
                    cartEmpty = 1
                    Exit For
                End If
            Next

            If cartEmpty = 0 Then
                Me.lblInformation.Text = "Your cart is empty!"
                doLoadInformation()
                Exit Sub
            End If

            Dim printOrderSmallDTO As New List(Of printOrderSmallDTO)
            Dim usualProductsDTO As New List(Of Integer)
            Dim cacheDAOImpl As New cacheDAOImpl()
            ' Slots 0 to 7 are processed in turn; the ticket list is rebuilt for each slot.
            For x = 0 To 7

                printOrderSmallDTO = New List(Of printOrderSmallDTO)
                usualProductsDTO = New List(Of Integer)

                For i = 0 To cartDTO.Count - 1

                    If cartDTO(i).t_productProperty = "***************" Or
                        cartDTO(i).t_productProperty = "****** ENTREE ******" Or
                        cartDTO(i).t_productProperty = "******* MAIN *******" Or
                        cartDTO(i).t_productProperty = "****** DESSERTS ******" Or
                        cartDTO(i).t_productProperty = "********* SHARE ********" Or
                        cartDTO(i).t_productProperty = "********* TA ********" Or
                        cartDTO(i).t_productProperty = "******* CONTINUE ******" Or
                        cartDTO(i).t_productProperty = "******* SIDES *******" Or
                        cartDTO(i).t_productProperty = "******* MTF *******" Or
                        cartDTO(i).t_productProperty = "******* HOLD *******" Or
                        cartDTO(i).t_productProperty = "******* TBC *******" Or
                        cartDTO(i).t_productProperty = "**** TBC Coffees ***" Or
                        cartDTO(i).t_productProperty = "**** No Entrees ****" Or
                        cartDTO(i).t_productProperty = "**** Hold Beverages ****" Or
                        cartDTO(i).t_productProperty = "****** Hold Kitchen ******" Or
                        cartDTO(i).t_productProperty = "*** Ignore Beverages ***" Or
                        cartDTO(i).t_productProperty = "**** Ignore Kitchen ****" Or
                        cartDTO(i).t_productProperty = "****** Hurry Please ******" Then

                    Else

                        ' The cache list gives one flag per printer slot for the product, and a
                        ' value of 1 at index x sends the item to slot x. It is fetched again for
                        ' every item on every slot.
                        usualProductsDTO = cacheDAOImpl.getProductPrinterCache(cartDTO(i).t_productIDProperty)

                        If usualProductsDTO(x) = 1 Then

                            Dim printOrderSmallDTO_single As New printOrderSmallDTO()
                            ' Every line carries the same header fields; only the first line's
                            ' header is used on the merged ticket.
                            printOrderSmallDTO_single.T_businessNameProperty = "** PARTIAL ORDER **"
                            printOrderSmallDTO_single.ServerByProperty = "Sent by: " & frmMain.theStaffName
                            printOrderSmallDTO_single.LineGapProperty = "======================================="
                            printOrderSmallDTO_single.T_notesProperty = "[ " & Me.btnSelectTable.Text & " ]"
                            ' Line text is quantity, "* ", then the product name. Its CRLFs become
                            ' the literal four characters \r\n, because VB strings have no escape
                            ' sequences.
                            printOrderSmallDTO_single.TheLineProperty = cartDTO(i).t_qtyProperty & "* " & cartDTO(i).t_productProperty.Replace(vbCrLf, "\r\n")
                            printOrderSmallDTO_single.T_dateProperty = "Date: " & Format(Now, "dddd, dd MMM yyyy") & " at " & Now.ToString("HH:mm") & ""

                            printOrderSmallDTO.Add(printOrderSmallDTO_single)

                        End If
                    End If

                Next

                ' The slot's lines are joined into one ticket. Items "2* Soup" and "1* Bread" give
                ' "2* Soup\r\n1* Bread\r\n" under the first line's header.
                If printOrderSmallDTO.Count > 0 Then

                    Dim theLine As String = ""
                    For i = 0 To printOrderSmallDTO.Count - 1
                        theLine += printOrderSmallDTO(i).TheLineProperty & "\r\n"
                    Next

                    Dim printOrderSmallDTO2 As New List(Of printOrderSmallDTO)
                    Dim printOrderSmallDTO_single2 As New printOrderSmallDTO()
                    printOrderSmallDTO_single2.T_businessNameProperty = printOrderSmallDTO(0).T_businessNameProperty
                    printOrderSmallDTO_single2.ServerByProperty = printOrderSmallDTO(0).ServerByProperty
                    printOrderSmallDTO_single2.LineGapProperty = printOrderSmallDTO(0).LineGapProperty
                    printOrderSmallDTO_single2.T_notesProperty = printOrderSmallDTO(0).T_notesProperty
                    printOrderSmallDTO_single2.T_dateProperty = printOrderSmallDTO(0).T_dateProperty
                    printOrderSmallDTO_single2.TheLineProperty = theLine
                    printOrderSmallDTO2.Add(printOrderSmallDTO_single2)

                    ' Slot to printer setting: 0 main printer name, 1 bar, 2 pizza, 3 to 7
                    ' printers A to E. Printing is skipped when the name is blank after trimming.
                    ' printReceipt_DTO must be set before printReceipt_Kitchen is called, because
                    ' the print call takes only the slot number.
                    If x = 0 Then
                        If Common.Constants.optionsDTO.T_printerNameProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(0)
                        End If
                    End If
                    If x = 1 Then
                        If Common.Constants.optionsDTO.T_sentToPrinterBarProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(1)
                        End If
                    End If
                    If x = 2 Then
                        If Common.Constants.optionsDTO.T_sentToPrinterPizzaProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(2)
                        End If
                    End If
                    If x = 3 Then
                        If Common.Constants.optionsDTO.t_printerAProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(3)
                        End If
                    End If
                    If x = 4 Then
                        If Common.Constants.optionsDTO.t_printerBProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(4)
                        End If
                    End If
                    If x = 5 Then
                        If Common.Constants.optionsDTO.t_printerCProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(5)
                        End If
                    End If
                    If x = 6 Then
                        If Common.Constants.optionsDTO.t_printerDProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(6)
                        End If
                    End If
                    If x = 7 Then
                        If Common.Constants.optionsDTO.t_printerEProperty.Trim.Length > 0 Then
                            Common.doPrint.printReceipt_DTO = printOrderSmallDTO2
                            Common.doPrint.printReceipt_Kitchen(7)
                        End If
                    End If
                End If
            Next

        Else
            doWaste()
        End If

    End Sub


#Region "declare controls"
    ''' <summary>
    ''' Both account buttons always get the same enabled state and balance text from the statement
    ''' handler.
    ''' </summary>
    Friend WithEvents btnLoyalty As System.Windows.Forms.Button
    Friend WithEvents btnLoyalty_2 As System.Windows.Forms.Button
#End Region

End Class
