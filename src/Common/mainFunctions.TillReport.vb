' Builds a till report for the most recent till as a list of strings, apparently for printing, and
' returns it. The data comes from the order, till and print data-access objects. The report has
' two text columns, kept in two strings, that grow in step: paymentType holds labels and
' isInsertNew holds amounts, and every label line is matched by a line break or an amount on the
' other side so the rows line up. partOneOrTwo = 1 selects per-drawer payment totals followed by a
' till summary, and any other value selects general till information such as vouchers, discounts,
' deleted orders and till history. isAdvanced = 1 switches to the advanced payment query and
' leaves out the loyalty, voucher, expense, summary and footer sections.
Imports JALRATIX.DAO
Imports JALRATIX.DAO.Manager.barcodeSales
Imports JALRATIX.DAO.Online
Imports JALRATIX.DAO.Payment
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO
Imports JALRATIX.DTO.Manager.barcodeDTO
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Order
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine



Namespace Common

Partial Public Class mainFunctions

#Region "Till Report"
    ''' <summary>
    ''' The returned list holds four business header lines and then two heading lines. After those
    ''' come the amounts column string and, last, the labels column string. theFloat is added only
    ''' to the cash line of the till summary, and it is used only when partOneOrTwo = 1 and
    ''' isAdvanced &lt;&gt; 1.
    ''' </summary>
    Public Shared Function printTillReport(ByVal isAdvanced As Integer, ByVal theFloat As Double, ByVal partOneOrTwo As Double) As List(Of String)
        Dim sqlDate As Integer
        Dim testDate As New Date
        Dim printOrderDTO = New printOrderSmallDTO()
        Dim printArrayList As New List(Of String)
        Dim totalAmex As Double
        Dim totalEftpos As Double
        Dim totalExpected As Double
        Dim totalCash As Double
        Dim totalJcb As Double
        Dim totalPayPal As Double
        Dim totalGroupee As Double
        Dim totalCharity As Double
        Dim totalWastage As Double
        Dim totalEatClub As Double
        Dim totalEatsApp As Double
        Dim totalActual As Double

        Dim totalMasterCard As Double
        Dim totalVisa As Double
        Dim totalMultipay As Double
        Dim totalDiners As Double

        Dim totalTipsIncl As Double
        ' Running totals per payment type start at zero and are filled from several queries.
        ' totalEatClub is also reused in the general-information part to hold the order discount
        ' total.
        Dim todaysNewOrders As New List(Of DTO.Order.orderDTO)
        Dim orderDAO As New DAO.Order.orderDAOImpl

        Dim orderID As Integer = 0
        Dim printDAO As DAO.Printing.printDAOImpl
        Dim lst_tillPayments As New List(Of DTO.Printing.printTillBalanceDTO)

        ' These four header lines always come first, so a consumer can rely on the column strings
        ' sitting after them.
        printArrayList.Add(Constants.invoiceDTO.t_businessNameProperty)
        printArrayList.Add(Constants.invoiceDTO.t_addressProperty)
        printArrayList.Add(Constants.invoiceDTO.t_phoneProperty)
        printArrayList.Add(Constants.invoiceDTO.t_abnProperty)

        ''order
        todaysNewOrders = orderDAO.getLatestOrders()

        ' The loop exits on its first pass and takes the ID of the first order returned. If the
        ' list is empty, orderID stays 0.
        For i = 0 To todaysNewOrders.Count - 1 Step 1
            orderID = todaysNewOrders(0).t_orderIDProperty
            Exit For
        Next

        ''''''''''''
        Dim tillDao = New simplyTouchDAOImpl
        Dim tillDTO = New DTO.SimplyTouchTill.tillDTO()

        ' The last till supplies the date, order ID and payment ID that bound every later query.
        tillDTO = tillDao.getLastTill()

        Dim sqlDao = New simplyTouchDAOImpl
        ' The result of this probe decides the field order used when the till date is written as
        ' text for the queries that take date1.
        sqlDate = sqlDao.getSQLDate("DECLARE @dt DATETIME SET @dt = '1/31/2011' SELECT @dt as test")

        Dim date1 As String

        date1 = ""
        testDate = tillDTO.t_dateProperty

        ' A result of 1 gives month-first text and anything else gives day-first text. For a till
        ' opened on the 31st of month 1 at 9:05:07, the month-first text is "1/31/<year>
        ' 9:5:7.000", because hour, minute and second are not zero-padded.
        If sqlDate = 1 Then

            date1 = Month(testDate) & "/" & testDate.Day & "/" & Year(testDate) & " " & testDate.Hour & ":" & testDate.Minute & ":" & testDate.Second & ".000"
        Else
            date1 = testDate.Day & "/" & Month(testDate) & "/" & Year(testDate) & " " & testDate.Hour & ":" & testDate.Minute & ":" & testDate.Second & ".000"
        End If


        printDAO = New DAO.Printing.printDAOImpl

        ' On failure lst_tillPayments keeps its empty list, so the payment section prints no rows
        ' and the later Count checks skip their sections.
        Try
            If isAdvanced = 1 Then
                lst_tillPayments = printDAO.printTillReportAdvanced(orderID, tillDTO.t_dateProperty, tillDTO.t_orderIDProperty, tillDTO.t_paymentIDProperty)

            Else
                lst_tillPayments = printDAO.printTillReport(orderID, tillDTO.t_dateProperty, tillDTO.t_orderIDProperty, tillDTO.t_paymentIDProperty, 0)

            End If
        Catch ex As Exception
            MsgBox("Debug error while getting till date! Report may be incorrect!")
        End Try


        ' These two strings are the label and amount columns. In Visual Basic "\r\n" inside a
        ' string literal is not an escape, so both strings carry the literal characters backslash
        ' r backslash n as line markers.
        Dim paymentType As String
        Dim isInsertNew As String
        paymentType = ""
        isInsertNew = ""


        ' Part one: the expected takings per cash drawer, then the loyalty, voucher, expense and
        ' wage sections, then the till summary and the all-tills comparison.
        If partOneOrTwo = 1 Then
            printArrayList.Add("Payment Type                                                 Expected")
            printArrayList.Add("===========                                                ========")
            Dim drawer As String = ""
            Dim paymentTypeString As String = String.Empty

            ' Rows are assumed to be grouped by drawer, because a heading is written each time
            ' CashDrawerProperty differs from the previous row.
            For i = 0 To lst_tillPayments.Count - 1 Step 1

                ' A first row with no drawer name gets an "Unknown" heading. drawer also starts as
                ' "", so the check below does not add a second heading for that row.
                If lst_tillPayments(i).CashDrawerProperty = "" And i = 0 Then
                    paymentType = "Unknown Cash Drawer #" & "\r\n"
                    isInsertNew = "\r\n"
                End If

                ' The first heading takes one line and each later heading takes three, because two
                ' blank lines separate drawers. The amounts column gets the same number of breaks
                ' to stay aligned.
                If lst_tillPayments(i).CashDrawerProperty <> drawer Then

                    If i = 0 Then
                        paymentType = paymentType & "" & lst_tillPayments(i).CashDrawerProperty & "\r\n"
                        isInsertNew = isInsertNew & "\r\n"
                    Else
                        paymentType = paymentType & "\r\n\r\n" & lst_tillPayments(i).CashDrawerProperty & "\r\n"
                        isInsertNew = isInsertNew & "\r\n\r\n\r\n"
                    End If

                End If

                ' Included tips are counted inside totalExpected as well. This separate sum lets
                ' the summary take them off the cash line and lets the all-tills figure leave them
                ' out.
                If lst_tillPayments(i).PaymentTypeProperty = "Tips (included)" AndAlso lst_tillPayments(i).ExpectedProperty <> "" Then
                    totalTipsIncl += lst_tillPayments(i).ExpectedProperty
                End If

                ' In advanced mode every row that has an amount gets a blank line above it, added
                ' in both columns.
                If lst_tillPayments(i).ExpectedProperty <> "" And isAdvanced = 1 Then
                    isInsertNew = isInsertNew & "\r\n"
                    paymentType = paymentType & "\r\n"
                End If

                paymentType = paymentType & lst_tillPayments(i).PaymentTypeProperty & "\r\n"

                ' ExpectedProperty is compared as text and added as a number, so it is converted
                ' implicitly. Rows with an empty amount add an empty line to the amounts column
                ' and nothing to the total.
                If lst_tillPayments(i).ExpectedProperty <> "" Then
                    isInsertNew = isInsertNew & String.Format("{0:C}", lst_tillPayments(i).ExpectedProperty) & "\r\n"
                    totalExpected += lst_tillPayments(i).ExpectedProperty
                Else
                    isInsertNew = isInsertNew & "\r\n"
                    totalExpected += 0.0
                End If

                drawer = lst_tillPayments(i).CashDrawerProperty
                ' The type name is upper-cased so it matches the upper-case names in the chain
                ' below whatever case it is stored in. Types not listed still count toward
                ' totalExpected but go into no summary total.
                paymentTypeString = lst_tillPayments(i).PaymentTypeProperty.ToUpper()


                If lst_tillPayments(i).ExpectedProperty <> "" Then
                    If paymentTypeString = "CASH" Then
                        totalCash += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "EFTPOS" Then
                        totalEftpos += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "VISA" Then
                        totalVisa += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "MASTERCARD" Then
                        totalMasterCard += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "AMEX" Then
                        totalAmex += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "MULTIPAY" Then
                        totalMultipay += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "DINERS" Then
                        totalDiners += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "JCB" Then
                        totalJcb += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "PAYPAL" Then
                        totalPayPal += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "GROUPEE" Then
                        totalGroupee += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "WASTAGE" Then
                        totalWastage += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "ONLINE VOUCHERS" Then
                        ' Both "ONLINE VOUCHERS" and "EAT CLUB" go into one total, which is
                        ' printed later under a single label.
                        totalEatClub += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "EAT CLUB" Then
                        totalEatClub += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "CHARITY" Then
                        totalCharity += lst_tillPayments(i).ExpectedProperty
                    ElseIf paymentTypeString = "EATSAPP" Then
                        totalEatsApp += lst_tillPayments(i).ExpectedProperty
                    End If
                End If
            Next


            ' The expected total is printed under a dashed rule only when it is non-zero. The two
            ' label breaks match the rule line and the total line.
            If totalExpected <> 0 Then
                paymentType = paymentType & "\r\n\r\n"
                isInsertNew = isInsertNew & "------------" & "\r\n" & String.Format("{0:C}", totalExpected) & "\r\n"
            End If

            ' Everything from here to the end of part one runs only when isAdvanced is not 1.
            If isAdvanced <> 1 Then

                ''' loyalty (TOPUP and UPDATE transaction
                Dim loyaltyTrans = New List(Of printTillBalanceDTO)
                ' The query runs outside the Try, so only failures while building the section are
                ' swallowed. The heading adds two lines to each column and the rule adds one more.
                loyaltyTrans = tillDao.getLoyaltyTransaction(date1)
                Try
                    If loyaltyTrans.Count > 0 Then

                        paymentType = paymentType & "\r\nLoyalty Credit\r\n"
                        isInsertNew = isInsertNew & "\r\n" & "\r\n"
                        paymentType = paymentType & "===========\r\n"
                        isInsertNew = isInsertNew & "\r\n"

                        For i = 0 To loyaltyTrans.Count - 1 Step 1
                            paymentType += loyaltyTrans(i).PaymentTypeProperty & "\r\n"
                            isInsertNew += loyaltyTrans(i).ExpectedProperty & "\r\n"

                            paymentTypeString = loyaltyTrans(i).PaymentTypeProperty.ToUpper()

                            ' Loyalty amounts go into the same per-type totals as sales, so they
                            ' are included in the summary figures. Unlike the main loop, this
                            ' chain has no "EATSAPP" branch.
                            If paymentTypeString = "CASH" Then
                                totalCash += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "EFTPOS" Then
                                totalEftpos += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "VISA" Then
                                totalVisa += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "MASTERCARD" Then
                                totalMasterCard += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "AMEX" Then
                                totalAmex += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "MULTIPAY" Then
                                totalMultipay += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "DINERS" Then
                                totalDiners += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "JCB" Then
                                totalJcb += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "PAYPAL" Then
                                totalPayPal += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "GROUPEE" Then
                                totalGroupee += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "WASTAGE" Then
                                totalWastage += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "ONLINE VOUCHERS" Then
                                totalEatClub += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "EAT CLUB" Then
                                totalEatClub += loyaltyTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "CHARITY" Then
                                totalCharity += loyaltyTrans(i).ExpectedProperty
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try


                ''' end loyalty


                ''' vouchers purchased
                Dim voucherTrans = New List(Of printTillBalanceDTO)
                ' Purchased vouchers are laid out and totalled the same way as the loyalty rows.
                voucherTrans = tillDao.getVoucherTransaction(date1)

                Try
                    If voucherTrans.Count > 0 Then

                        paymentType = paymentType & "\r\nVouchers Purchased\r\n"
                        isInsertNew = isInsertNew & "\r\n" & "\r\n"
                        paymentType = paymentType & "================\r\n"
                        isInsertNew = isInsertNew & "\r\n"

                        For i = 0 To voucherTrans.Count - 1 Step 1
                            paymentType += voucherTrans(i).PaymentTypeProperty & "\r\n"
                            isInsertNew += voucherTrans(i).ExpectedProperty & "\r\n"

                            paymentTypeString = voucherTrans(i).PaymentTypeProperty.ToUpper()

                            If paymentTypeString = "CASH" Then
                                totalCash += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "EFTPOS" Then
                                totalEftpos += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "VISA" Then
                                totalVisa += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "MASTERCARD" Then
                                totalMasterCard += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "AMEX" Then
                                totalAmex += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "MULTIPAY" Then
                                totalMultipay += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "DINERS" Then
                                totalDiners += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "JCB" Then
                                totalJcb += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "PAYPAL" Then
                                totalPayPal += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "GROUPEE" Then
                                totalGroupee += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "WASTAGE" Then
                                totalWastage += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "ONLINE VOUCHERS" Then
                                totalEatClub += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "EAT CLUB" Then
                                totalEatClub += voucherTrans(i).ExpectedProperty
                            ElseIf paymentTypeString = "CHARITY" Then
                                totalCharity += voucherTrans(i).ExpectedProperty
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try

                ''' end vouchers purchased

                ''' expenses
                Dim expenseTill = New List(Of printTillBalanceDTO)
                ' The second argument selects the kind of expense: 0 is printed here as Till
                ' Expenses and 1 further down as Wages.
                expenseTill = tillDao.getTillExpenses(date1, 0)
                Try
                    If expenseTill.Count > 0 Then
                        paymentType = paymentType & "\r\nTill Expenses\r\n"
                        isInsertNew = isInsertNew & "\r\n" & "\r\n"
                        paymentType = paymentType & "==========\r\n"
                        isInsertNew = isInsertNew & "\r\n"

                        For i = 0 To expenseTill.Count - 1 Step 1
                            paymentType = paymentType & expenseTill(i).PaymentTypeProperty & "\r\n"
                            ' Expenses are shown with a leading minus and taken off the cash
                            ' total, so the summary cash line reflects the money paid out of the
                            ' till.
                            isInsertNew = isInsertNew & "-" & expenseTill(i).ExpectedProperty & "\r\n"

                            totalCash = totalCash - expenseTill(i).ExpectedProperty
                        Next
                    End If
                Catch ex As Exception
                End Try
                Dim wageTill = New List(Of printTillBalanceDTO)
                ' Wages are handled like till expenses: shown negative and taken off the cash
                ' total.
                wageTill = tillDao.getTillExpenses(date1, 1)
                Try
                    If wageTill.Count > 0 Then
                        paymentType = paymentType & "\r\nWages\r\n"
                        isInsertNew = isInsertNew & "\r\n" & "\r\n"
                        paymentType = paymentType & "======\r\n"
                        isInsertNew = isInsertNew & "\r\n"

                        For i = 0 To wageTill.Count - 1 Step 1
                            paymentType = paymentType & wageTill(i).PaymentTypeProperty & "\r\n"
                            isInsertNew = isInsertNew & "-" & wageTill(i).ExpectedProperty & "\r\n"

                            totalCash = totalCash - wageTill(i).ExpectedProperty
                        Next
                    End If
                Catch ex As Exception
                End Try

                ''' end expenses

                ''' paytypes total
                paymentType = paymentType & "\r\n                          ==================\r\n"
                ' The banner spreads over five label lines, which the five breaks added to the
                ' amounts column match.
                paymentType = paymentType & "                          *** TILL SUMMARY ***"
                paymentType = paymentType & "\r\n                          ==================\r\n\r\n"
                isInsertNew = isInsertNew & "\r\n\r\n\r\n\r\n\r\n"
                ' The cash line is always printed and adds the float and any EatsApp total to
                ' cash. For example, cash 200, EatsApp 50, float 300 and tips 20 give 200 + 50 +
                ' 300 − 20 = 530.
                If totalTipsIncl > 0 Then
                    paymentType = paymentType & "Cash + Float (" & String.Format("{0:C}", theFloat) & ") w/out Tips (" & String.Format("{0:C}", totalTipsIncl) & "):\r\n"

                    isInsertNew = isInsertNew & String.Format("{0:C}", totalCash + totalEatsApp + theFloat - totalTipsIncl) & "\r\n"
                Else
                    paymentType = paymentType & "Cash + Float (" & String.Format("{0:C}", theFloat) & "):\r\n"

                    isInsertNew = isInsertNew & String.Format("{0:C}", totalCash + totalEatsApp + theFloat) & "\r\n"
                End If
                ' Each remaining summary line is printed only when its total is positive, so zero
                ' or negative totals are left out.
                If totalEftpos > 0 Then
                    paymentType = paymentType & "Eftpos:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalEftpos) & "\r\n"
                End If
                If totalVisa > 0 Then
                    paymentType = paymentType & "VISA:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalVisa) & "\r\n"
                End If
                If totalMasterCard > 0 Then
                    paymentType = paymentType & "Mastercard:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalMasterCard) & "\r\n"
                End If
                If totalAmex > 0 Then
                    paymentType = paymentType & "Amex:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalAmex) & "\r\n"
                End If
                If totalMultipay > 0 Then
                    paymentType = paymentType & "Multipay:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalMultipay) & "\r\n"
                End If
                If totalDiners > 0 Then
                    paymentType = paymentType & "Diners:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalDiners) & "\r\n"
                End If
                If totalJcb > 0 Then
                    paymentType = paymentType & "JCB:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalJcb) & "\r\n"
                End If
                If totalPayPal > 0 Then
                    paymentType = paymentType & "PayPal:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalPayPal) & "\r\n"
                End If
                If totalGroupee > 0 Then
                    paymentType = paymentType & "Groupee:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalGroupee) & "\r\n"
                End If
                If totalCharity > 0 Then
                    paymentType = paymentType & "Charity:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalCharity) & "\r\n"
                End If
                If totalWastage > 0 Then
                    paymentType = paymentType & "Wastage:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalWastage) & "\r\n"
                End If
                If totalEatClub > 0 Then
                    ' The total is the same either way; only the label changes when the business
                    ' name contains a particular cafe name.
                    If Constants.invoiceDTO.t_businessNameProperty.ToLower().Contains("harbourview cafe") Then
                        paymentType = paymentType & "Eat Club:\r\n"
                    Else
                        paymentType = paymentType & "Online Vouchers:\r\n"
                    End If

                    isInsertNew = isInsertNew & String.Format("{0:C}", totalEatClub) & "\r\n"
                End If

                ''' end paytypes total

                '''''' All tills total
                lst_tillPayments = printDAO.printTillReport(orderID, tillDTO.t_dateProperty, tillDTO.t_orderIDProperty, tillDTO.t_paymentIDProperty, 1)

                ' lst_tillPayments is reloaded here with the last argument set to 1, which is
                ' labelled as all tills. From here on it holds this list, and that list is the one
                ' the footer reads its transaction count and session time from.
                For i = 0 To lst_tillPayments.Count - 1 Step 1

                    If lst_tillPayments(i).ExpectedProperty <> "" Then
                        If lst_tillPayments(i).PaymentTypeProperty <> "Tips (included)" Then
                            totalActual = totalActual + lst_tillPayments(i).ExpectedProperty
                        End If
                    End If
                Next
                ' totalActual leaves out included tips, while totalExpected includes them. The All
                ' Tills block appears only when the two totals differ, for example when tips are
                ' present or other tills took sales.
                If totalExpected <> totalActual Then
                    paymentType = paymentType & "\r\n                          ==================\r\n"
                    paymentType = paymentType & "                               *** ALL TILLS ***"
                    paymentType = paymentType & "\r\n                          ==================\r\n\r\n"
                    isInsertNew = isInsertNew & "\r\n\r\n\r\n\r\n\r\n"
                    paymentType = paymentType & "Actual Sales:\r\n"
                    isInsertNew = isInsertNew & String.Format("{0:C}", totalActual) & "\r\n"
                    ' This note is fixed text; it is not built from the payment types that were
                    ' actually summed.
                    paymentType = paymentType & "Figure includes: Cash, Eftpos, Visa, " & "\r\n" & "MasterCard, Amex, PayPal, Groupee, Charity" & "\r\n" & "and EatsApp for all tills." & "\r\n"
                    isInsertNew = isInsertNew & "\r\n\r\n\r\n"
                End If
            End If
            '''''''''''''''' End All Tills total

        Else

            ' Part two goes straight into the list as two title lines, ahead of the two column
            ' strings.
            printArrayList.Add("          *** GENERAL TILL INFORMATION ***")
            printArrayList.Add("          ==============================")

            ''' VOUCHERS REDEEMED
            Dim redeemedVouchers = New List(Of printTillBalanceDTO)
            ' Redeemed vouchers are listed row by row but are not added to any total.
            redeemedVouchers = tillDao.getVouchersRedeemed(date1)
            Try
                If redeemedVouchers.Count > 0 Then

                    paymentType = paymentType & "\r\nVOUCHERS REDEEMED\r\n"
                    isInsertNew = isInsertNew & "\r\n" & "\r\n"
                    paymentType = paymentType & "====================\r\n"
                    isInsertNew = isInsertNew & "\r\n"

                    For i = 0 To redeemedVouchers.Count - 1 Step 1
                        paymentType += redeemedVouchers(i).PaymentTypeProperty & "\r\n"
                        isInsertNew += redeemedVouchers(i).ExpectedProperty & "\r\n"


                    Next
                End If
            Catch ex As Exception

            End Try

            Dim entReport = New List(Of printTillBalanceDTO)
            ' Each order discount row is added to totalEatClub. That total starts at zero in this
            ' branch, so here it is simply the sum of these rows.
            entReport = tillDao.getENTReport(date1)

            Try
                If entReport.Count > 0 Then

                    paymentType = paymentType & "\r\n\r\nORDER DISCOUNT (ETC)\r\n"
                    isInsertNew = isInsertNew & "\r\n" & "\r\n" & "\r\n"
                    paymentType = paymentType & "=====================\r\n"
                    isInsertNew = isInsertNew & "\r\n"

                    For i = 0 To entReport.Count - 1 Step 1
                        paymentType += entReport(i).PaymentTypeProperty & "\r\n"
                        isInsertNew += entReport(i).ExpectedProperty & "\r\n"

                        ' This sum is subtracted from the takeaway discount below.
                        totalEatClub += entReport(i).ExpectedProperty
                    Next
                End If
            Catch ex As Exception

            End Try

            ''''' TAKEAWAY DISCOUNTS 
            Dim takeawayDiscount As Double
            ' This query is keyed by the till's order ID rather than by date1, and it runs outside
            ' the Try.
            takeawayDiscount = printDAO.getTotalDiscount_ByOrder(tillDTO.t_orderIDProperty)
            Try
                If takeawayDiscount > 0 Then

                    paymentType = paymentType & "\r\n\r\nTA DISCOUNTS\r\n"
                    isInsertNew = isInsertNew & "\r\n" & "\r\n" & "\r\n"
                    paymentType = paymentType & "=============\r\n"
                    isInsertNew = isInsertNew & "\r\n"

                    paymentType = paymentType & "Total: " & "\r\n"
                    ' The printed amount is the takeaway discount minus the order discount sum,
                    ' for example 80 − 30 = 50. The section appears only when the raw discount is
                    ' positive, so the printed figure can be zero or negative.
                    isInsertNew = isInsertNew & String.Format("{0:C}", CType(takeawayDiscount - totalEatClub, Double)) & "\r\n"

                End If
            Catch ex As Exception

            End Try

            Dim deletedReport = New List(Of printTillBalanceDTO)
            ' Deleted orders are listed with their amounts but are not totalled.
            deletedReport = tillDao.getDeletedReport(date1)

            Try
                If deletedReport.Count > 0 Then

                    paymentType = paymentType & "\r\n\r\nDELETED ORDERS\r\n"
                    isInsertNew = isInsertNew & "\r\n" & "\r\n" & "\r\n"
                    paymentType = paymentType & "================\r\n"
                    isInsertNew = isInsertNew & "\r\n"

                    For i = 0 To deletedReport.Count - 1 Step 1
                        paymentType += deletedReport(i).PaymentTypeProperty & "\r\n"
                        isInsertNew += deletedReport(i).ExpectedProperty & "\r\n"

                    Next
                End If
            Catch ex As Exception

            End Try

            ''' till history
            Dim tillHist = New List(Of printTillBalanceDTO)
            tillHist = tillDao.getTillHistory(date1)


            Try
                If tillHist.Count > 0 Then

                    ' History lines go only into the labels column with no amounts to match,
                    ' because nothing is added to the amounts column after this point.
                    paymentType += "\r\n\r\nOpen Till History\r\n=============\r\n"
                    For i = 0 To tillHist.Count - 1 Step 1

                        paymentType = paymentType & tillHist(i).PaymentTypeProperty & "\r\n\r\n"

                    Next

                End If
            Catch ex As Exception

            End Try

            ''' end till history
        End If

        ' The footer is added in both parts whenever isAdvanced is not 1, and only to the labels
        ' column.
        If isAdvanced <> 1 Then


            ''' number of covers
            Dim lis_invoiceIDs = New List(Of Integer)
            lis_invoiceIDs.Add(tillDTO.t_orderIDProperty)
            Try
                ' For businesses whose upper-cased name contains a particular name, the footer
                ' shows food and beverage totals for the till's order ID. The two calls differ
                ' only in their second argument, 1 for food and 0 for beverages.
                If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("EMBERHOUSE") Then
                    Dim total As String = "\r\n\r\n" & "Food: " & String.Format("{0:C}", orderDAO.getOrderTotalSummary(lis_invoiceIDs, 1, 1)) & ", " & _
                                        "Beverages: " & String.Format("{0:C}", orderDAO.getOrderTotalSummary(lis_invoiceIDs, 0, 1))
                    paymentType += total
                End If
            Catch ex As Exception

            End Try


            ''''''''''''''''''''''
            If lst_tillPayments.Count > 0 Then

                ' The transaction count and session time are read from the first row of
                ' lst_tillPayments. In part one that is the all-tills list loaded above; in part
                ' two it is the list from the first query.
                paymentType += "\r\n\r\n\r\nTransactions: " & lst_tillPayments(0).TransactionsProperty & " (Covers: " & orderDAO.getNumberOfPeople(tillDTO.t_orderIDProperty) & ")"
                ' Covers and totals are fetched separately for takeaway (0) and dine-in (1), each
                ' bounded by the till's payment ID.
                paymentType += "\r\nT/A (" & printDAO.getTillReportCovers(0, tillDTO.t_paymentIDProperty) & "): " & String.Format("{0:C}", printDAO.getTillReportTotal(0, tillDTO.t_paymentIDProperty)) &
                                ". Dine-In (" & printDAO.getTillReportCovers(1, tillDTO.t_paymentIDProperty) & "): " & String.Format("{0:C}", printDAO.getTillReportTotal(1, tillDTO.t_paymentIDProperty)) & "."


                paymentType += "\r\nSession Opened: " & lst_tillPayments(0).SessionOpenedProperty

                ' The run time is written as weekday, day, short month and year followed by a
                ' 24-hour time.
                paymentType += "\r\nReport Run: " & Format(Now, "dddd, dd MMM yyyy") & " at " & Now.ToString("HH:mm") & ""
            End If

        End If

        ' The amounts string goes in before the labels string, so the two-column layout depends on
        ' this order.
        printArrayList.Add(isInsertNew)
        printArrayList.Add(paymentType)

        Return printArrayList

    End Function
    ''''''''''''''''''''''''END TILL REPORT

#End Region


End Class

End Namespace
