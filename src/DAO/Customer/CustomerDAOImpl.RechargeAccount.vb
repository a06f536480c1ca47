Imports System.Data.SqlClient

Namespace DAO.Customer
    Partial Public Class CustomerDAOImpl

        ''' <summary>
        ''' Tops up the customer's account credit (a customerLoyalty row with no invoice).
        ''' </summary>
        Sub rechargeAccount(ByVal customerID As Integer, ByVal amount As Double, ByVal chargeHow As String)
            ' Adds a credit row with invoice 0 and t_total 0, so getTotalCreditRemaining counts
            ' the amount as a charge; the date is the database server's current time.
            Dim cmd As New SqlCommand("insert into customerLoyalty (t_invoice, t_customerID, t_total, t_date, t_charge_how, t_charge) values (0, @customerID, 0, {fn now()}, @chargeHow, @amount)")
            cmd.Parameters.AddWithValue("@customerID", customerID)
            cmd.Parameters.AddWithValue("@chargeHow", If(chargeHow, ""))
            cmd.Parameters.AddWithValue("@amount", amount)
            ' Failures are logged under CUF1 and not thrown, so the caller cannot tell whether the
            ' top-up was stored.
            runNonQuery(cmd, "CUF1")
        End Sub

    End Class
End Namespace
