Imports JALRATIX.DAO.Customer

Public Class frmRechargeLoyaltyFrontend

    ''' <summary>
    ''' The customer whose account is topped up, set by the caller.
    ''' </summary>
    Public customerID As Integer = 0
    Public customerName As String = ""

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmRechargeLoyaltyFrontend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCustomer.Text = customerName
        txtAmount.Text = ""
        showBalance()
        txtAmount.Select()
    End Sub

    Sub showBalance()
        lblBalance.Text = "Account balance: " & String.Format("{0:C}", New CustomerDAOImpl().getTotalCreditRemaining(customerID))
    End Sub

    ''' <summary>
    ''' Adds the typed amount to the customer's account credit, recording how it was paid.
    ''' </summary>
    Sub doRecharge(ByVal chargeHow As String)
        Dim amount As Double = Math.Round(Val(txtAmount.Text.Replace("$", "")), 2)
        If amount <= 0 Then Exit Sub
        Dim dao As New CustomerDAOImpl
        dao.rechargeAccount(customerID, amount, chargeHow)
        txtAmount.Text = ""
        showBalance()
    End Sub

    Private Sub btnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click
        doRecharge("Cash")
    End Sub

    Private Sub btnEftpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEftpos.Click
        doRecharge("Eftpos")
    End Sub

    ''' <summary>
    ''' Asks the caller to list this customer's invoices once the dialog closes.
    ''' </summary>
    Private Sub btnInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoices.Click
        frmMain.showInvoicesNow = 1
        Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
