Imports JALRATIX.Common
Imports JALRATIX.DAO.Order

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Table options"
    ''' <summary>
    ''' The barcode guard and the staff login that every table option asks for; false stops it.
    ''' </summary>
    Private Function tableOptionAllowed(ByVal loginCode As Integer) As Boolean
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Return False
        End If
        If isLoggedIn = 0 And dontAskForLoginAgain = 0 Then
            goBackAfterLogin = loginCode
            showLogin()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Calls a course away: the line goes to the kitchen screen on the table's first order.
    ''' </summary>
    Private Sub callAway(ByVal course As String)
        Dim dao As New orderDAOImpl
        Dim orders As List(Of DTO.Order.paymentRestaurantDTO) = dao.getRestaurantTotalOrder("TABLE: " & getTableName(TableTakeawaySelected), 0)
        If orders.Count = 0 Then Exit Sub
        dao.addToKitchenMonitor(orders(0).OrderIDProperty, 1, "*** AWAY " & course & " *** " & getTableName(TableTakeawaySelected), 1)
        frmInformation.lblInformation.Text = course & " called away for table " & getTableName(TableTakeawaySelected) & "."
        hideThenShow(1)
    End Sub

    Private Sub btnAwayEntree_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(4) Then callAway("ENTREE")
    End Sub

    Private Sub btnAwayMains_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(5) Then callAway("MAINS")
    End Sub

    Private Sub btnAwayDessert_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(6) Then callAway("DESSERT")
    End Sub

    Private Sub btnAwayLogs_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(7) Then hideThenShow(8)
    End Sub

    Private Sub btnMerge_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(8) Then btnMergeOrder_Main_Click(sender, e)
    End Sub

    Private Sub btnDiscountOrder_Click(ByVal sender As Object, ByVal e As EventArgs)
        If tableOptionAllowed(10) Then
            hideThenShow(15)
            populateTableOptions()
        End If
    End Sub

    Private Sub btnCovers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCovers.Click
        If tableOptionAllowed(11) Then
            hideThenShow(17)
            populateTableOptions()
        End If
    End Sub

    Private Sub dgTableCart_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgTableCart.DoubleClick
        If tableOptionAllowed(13) Then
            hideThenShow(16)
            populateTableOptions()
        End If
    End Sub
#End Region

End Class
