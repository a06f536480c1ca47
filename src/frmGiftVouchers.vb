Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Customer

Public Class frmGiftVouchers

    ''' <summary>
    ''' What is left to pay; a voucher covers at most this much.
    ''' </summary>
    Public orderRemaining As Double = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Lists the gift vouchers with value left, leaving out those already taken for a table.
    ''' </summary>
    Private Sub frmGiftVouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblRemaining.Text = "Remaining: " & String.Format("{0:C}", orderRemaining)
        Dim vouchers As List(Of voucherToUseDTO) = New simplyTouchDAOImpl().getGiftVouchers()
        Dim taken = frmMain.voucherToUseTemp.Select(Function(v) v.t_voucherIDProperty).ToList()
        dg_Vouchers.DataSource = vouchers.Where(Function(v) CDbl(v.t_voucherAmountProperty) > 0 And Not taken.Contains(v.t_voucherIDProperty)).Select(Function(v) New With {.Voucher = v.t_voucherIDProperty, .Balance = CDbl(v.t_voucherAmountProperty)}).ToList()
    End Sub

    ''' <summary>
    ''' The chosen voucher goes on this table's list for the amount it pays: its balance, or
    ''' what is left to pay when that is less.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click, dg_Vouchers.CellDoubleClick
        If dg_Vouchers.SelectedRows.Count = 0 Or orderRemaining <= 0 Then Exit Sub
        Dim voucher As New voucherToUseDTO
        voucher.t_voucherIDProperty = dg_Vouchers.SelectedRows(0).Cells(0).Value
        voucher.t_voucherAmountProperty = Math.Min(CDbl(dg_Vouchers.SelectedRows(0).Cells(1).Value), orderRemaining)
        voucher.t_usedProperty = 0
        voucher.tableNameProperty = frmMain.lblTableNumber.Text
        frmMain.voucherToUse.Add(voucher)
        frmMain.voucherToUseTemp.Add(voucher)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
