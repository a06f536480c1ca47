Imports System.Data.SqlClient
Imports JALRATIX.DTO.Customer
Imports JALRATIX.DTO.SimplyTouchForTakeaway

Namespace DAO.simplyTouchForTakeaway
    Partial Public Class simplyTouchDAOImpl

        ''' <summary>
        ''' Unused gift vouchers with their balance (amount less what Voucher payments took).
        ''' </summary>
        Function getGiftVouchers() As List(Of voucherToUseDTO)
            ' Each row's balance is its amount less the sum of its Voucher payments, and isnull
            ' gives a voucher with no payments its full amount and treats a null t_used as unused.
            ' For example, a 50 voucher with Voucher payments of 20 and 10 has a balance of 20.
            Dim cmd As New SqlCommand("select t_voucherID, isnull(t_amount, 0) - (select isnull(sum(t_paid), 0) from payments P where P.t_voucherID = V.t_voucherID and P.t_paymentMethod = 'Voucher') as balance from giftVouchers V where isnull(t_used, 0) = 0 order by ID", DBConnection)
            Dim theList As New List(Of voucherToUseDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim v As New voucherToUseDTO
                    v.t_voucherIDProperty = r("t_voucherID")
                    v.t_voucherAmountProperty = CDbl(r("balance"))
                    theList.Add(v)
                End While
            Catch ex As Exception
                ' On an error the list keeps whatever rows were read before it, so the caller gets
                ' a partial or empty list rather than an exception.
                insertError("SF1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' 1 when t_pass is the passcode of a shown admin staff member (the back-office password).
        ''' </summary>
        Function checkPassword(ByVal t_pass As String) As Integer
            Dim cmd As New SqlCommand("select count(*) from staff where isnull(t_admin, 0) = 1 and t_show = 1 and t_passcode = @pass", DBConnection)
            ' Val reads the leading number of the text and gives 0 for empty or non-numeric text,
            ' so "1234x" is compared as 1234 and a null passcode as 0.
            cmd.Parameters.AddWithValue("@pass", CInt(Val(If(t_pass, ""))))
            Dim found As Integer = 0
            Try
                DBConnection.Open()
                found = CInt(cmd.ExecuteScalar())
            Catch ex As Exception
                insertError("SF2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            ' An error leaves found at 0, so a failed check reads the same as a wrong passcode.
            Return If(found > 0, 1, 0)
        End Function

        ''' <summary>
        ''' Writes the options row (adding it when there is none); the cash drawer name is kept in
        ''' the registry, where getOptions reads it.
        ''' </summary>
        Function updateOptions(ByVal options As optionsDTO) As Integer
            ' With no where clause the update writes every options row. The command gets no
            ' connection here because runNonQuery attaches the shared one.
            Dim cmd As New SqlCommand("update options set t_printerName = @t_printerName, t_sentToPrinterBar = @t_sentToPrinterBar, t_sentToPrinterPizza = @t_sentToPrinterPizza, t_printerA = @t_printerA, t_printerB = @t_printerB, t_printerC = @t_printerC, t_printerD = @t_printerD, t_printerE = @t_printerE, alwaysPrint = @alwaysPrint, customerDisplay = @customerDisplay, isPCEftpos = @isPCEftpos, isTyro = @isTyro, outOfStockReminder = @outOfStockReminder, reLogout = @reLogout, staffDiscountNote = @staffDiscountNote, stockReminder = @stockReminder")
            cmd.Parameters.AddWithValue("@t_printerName", If(options.T_printerNameProperty, ""))
            cmd.Parameters.AddWithValue("@t_sentToPrinterBar", If(options.T_sentToPrinterBarProperty, ""))
            cmd.Parameters.AddWithValue("@t_sentToPrinterPizza", If(options.T_sentToPrinterPizzaProperty, ""))
            cmd.Parameters.AddWithValue("@t_printerA", If(options.t_printerAProperty, ""))
            cmd.Parameters.AddWithValue("@t_printerB", If(options.t_printerBProperty, ""))
            cmd.Parameters.AddWithValue("@t_printerC", If(options.t_printerCProperty, ""))
            cmd.Parameters.AddWithValue("@t_printerD", If(options.t_printerDProperty, ""))
            cmd.Parameters.AddWithValue("@t_printerE", If(options.t_printerEProperty, ""))
            cmd.Parameters.AddWithValue("@alwaysPrint", options.alwaysPrintProperty)
            cmd.Parameters.AddWithValue("@customerDisplay", options.customerDisplayProperty)
            cmd.Parameters.AddWithValue("@isPCEftpos", options.isPCEftposProperty)
            cmd.Parameters.AddWithValue("@isTyro", options.isTyroProperty)
            cmd.Parameters.AddWithValue("@outOfStockReminder", options.outOfStockReminderProperty)
            cmd.Parameters.AddWithValue("@reLogout", options.reLogoutProperty)
            cmd.Parameters.AddWithValue("@staffDiscountNote", options.staffDiscountNoteProperty)
            cmd.Parameters.AddWithValue("@stockReminder", options.stockReminderProperty)
            ' Zero rows means there was no options row to update, so the same command is rerun as
            ' an insert with its parameters kept. A failed update also returns 0, so it leads to
            ' the insert too.
            Dim rows As Integer = runNonQuery(cmd, "SF3")
            If rows = 0 Then
                cmd.CommandText = "insert into options (t_printerName, t_sentToPrinterBar, t_sentToPrinterPizza, t_printerA, t_printerB, t_printerC, t_printerD, t_printerE, alwaysPrint, customerDisplay, isPCEftpos, isTyro, outOfStockReminder, reLogout, staffDiscountNote, stockReminder) values (@t_printerName, @t_sentToPrinterBar, @t_sentToPrinterPizza, @t_printerA, @t_printerB, @t_printerC, @t_printerD, @t_printerE, @alwaysPrint, @customerDisplay, @isPCEftpos, @isTyro, @outOfStockReminder, @reLogout, @staffDiscountNote, @stockReminder)"
                rows = runNonQuery(cmd, "SF4")
            End If
            Try
                ' The key is opened writable under LocalMachine. OpenSubKey gives Nothing when the
                ' key is missing, so SetValue then throws and the failure is logged as SF5 without
                ' changing the returned row count.
                Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                key.SetValue("cashDrawer", If(options.T_cashDrawerProperty, ""))
                key.Close()
            Catch ex As Exception
                insertError("SF5 " & ex.Message)
            End Try
            ' The count comes from the insert when it ran, and from the update otherwise.
            Return rows
        End Function

    End Class
End Namespace
