' Handles a cash-tender keypad that builds an amount as text and turns each confirmed amount into
' a payment entry for a split payment. Digit and dot buttons append characters to YYtheLabel and
' reparse it into YYAmountEntered. Denomination buttons add a fixed value that depends on
' Constants.defaultCulture, then call YYbtnCash_Click when txtChange_2 reads zero or more.
' YYpopulatePayment uses YYAmountEntered and YYremainingTotal to add a paymentDTO to YYallPayments
' and reset the keypad state. Once the remaining total falls to 0.5 or below, it settles any
' overpayment as change and hands the collected payments to XXallPayments.
Imports Tyro.Integ
Imports JALRATIX.DTO.Order
Imports JALRATIX.Common
Imports CrystalDecisions.CrystalReports.Engine
Imports JALRATIX.BAL

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records one payment of the given method against YYremainingTotal. An entered amount of zero
    ''' means the whole remaining total is paid with this method; otherwise only the entered amount
    ''' is taken and the keypad is cleared for the next entry. Example: with 30 remaining and 50
    ''' entered, a 50 payment is added and the remaining total becomes -20, which the settle step
    ''' below turns into a 30 payment and 20 change.
    ''' </summary>
    Sub YYpopulatePayment(ByVal paymentType As String)

        'Add payment to payment collection
        Dim paymentEntry As paymentDTO

        ' No keyed amount: the payment covers everything still owed, so the remaining total drops
        ' straight to zero, and txtTotal_2, lblAlreadyPaid_2 and YYtheLabel are not touched on
        ' this path.
        If YYAmountEntered = 0 Then
            paymentEntry = New paymentDTO
            paymentEntry.paidProperty = YYremainingTotal

            paymentEntry.t_paymentMethodProperty = paymentType
            YYallPayments.Add(paymentEntry)

            YYremainingTotal = 0
        Else
            paymentEntry = New paymentDTO
            paymentEntry.paidProperty = YYAmountEntered
            paymentEntry.t_paymentMethodProperty = paymentType
            YYallPayments.Add(paymentEntry)

            ' Can go negative when more was entered than owed; the settle step below relies on
            ' that sign to detect change.
            YYremainingTotal = YYremainingTotal - YYAmountEntered

            ' Shows the amount still owed in the current culture's currency format after each
            ' partial payment.
            txtTotal_2.Text = String.Format("{0:C}", YYremainingTotal)

            ' The first recorded amount replaces an empty or zero label; later ones are appended
            ' after a comma, giving text such as "Cash: $20.00, Card: $10.00" under a dollar
            ' culture.
            If lblAlreadyPaid_2.Text = "" Or lblAlreadyPaid_2.Text = "$0.00" Then
                lblAlreadyPaid_2.Text = paymentType & ": " & String.Format("{0:C}", YYAmountEntered)
            Else
                lblAlreadyPaid_2.Text = lblAlreadyPaid_2.Text & ", " & paymentType & ": " & String.Format("{0:C}", YYAmountEntered)
            End If

            ' Clearing the text, the amount and the dot count together lets the next entry start
            ' fresh, including accepting a new decimal point.
            YYtheLabel = ""
            YYAmountEntered = 0
            YYDotEntered = 0
            YYmakeDouble()

        End If

        ' A remaining total of up to 0.5 counts as settled; a positive remainder in that range is
        ' left as it is, with no change recorded and no payment adjusted.
        If YYremainingTotal <= 0.5 Then

            ' Overpayment: the last payment is cut back by the excess so the payments add up to
            ' the amount owed, and the excess is kept as change. With a remaining total of -20 and
            ' a last payment of 50, the payment becomes 30.
            If YYremainingTotal < 0 Then
                Dim lastPayment As paymentDTO
                ' The last entry is the one appended earlier in this same call.
                lastPayment = YYallPayments(YYallPayments.Count - 1)
                lastPayment.paidProperty = lastPayment.paidProperty + YYremainingTotal

                Try
                    ' Negating the negative remainder gives the change as a positive amount, 20 in
                    ' the example above.
                    XXchangeFromSplit = YYremainingTotal * -1
                Catch ex As Exception

                End Try
            End If

            ' This method assigns XXallPayments only on the settled path, so partial payments are
            ' not passed on.
            XXallPayments = YYallPayments

            ' Also cleared only on the settled path; a partial payment leaves YYdoNotExit
            ' unchanged here.
            YYdoNotExit = 0

        End If

    End Sub

    ''' <summary>
    ''' Adds a decimal point to the amount being typed.
    ''' </summary>
    Private Sub YYbtn_Dot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_Dot.Click

        ' While barcodeFlag is 1 the keypad input is not taken, and an error is shown only when
        ' enterKeyPressed returns 1.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' The counter rises on every press, so only the first press after a reset can pass the
            ' check below.
            YYDotEntered = YYDotEntered + 1

            ' Only the first dot is appended, and none when the amount already holds one; further
            ' dots are counted but ignored until the count is reset after a payment.
            If YYDotEntered = 1 AndAlso InStr(YYtheLabel, ".") = 0 Then

                YYtheLabel = YYtheLabel + "."

                ' A label that is only a dot has no number to parse, so the amount keeps its
                ' previous value; for "12." the amount becomes 12.
                If YYtheLabel <> "." Then
                    YYAmountEntered = CDbl(YYtheLabel)
                End If

            End If

            YYmakeDouble()

        End If


    End Sub

    ''' <summary>
    ''' Quick-cash button that adds five units to the typed amount and, if txtChange_2 then reads
    ''' zero or more, tenders the amount as cash at once. All three culture branches add the same
    ''' value.
    ''' </summary>
    Private Sub btn5Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then
                If YYtheLabel = "" Then
                    ' YYtheLabel holds text, so the number is stored in its string form and parsed
                    ' back below. Example: from an empty label, two presses give "5" and then
                    ' "10".
                    YYtheLabel = 5
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 5
                End If
            ElseIf Constants.defaultCulture = "ar-SA" Then
                If YYtheLabel = "" Then
                    YYtheLabel = 5
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 5
                End If
            Else
                If YYtheLabel = "" Then
                    YYtheLabel = 5
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 5
                End If

            End If


            ' Keeps the numeric amount in step with the text before YYmakeDouble runs and the
            ' change check reads txtChange_2.
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            ' Tenders automatically once the change field shows no shortfall; otherwise the amount
            ' stays on the keypad so more can be added.
            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds ten units and may tender as cash, the same way the five-unit button does; every culture
    ''' branch adds the same value.
    ''' </summary>
    Private Sub btn10Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 10
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 10
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 10
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 10
                End If
            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 10
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 10
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds a culture-dependent note value, 50 under ar-SA and 20 otherwise, then may tender as
    ''' cash like the other note buttons.
    ''' </summary>
    Private Sub btn20Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 20
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 20
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                ' Under ar-SA this button stands for 50, not 20, so two presses from empty give
                ' "100".
                If YYtheLabel = "" Then
                    YYtheLabel = 50
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 50
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 20
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 20
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds 100 under ar-SA and 50 otherwise, then may tender as cash.
    ''' </summary>
    Private Sub btn50Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn50Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 50
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 50
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 100
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 100
                End If

            Else
                If YYtheLabel = "" Then
                    YYtheLabel = 50
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 50
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds 500 under ar-SA and 100 otherwise, then may tender as cash.
    ''' </summary>
    Private Sub btn100Dollars_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn100Dollars_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 100
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 100
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 500
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 500
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 100
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 100
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds 0.01 under ar-AE and 0.05 otherwise, then may tender as cash like the note buttons.
    ''' </summary>
    Private Sub btn5Cents_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5Cents_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.01
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.01
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.05
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.05
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 0.05
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.05
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds 0.05 under ar-AE and 0.1 otherwise, then may tender as cash.
    ''' </summary>
    Private Sub btn10Cents_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10Cents_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.05
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.05
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.1
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.1
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 0.1
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.1
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds 0.1 under ar-AE, 0.25 under ar-SA and 0.2 otherwise, then may tender as cash.
    ''' </summary>
    Private Sub btn20Cents_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20Cents_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else

            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.1
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.1
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.25
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.25
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 0.2
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.2
                End If

            End If


            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Adds 0.25 under ar-AE and 0.5 otherwise, then may tender as cash.
    ''' </summary>
    Private Sub btn50Cents_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn50Cents_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If Constants.defaultCulture = "ar-AE" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.25
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.25
                End If

            ElseIf Constants.defaultCulture = "ar-SA" Then

                If YYtheLabel = "" Then
                    YYtheLabel = 0.5
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.5
                End If

            Else

                If YYtheLabel = "" Then
                    YYtheLabel = 0.5
                Else
                    YYtheLabel = CDbl(YYtheLabel) + 0.5
                End If

            End If

            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()

            If CDbl(txtChange_2.Text) >= 0.0 Then

                YYbtnCash_Click(sender, e)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Digit buttons append their digit to the text and reparse it, so pressing 1, 2, dot and 5
    ''' gives 12.5. A lone "0" parses to zero, which YYpopulatePayment treats as paying the whole
    ''' remaining total.
    ''' </summary>
    Private Sub YYbtn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_0.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "0"
            ' Reparsing the whole text after each digit keeps YYAmountEntered equal to what the
            ' label shows. Unlike the denomination buttons, digit entry never tenders on its own.
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    ''' <summary>
    ''' Appends 1, following the same flow as the zero button.
    ''' </summary>
    Private Sub YYbtn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_1.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "1"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    ''' <summary>
    ''' Appends 2, following the same flow as the zero button.
    ''' </summary>
    Private Sub YYbtn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_2.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "2"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    Private Sub YYbtn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_3.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "3"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    Private Sub YYbtn_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_4.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "4"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    ''' <summary>
    ''' Appends 5; like every digit button, it only adds a character and never triggers payment.
    ''' </summary>
    Private Sub YYbtn_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_5.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "5"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If

    End Sub

    Private Sub YYbtn_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_6.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "6"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    Private Sub YYbtn_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_7.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "7"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If

    End Sub

    Private Sub YYbtn_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_8.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "8"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub

    ''' <summary>
    ''' Appends 9; like every keypad button, it is ignored apart from the possible error while
    ''' barcodeFlag is 1.
    ''' </summary>
    Private Sub YYbtn_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YYbtn_9.Click

        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            YYtheLabel = YYtheLabel + "9"
            YYAmountEntered = CDbl(YYtheLabel)
            YYmakeDouble()
        End If


    End Sub


End Class
