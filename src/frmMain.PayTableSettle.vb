' Settles a table's payment at the pay screen by walking the collected split payments in
' XXallPayments, building a payment-history text and, when XXisMulti is not 1, recording each
' payment against the single order XXorderID as it goes. When XXisMulti is 1, the whole payment
' list is handed to paySplitOrderOneDTO instead, and the receipt covers every order in XXorderDTO.
' Either way a reprint record is stored, the drawer is opened, the receipt DTO is placed on
' Common.doPrint, the floor map is shown and a change dialog is shown modally. Afterwards the
' voucher state for the table is cleared and the next takeaway ID is fetched.
Imports JALRATIX.Common.mainFunctions
Imports JALRATIX.Common
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Customer

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Reads form-level state (XXallPayments, XXisMulti, XXorderID, XXchangeFromSplit, XXlblTotal,
	''' voucherToUse, customerID), so these must be filled in before it is called; it takes no
	''' parameters and returns nothing.
	''' </summary>
	Public Sub createOrderSplit_2()

		' Each recognised payment appends a line such as "Cash: <amount>; <weekday, dd MMM yyyy>
		' at <HH:mm>", with the amount formatted in the current culture's currency. Only the
		' multi-order receipt uses this text.
		Dim stringToAddToInvoice As String = ""
		Dim voucherUsed As String
		' A payment whose method matches none of the names below adds no text and records nothing.
		For i = 0 To XXallPayments.Count - 1

			If XXallPayments(i).t_paymentMethodProperty = "Cash" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Cash: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				' In single-order mode each payment row is stored immediately with addPay; in
				' multi-order mode nothing is stored per row, because paySplitOrderOneDTO later
				' receives the whole list.
				If XXisMulti <> 1 Then
					addPay("Cash", XXallPayments(i).paidProperty, XXorderID, "")
				End If

			ElseIf XXallPayments(i).t_paymentMethodProperty = "PayPal" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "PayPal: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("PayPal", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Groupee" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Groupee: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Groupee", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Online Vouchers" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Online Vouchers: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Online Vouchers", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Eat Club" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Eat Club: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Eat Club", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Menulog" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Menulog: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Menulog", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Uber" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Uber: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Uber", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Bartercard" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Bartercard: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Bartercard", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "EatsApp" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "EatsApp: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("EatsApp", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Charity" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Charity: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Charity", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Eftpos" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Eftpos: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Eftpos", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Visa" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Visa: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Visa", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "MasterCard" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "MasterCard: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("MasterCard", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Amex" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Amex: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Amex", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Multipay" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Multipay: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Multipay", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Diners" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Diners: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Diners", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "JCB" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "JCB: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("JCB", XXallPayments(i).paidProperty, XXorderID, "")
				End If
			ElseIf XXallPayments(i).t_paymentMethodProperty = "Loyalty" Then
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Loyalty: " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""

				' A loyalty payment first records a debit against customerID's account and links
				' the order to that customer. Only then is the payment row added.
				If XXisMulti <> 1 Then
					Dim customerdaoImpl2 As New DAO.Customer.CustomerDAOImpl
					customerdaoImpl2.recordTransaction(customerID, XXorderID, XXallPayments(i).paidProperty)
					Dim orderdaoImpl5 As New DAO.Order.orderDAOImpl
					orderdaoImpl5.updateOrderIDforCustomer(XXorderID, customerID)
					addPay("Loyalty", XXallPayments(i).paidProperty, XXorderID, "")
					' The balance shown on both loyalty buttons is refreshed from the stored
					' remaining credit. A failure here is swallowed, and the buttons keep their
					' old text.
					Try
						Dim creditTaken As Double = customerdaoImpl2.getTotalCreditRemaining(customerID)
						Me.btnLoyalty.Text = "Account" + vbNewLine + String.Format("{0:C}", creditTaken)
						Me.btnLoyalty_2.Text = "Account" + vbNewLine + String.Format("{0:C}", creditTaken)
					Catch err As Exception
					End Try


				End If

			ElseIf XXallPayments(i).t_paymentMethodProperty = "Voucher" Then
				' The first voucher in voucherToUse still flagged unused supplies the voucher ID.
				' If none is unused, the ID stays empty, and the line reads "Voucher : <amount>".
				voucherUsed = ""
				For j = 0 To voucherToUse.Count - 1
					If voucherToUse(j).t_usedProperty = 0 Then
						' The voucher is flagged as used only in single-order mode. In multi-order
						' mode the flag is left unchanged.
						If XXisMulti <> 1 Then
							voucherToUse(j).t_usedProperty = 1
						End If
						voucherUsed = voucherToUse(j).t_voucherIDProperty
						Exit For
					End If
				Next
				stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "Voucher " + voucherUsed + ": " + String.Format("{0:C}", XXallPayments(i).paidProperty) + "; " + Format(Now, "dddd, dd MMM yyyy") + " at " + Now.ToString("HH:mm") & ""
				If XXisMulti <> 1 Then
					addPay("Voucher", XXallPayments(i).paidProperty, XXorderID, voucherUsed)
				End If
			End If
		Next

		' Change of a cent or less is not printed. For example, XXchangeFromSplit = 0.005 adds no
		' "Change due" line.
		If XXchangeFromSplit > 0.01 Then
			stringToAddToInvoice = stringToAddToInvoice + vbNewLine + "** Change due: " + String.Format("{0:C}", XXchangeFromSplit)
		End If
		stringToAddToInvoice = stringToAddToInvoice + vbNewLine
		Dim change As Integer = 0

		If XXisMulti <> 1 Then
			Dim multiPrintDTO_out As New List(Of printOrderSmallDTO)
			Dim ordersdao As New DAO.Order.orderDAOImpl
			' The single-order receipt is built from the payment-method text the DAO returns for
			' the order, not from stringToAddToInvoice. Any change note is appended directly after
			' it, with no separating newline.
			Dim paymentMethodString As String = ordersdao.getPaymentMethod(XXorderID, 1)
			If XXchangeFromSplit > 0.01 Then
				paymentMethodString = paymentMethodString + "** Change due: " + String.Format("{0:C}", XXchangeFromSplit)
			End If
			multiPrintDTO_out = printSmallReceipt(XXorderID, paymentMethodString, "", 0, 0)
			' The built receipt is placed on Common.doPrint.printReceipt_DTO, and is not printed
			' here.
			Common.doPrint.printReceipt_DTO = multiPrintDTO_out
			Try
				Dim listOfInvoicesLoc As New List(Of Integer)
				listOfInvoicesLoc.Add(XXorderID)
				' A reprint entry is stored for the table label with a count of one invoice, then
				' linked to this order ID. Any failure skips the reprint record silently.
				Dim rePrintID As Integer = ordersdao.addRePrintTable(lblTableNumber.Text, 1)
				ordersdao.addRePrintInvoices(rePrintID, listOfInvoicesLoc)
			Catch err As Exception
			End Try
			' Errors from opening the drawer are ignored in single-order mode.
			Try
				opendrawer()
			Catch err As Exception
			End Try

			Dim tillOpen As Integer = 0

			' Any nonzero change, even 0.005, is written to the order. The second argument is the
			' total plus the change; for example, 42.50 + 7.50 passes 50.00 alongside 7.50.
			If XXchangeFromSplit <> 0 Then
				ordersdao.updateOrderChange(XXorderID, XXlblTotal + XXchangeFromSplit, XXchangeFromSplit)
				Try

					' Above a cent, the floor map is refreshed while panelToHidePayTable is sized
					' to the pay table panel, and the panel is then collapsed to zero size. The
					' change dialog follows. tillOpen is set first, so an exception here also
					' skips the zero-change dialog below.
					If XXchangeFromSplit > 0.01 Then
						tillOpen = 1
						panelToHidePayTable.Size = New Point(xPanel_PayTable.Width, xPanel_PayTable.Height)
						showFloorMap()
						panelToHidePayTable.Size = New Point(0, 0)
						change = 1

						frmChangeSimplePayTable.lblChange.Text = String.Format("{0:C}", XXchangeFromSplit)
						frmChangeSimplePayTable.ShowDialog()
					End If
				Catch ex As Exception

				End Try
			End If
			' When no change dialog was shown, the same floor-map step runs and the pay-table
			' change dialog opens showing zero.
			If tillOpen = 0 Then
				panelToHidePayTable.Size = New Point(xPanel_PayTable.Width, xPanel_PayTable.Height)
				showFloorMap()
				panelToHidePayTable.Size = New Point(0, 0)
				change = 1
				frmChangeSimplePayTable.lblChange.Text = String.Format("{0:C}", 0)
				frmChangeSimplePayTable.ShowDialog()
			End If
		Else
			' Multi-order mode settles all orders at once from the full payment list before the
			' reprint and receipt steps.
			paySplitOrderOneDTO(XXallPayments)
			Dim multiPrintDTO_out As New List(Of printOrderSmallDTO)
			Dim ordersdao As New DAO.Order.orderDAOImpl

			Dim listOfInvoicesLoc As New List(Of Integer)
			' Every order ID in XXorderDTO is collected, so the reprint entry and the combined
			' receipt cover all of them.
			For i = 0 To XXorderDTO.Count - 1
				listOfInvoicesLoc.Add(CInt(XXorderDTO(i).OrderIDProperty))
			Next
			Try
				Dim rePrintID As Integer = ordersdao.addRePrintTable(lblTableNumber.Text, listOfInvoicesLoc.Count)
				ordersdao.addRePrintInvoices(rePrintID, listOfInvoicesLoc)
			Catch err As Exception
			End Try
			' Both cases build the combined receipt the same way: a zero amount label, the order
			' IDs, the payment-history text and XXlistOfInvoices.
			If XXchangeFromSplit = 0 Then
				multiPrintDTO_out = printMultiSmallReceipt(String.Format("{0:C}", 0), listOfInvoicesLoc, stringToAddToInvoice, 0, XXlistOfInvoices, 0, 0)
			Else
				multiPrintDTO_out = printMultiSmallReceipt(String.Format("{0:C}", 0), listOfInvoicesLoc, stringToAddToInvoice, 0, XXlistOfInvoices, 0, 0)
			End If
			' In multi-order mode a drawer failure shows the error form with a receipt error
			' message and no cancel button.
			Try
				opendrawer()
			Catch err As Exception
				frmError.btnCancel.Visible = False
				frmError.lblError.Text = "An error has occurred while trying to print your receipt!"
				hideThenShow(0)
			End Try

			' The combined receipt is placed on Common.doPrint.printReceipt_DTO.
			Common.doPrint.printReceipt_DTO = multiPrintDTO_out
			Dim tillOpen As Integer = 0
			' In multi-order mode, change above a cent uses frmChangeSimple, not the pay-table
			' dialog. tillOpen is set only after that dialog closes, so an exception before then
			' falls through to the zero-change dialog.
			If XXchangeFromSplit <> 0 Then
				Try

					If XXchangeFromSplit > 0.01 Then
						panelToHidePayTable.Size = New Point(xPanel_PayTable.Width, xPanel_PayTable.Height)
						showFloorMap()
						panelToHidePayTable.Size = New Point(0, 0)

						change = 1

						frmChangeSimple.lblChange.Text = String.Format("{0:C}", XXchangeFromSplit)
						frmChangeSimple.ShowDialog()
						tillOpen = 1
					End If
				Catch ex As Exception

				End Try
			End If
			' With no change, or change of a cent or less, the pay-table dialog shows zero.
			If tillOpen = 0 Then

				panelToHidePayTable.Size = New Point(xPanel_PayTable.Width, xPanel_PayTable.Height)
				showFloorMap()
				panelToHidePayTable.Size = New Point(0, 0)
				change = 1
				frmChangeSimplePayTable.lblChange.Text = String.Format("{0:C}", 0)
				frmChangeSimplePayTable.ShowDialog()
			End If
		End If


		' Temporary vouchers tagged with this table's label lose that tag, so they no longer
		' attach to the settled table.
		For i = 0 To voucherToUseTemp.Count - 1
			If voucherToUseTemp(i).tableNameProperty = lblTableNumber.Text Then

				voucherToUseTemp(i).tableNameProperty = ""
			End If
		Next
		' change stays 0 only if an exception interrupted a dialog block before it set the flag.
		' The floor-map step still runs in that case.
		If change = 0 Then
			panelToHidePayTable.Size = New Point(xPanel_PayTable.Width, xPanel_PayTable.Height)
			showFloorMap()
			panelToHidePayTable.Size = New Point(0, 0)
		End If
		' The voucher button text and the pending voucher list are reset for the next sale, and
		' the next takeaway ID is requested.
		btnVoucher.Text = "Gift Voucher"
		voucherToUse = New List(Of voucherToUseDTO)
		getNextTakeawayID(0)

	End Sub
End Class
