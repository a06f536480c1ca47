Imports JALRATIX.DAO.Order
Imports JALRATIX.DTO.Order

''' <summary>
''' Shows each open takeaway order as a button, opens frmPayOrder for the one picked, and redraws
''' the list afterwards so it follows the orders still open.
''' </summary>
Public Class floorPlanTakeaway

    ''' <summary>
    ''' Escape just closes; this form hands no value back to its caller.
    ''' </summary>
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub floorPlanTakeaway_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadTakeaways()
    End Sub

    ''' <summary>
    ''' One button per open (unpaid) takeaway order.
    ''' </summary>
    Sub loadTakeaways()
        ' Clearing the panel first is what lets loadTakeaways run again after a payment without
        ' duplicate buttons.
        Panel2.Controls.Clear()
        For Each o As openOrders In New orderDAOImpl().getOpenTakeawayOrders()
            Dim btnOrder As New Button
            ' The button shows the table name, a line break, then "#" and the order ID, e.g. a
            ' name over "#152".
            btnOrder.Text = o.TableNameProperty & vbNewLine & "#" & o.OrderIDProperty
            ' The whole openOrders object goes in Tag, so the click handler has the table name and
            ' order ID without another query.
            btnOrder.Tag = o
            btnOrder.Size = New Size(160, 70)
            btnOrder.FlatStyle = FlatStyle.Flat
            btnOrder.ForeColor = Color.White
            AddHandler btnOrder.Click, AddressOf order_Click
            Panel2.Controls.Add(btnOrder)
        Next
    End Sub

    ''' <summary>
    ''' Opens the chosen order in frmPayOrder with its total, tips and what is left to pay; a
    ''' discount or tips added there (comeBackHere) reopen it with the new totals.
    ''' </summary>
    Private Sub order_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim o As openOrders = CType(sender, Button).Tag
        Dim orders As New orderDAOImpl
        ' The loop repeats only while frmPayOrder sets comeBackHere to 1; resetting it to 0 at the
        ' start of each pass means the loop ends unless the payment form asks again.
        Do
            frmPayOrder.comeBackHere = 0
            ' Totals are fetched again on each pass, for all orders under that table name, then
            ' narrowed to the row whose ID matches theOrderIDProperty, so a discount or tip from
            ' the last pass shows in the new figures.
            For Each p As paymentRestaurantDTO In orders.getRestaurantTotalOrder(o.TableNameProperty, 0)
                If p.OrderIDProperty = o.theOrderIDProperty Then
                    frmPayOrder.orderID = p.OrderIDProperty
                    frmPayOrder.isMulti = 0
                    frmPayOrder.orderTotal = p.orderTotalProperty
                    frmPayOrder.orderRemaining = p.OrderRemainingProperty
                    frmPayOrder.lblOrderID.Text = p.OrderIDProperty
                    frmPayOrder.lblTipsTotal.Text = orders.getTips(p.OrderIDProperty)
                    ' Exit For stops at the first match, so the dialog opens once per pass; if no
                    ' row matches, no dialog opens, comeBackHere stays 0 and the loop ends.
                    frmPayOrder.ShowDialog()
                    Exit For
                End If
            Next
        Loop While frmPayOrder.comeBackHere = 1
        ' Runs after the last dialog closes, so the buttons reflect any order paid in the
        ' meantime.
        loadTakeaways()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
