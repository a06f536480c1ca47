Imports System.Windows.Forms
Imports JALRATIX.DTO.Order

Public Class FormsTests

    ''' <summary>
    ''' Shows the dialog modally and, once it is on screen, does what the user would.
    ''' </summary>
    Private Shared Sub showAndDo(ByVal form As Form, ByVal userAction As Action)
        AddHandler form.Shown, Sub(s, e) form.BeginInvoke(userAction)
        form.ShowDialog()
    End Sub

    Private Shared Function ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub ErrorDialogAnswersOneForOkay()
        Dim dialog As New frmError
        ctl(dialog, "lblError").Text = "You are about to delete Order ID 7" & vbCrLf & "Are you sure?"
        showAndDo(dialog, Sub() ctl(dialog, "btnOk").PerformClick())
        Assert.Equal(1, dialog.returnClick)
    End Sub

    <Fact>
    Public Sub ErrorDialogAnswersTwoForCancel()
        Dim dialog As New frmError
        showAndDo(dialog, Sub() ctl(dialog, "btnCancel").PerformClick())
        Assert.Equal(2, dialog.returnClick)
    End Sub

    <Fact>
    Public Sub TipsDialogHandsBackTheTypedAmount()
        Dim dialog As New frmTips
        showAndDo(dialog, Sub()
                              ctl(dialog, "txtAmount").Text = "$12.50"
                              ctl(dialog, "btnOk").PerformClick()
                          End Sub)
        Assert.Equal(12.5, dialog.theAmount)
    End Sub

    <Fact>
    Public Sub SplitBillLeavesEachTenderInPayOrdersPaymentsAndTheChange()
        Dim dialog As New frmSplitBill
        dialog.YYcustomerID = 1000
        dialog.YYorderTotal = 50
        dialog.YYremainingTotal = 50
        showAndDo(dialog, Sub()
                              ctl(dialog, "txtAmount").Text = "20"
                              ctl(dialog, "btnVisa").PerformClick()
                              ctl(dialog, "txtAmount").Text = "40"
                              ctl(dialog, "btnCash").PerformClick()
                          End Sub)
        Assert.Equal({"Visa", "Cash"}, frmPayOrder.allPayments.Select(Function(p) p.t_paymentMethodProperty).ToArray())
        Assert.Equal({20.0, 40.0}, frmPayOrder.allPayments.Select(Function(p) p.paidProperty).ToArray())
        Assert.Equal(10.0, frmPayOrder.changeFromSplit)
    End Sub

    <Fact>
    Public Sub DiscountDialogTurnsAPercentIntoAnAmountMarkedAsDiscount()
        Dim dialog As New frmDiscountTable
        dialog.orderTotal = 80
        dialog.t_orderID = "1005"
        showAndDo(dialog, Sub()
                              ctl(dialog, "txtAmount").Text = "10"
                              ctl(dialog, "chkPercent").Checked = True
                              ctl(dialog, "btnDiscount").PerformClick()
                          End Sub)
        Assert.Equal(8.0, dialog.amountEntered)
        Assert.Equal(1, dialog.btnMinusPlus)
    End Sub

End Class
