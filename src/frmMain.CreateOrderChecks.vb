' Checks the order on screen before payment goes ahead, and passes control on to createOrder_2
' only when every check passes. The checks run in a fixed order: half-and-half pizza pairing,
' business-specific delivery and price rules, whether the cart holds at least one real item, and
' whether there is enough loyalty credit. Each failed check shows a message and leaves the sub
' early, and some also reset the payment entry. They all read the form's shared cartDTO,
' eftposDTO, invoiceDTO, orderTotal and customerID. Any exception is shown to the user, logged
' through the takeaway DAO, and the form is enabled again.
Imports Tyro.Integ
Imports System.Threading.Thread
Imports System.ServiceModel
Imports CrystalDecisions.CrystalReports.Engine
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'For Use With Reward Loyalty Point System

    Dim AmountEntered As Double

    Public Sub createOrder()
        If orderTotal <= 0 Then
            Dim cashOnly As Integer = 1
            For i As Integer = 0 To eftposDTO.Count - 1
                If eftposDTO(i).paymentTypeProperty <> "Account" Then
                    cashOnly = 0
                    Exit For
                End If
            Next
        End If
        enableAfterEftpos()
        doNotShowPopupAgain = 0
        Try

            ' Selections from 51 to 100 count as takeaway numbers and go into the notes as they
            ' are, while any other value is looked up as a table name.
            If TableTakeawaySelected > 50 And TableTakeawaySelected < 101 Then
                t_notes = "TAKEAWAY: " & TableTakeawaySelected
            Else
                t_notes = "TABLE: " & getTableName(TableTakeawaySelected)
            End If

            Dim countItemNotFound As Integer = 0
            ' Cart lines whose product text exactly equals one of these marker headings are course
            ' and kitchen dividers, not sold items. The flag is set only when a line matches none
            ' of them, so a cart that holds only dividers counts as empty.
            For i As Integer = 0 To cartDTO.Count - 1
                If Not (cartDTO(i).t_productProperty = "***************" Or cartDTO(i).t_productProperty = "****** ENTREE ******" _
                    Or cartDTO(i).t_productProperty = "******* MAIN *******" Or cartDTO(i).t_productProperty = "****** DESSERTS ******" _
                    Or cartDTO(i).t_productProperty = "********* SHARE ********" Or cartDTO(i).t_productProperty = "********* TA ********" _
                    Or cartDTO(i).t_productProperty = "******* CONTINUE ******" Or cartDTO(i).t_productProperty = "******* SIDES *******" _
                    Or cartDTO(i).t_productProperty = "******* MTF *******" Or cartDTO(i).t_productProperty = "******* HOLD *******" _
                    Or cartDTO(i).t_productProperty = "******* TBC *******" Or cartDTO(i).t_productProperty = "**** TBC Coffees ***" _
                    Or cartDTO(i).t_productProperty = "**** No Entrees ****" Or cartDTO(i).t_productProperty = "**** Hold Beverages ****" _
                    Or cartDTO(i).t_productProperty = "****** Hold Kitchen ******" Or cartDTO(i).t_productProperty = "*** Ignore Beverages ***" _
                    Or cartDTO(i).t_productProperty = "**** Ignore Kitchen ****" Or cartDTO(i).t_productProperty = "****** Hurry Please ******") Then
                    countItemNotFound = 1
                    Exit For
                End If
            Next
            Dim countHalf As Integer = 0
            ' Each half of a half-and-half pizza is its own cart line, so the lines must come in
            ' pairs. For example, three matching lines give 3 Mod 2 = 1 and the order is blocked.
            ' Lines with empty product text are skipped before Contains is called.
            For i As Integer = 0 To cartDTO.Count - 1
                If cartDTO(i).t_productProperty <> "" Then
                    If cartDTO(i).t_productProperty.Contains("Half/Half") Then
                        countHalf += 1
                    End If
                End If
            Next
            If countHalf Mod 2 <> 0 Then
                frmError.btnCancel.Visible = False
                frmError.lblError.Text = "Please complete your Half & Half Pizzas before processing!"
                hideThenShow(0)
                ' Clears the keypad state and shows the unchanged order total again, with no
                ' amount marked as already paid.
                theLabel = ""
                AmountEntered = 0
                DotEntered = 0
                makeDouble()
                Me.txtTotal.Text = orderTotal.ToString("c", New Globalization.CultureInfo(defaultCulture, False))
                Me.lblTotal.Text = txtTotal.Text
                Me.lblTotal_2.Text = lblTotal.Text
                Me.lblAlreadyPaid.Text = ""
                Exit Sub
            End If

            ' Upper-casing the stored name before Contains makes this business match ignore case.
            ' The same approach is used for the later business checks.
            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("BRIVOVIA") Then
                If rd3_delivery.Checked Then
                    ' Delivery orders under 26 are refused for this business, and the entered
                    ' payment is cleared.
                    If orderTotal < 26 Then
                        lblInformation.Text = "Minimum order for deliveries at Brivovia is $26!"
                        doLoadInformation()
                        clearPay()
                        Exit Sub
                    End If
                End If
            End If

            If invoiceDTO.t_businessNameProperty.ToUpper().Contains("DELI ITALIA") Then
                ' Uses the same divider list as above, so only real items are checked for a
                ' selling price of zero.
                For i As Integer = 0 To cartDTO.Count - 1
                    If Not (cartDTO(i).t_productProperty = "***************" Or cartDTO(i).t_productProperty = "****** ENTREE ******" _
                        Or cartDTO(i).t_productProperty = "******* MAIN *******" Or cartDTO(i).t_productProperty = "****** DESSERTS ******" _
                        Or cartDTO(i).t_productProperty = "********* SHARE ********" Or cartDTO(i).t_productProperty = "********* TA ********" _
                        Or cartDTO(i).t_productProperty = "******* CONTINUE ******" Or cartDTO(i).t_productProperty = "******* SIDES *******" _
                        Or cartDTO(i).t_productProperty = "******* MTF *******" Or cartDTO(i).t_productProperty = "******* HOLD *******" _
                        Or cartDTO(i).t_productProperty = "******* TBC *******" Or cartDTO(i).t_productProperty = "**** TBC Coffees ***" _
                        Or cartDTO(i).t_productProperty = "**** No Entrees ****" Or cartDTO(i).t_productProperty = "**** Hold Beverages ****" _
                        Or cartDTO(i).t_productProperty = "****** Hold Kitchen ******" Or cartDTO(i).t_productProperty = "*** Ignore Beverages ***" _
                        Or cartDTO(i).t_productProperty = "**** Ignore Kitchen ****" Or cartDTO(i).t_productProperty = "****** Hurry Please ******") Then
                        If cartDTO(i).t_sellingPriceProperty = 0 Then
                            lblInformation.Text = "There are items with $0 in cart. This is not possible at Deli Italia." & vbCrLf _
                                & "Please remove these items and try again."
                            doLoadInformation()
                            clearPay()
                            Exit Sub
                        End If
                    End If
                Next
            End If

            ' This check runs after the business rules, so an empty cart can still hit those
            ' messages first.
            If countItemNotFound = 0 Then
                lblInformation.Text = "Please make sure that you have added at least" & vbCrLf _
                    & " 1 item to your Cart"
                doLoadInformation()
                Exit Sub
            End If
            Dim amountTypedInForLoyalty As Double = 0
            ' Adds up every payment line of type Loyalty, since one order can be split across
            ' several loyalty entries.
            For i As Integer = 0 To eftposDTO.Count - 1
                If eftposDTO(i).paymentTypeProperty = "Loyalty" Then
                    amountTypedInForLoyalty += eftposDTO(i).paymentTotalProperty
                End If
            Next
            ' Credit is checked only for customer IDs above 1001 and only when some loyalty amount
            ' was entered.
            If customerID > 1001 And amountTypedInForLoyalty > 0 Then

                Dim actionCustomer As New DAO.Customer.CustomerDAOImpl
                Dim totalCreditNow As Double = actionCustomer.getTotalCreditRemaining(customerID)
                If amountTypedInForLoyalty > totalCreditNow Then
                    ' For one business, too little credit stops the order. For all others a
                    ' warning is shown and the order still goes on to createOrder_2.
                    If invoiceDTO.t_businessNameProperty.ToUpper().Contains("PELDENOR'S") Then

                        frmInformation.lblInformation.Text = "Not enough Loyalty Credit!" & vbCrLf _
                            & "Account: " & String.Format("{0:C}", (totalCreditNow * -1)) & ", choose another payment method."
                        hideThenShow(1)
                        Exit Sub
                    Else
                        lblInformation.Text = "Not enough Loyalty Credit! (Current: -" & String.Format("{0:C}", (totalCreditNow * -1)) & ")" & vbCrLf _
                            & "ELRODEX POS will continue anyway."
                        doLoadInformation()
                    End If
                End If
            End If
            ' Reached only when no check has left the sub early, including the case where a credit
            ' warning was shown.
            createOrder_2()
        Catch ex As Exception
            ' Any exception from the checks or from createOrder_2 ends here. The message is logged
            ' with a fixed prefix, and the form is enabled again so the user can carry on.
            frmError.lblError.Text = "A critical error has occurred while trying " & vbCrLf _
                & "to create your order!"
            hideThenShow(0)
            Dim actionST As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            actionST.insertError("XXY:: " & ex.Message)
            Me.Enabled = True

        End Try

    End Sub

End Class
