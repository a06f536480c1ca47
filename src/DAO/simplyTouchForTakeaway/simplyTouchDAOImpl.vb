Imports System.Data.SqlClient
Imports JALRATIX.Common
Imports JALRATIX.DTO.SimplyTouchForTakeaway
Imports JALRATIX.DTO.Printing

Namespace DAO.simplyTouchForTakeaway
    ''' <summary>
    ''' Every query method follows one pattern: build a command, open the shared connection, read or
    ''' execute, pass any error text with a short code to insertError, and close in Finally. It then
    ''' returns defaults or the rows read so far.
    ''' </summary>
    Public Class simplyTouchDAOImpl

        ''' <summary>
        ''' One connection per DAO instance, opened and closed by each method around its own query.
        ''' Open on an already open connection throws, so calls on one instance must not overlap.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' Stamps the row with the server's clock through the ODBC {fn now()} escape and writes
        ''' t_synced as 0. Every exception is swallowed, so logging never throws into the caller's
        ''' Catch, and 0 is returned when the row wasn't written.
        ''' </summary>
        Function insertError(ByVal t_error As String) As Integer
            Dim cmd As New SqlCommand("insert into errorLog (t_error, t_date, t_synced) values (@error, {fn now()}, 0)", DBConnection)
            cmd.Parameters.AddWithValue("@error", If(t_error, ""))
            Dim rows As Integer = 0
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
            Finally
                DBConnection.Close()
            End Try
            Return rows
        End Function

        ''' <summary>
        ''' Attaches the shared connection, which is why commands elsewhere are built without one.
        ''' It returns the rows affected, or 0 on error, so callers can't tell an error from a
        ''' command that matched nothing.
        ''' </summary>
        Private Function runNonQuery(ByVal cmd As SqlCommand, ByVal errCode As String) As Integer
            Dim rows As Integer = 0
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
                insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return rows
        End Function

        Function getOptions() As optionsDTO
            ' Every column is wrapped in isnull, so the CInt conversions below never meet DBNull.
            ' With several rows, top 1 takes whichever row the server returns first.
            Dim cmd As New SqlCommand("select top 1 isnull(t_printerName,'') as t_printerName, isnull(t_sentToPrinterBar,'') as t_sentToPrinterBar, isnull(t_sentToPrinterPizza,'') as t_sentToPrinterPizza, isnull(t_printerA,'') as t_printerA, isnull(t_printerB,'') as t_printerB, isnull(t_printerC,'') as t_printerC, isnull(t_printerD,'') as t_printerD, isnull(t_printerE,'') as t_printerE, isnull(alwaysPrint,0) as alwaysPrint, isnull(customerDisplay,0) as customerDisplay, isnull(isPCEftpos,0) as isPCEftpos, isnull(isTyro,0) as isTyro, isnull(outOfStockReminder,0) as outOfStockReminder, isnull(reLogout,0) as reLogout, isnull(staffDiscountNote,0) as staffDiscountNote, isnull(stockReminder,0) as stockReminder, isnull(t_cashDrawer,'') as t_cashDrawer from options", DBConnection)
            Dim o As New optionsDTO
            o.T_cashDrawerProperty = ""
            Try
                ' The registry value wins over the table: it is read first, and the t_cashDrawer
                ' column is used only when the registry gives empty text. A missing key makes
                ' OpenSubKey return Nothing, and the silent Catch then keeps the empty default.
                Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                o.T_cashDrawerProperty = CStr(If(key.GetValue("cashDrawer"), ""))
                key.Close()
            Catch ex As Exception
            End Try
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' With no options row every property keeps its default, and the cash drawer stays
                ' as the registry gave it.
                If r.Read() Then
                    o.T_printerNameProperty = r("t_printerName")
                    o.T_sentToPrinterBarProperty = r("t_sentToPrinterBar")
                    o.T_sentToPrinterPizzaProperty = r("t_sentToPrinterPizza")
                    o.t_printerAProperty = r("t_printerA")
                    o.t_printerBProperty = r("t_printerB")
                    o.t_printerCProperty = r("t_printerC")
                    o.t_printerDProperty = r("t_printerD")
                    o.t_printerEProperty = r("t_printerE")
                    o.alwaysPrintProperty = CInt(r("alwaysPrint"))
                    o.customerDisplayProperty = CInt(r("customerDisplay"))
                    o.isPCEftposProperty = CInt(r("isPCEftpos"))
                    o.isTyroProperty = CInt(r("isTyro"))
                    o.outOfStockReminderProperty = CInt(r("outOfStockReminder"))
                    o.reLogoutProperty = CInt(r("reLogout"))
                    o.staffDiscountNoteProperty = CInt(r("staffDiscountNote"))
                    o.stockReminderProperty = CInt(r("stockReminder"))
                    If o.T_cashDrawerProperty = "" Then o.T_cashDrawerProperty = r("t_cashDrawer")
                End If
            Catch ex As Exception
                insertError("S1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return o
        End Function

        Function getInvoiceDetails() As invoiceDTO
            Dim cmd As New SqlCommand("select top 1 isnull(t_businessName,'') as t_businessName, isnull(t_address,'') as t_address, isnull(t_phone,'') as t_phone, isnull(t_abn,'') as t_abn from invoiceDetails", DBConnection)
            ' The fields start empty, so a missing row or a read error still returns blank text
            ' for the invoice.
            Dim inv As New invoiceDTO
            inv.t_businessNameProperty = ""
            inv.t_addressProperty = ""
            inv.t_phoneProperty = ""
            inv.t_abnProperty = ""
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    inv.t_businessNameProperty = r("t_businessName")
                    inv.t_addressProperty = r("t_address")
                    inv.t_phoneProperty = r("t_phone")
                    inv.t_abnProperty = r("t_abn")
                End If
            Catch ex As Exception
                insertError("S2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return inv
        End Function

        Function getOtherSettings() As otherSettingsDTO
            Dim cmd As New SqlCommand("select top 1 isnull(t_font,0) as t_font, isnull(t_orderOrTakeaway,0) as t_orderOrTakeaway, isnull(t_page_1,'') as t_page_1, isnull(t_page_2,'') as t_page_2, isnull(t_page_3,'') as t_page_3, isnull(t_page_4,'') as t_page_4, isnull(t_restType,0) as t_restType from otherSettings", DBConnection)
            ' Only the page texts get explicit empty defaults; the numeric fields keep the DTO's
            ' starting values when no row is read.
            Dim s As New otherSettingsDTO
            s.t_page_1Property = ""
            s.t_page_2Property = ""
            s.t_page_3Property = ""
            s.t_page_4Property = ""
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    s.t_fontProperty = CInt(r("t_font"))
                    s.t_orderOrTakeawayProperty = CInt(r("t_orderOrTakeaway"))
                    s.t_page_1Property = r("t_page_1")
                    s.t_page_2Property = r("t_page_2")
                    s.t_page_3Property = r("t_page_3")
                    s.t_page_4Property = r("t_page_4")
                    s.t_restTypeProperty = CInt(r("t_restType"))
                End If
            Catch ex As Exception
                insertError("S3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return s
        End Function

        ''' <summary>
        ''' Loads settings into the shared Constants in order: invoice details, options, other
        ''' settings, then printer names. Each loader closes the connection before the next opens
        ''' it, and the result is 1 even when a step failed and left defaults.
        ''' </summary>
        Function setAllSettings() As Integer
            Constants.invoiceDTO = getInvoiceDetails()
            Constants.optionsDTO = getOptions()
            Dim s As otherSettingsDTO = getOtherSettings()
            ' The fields are set one by one on Constants.otherSettings instead of assigning the
            ' DTO, and t_restType goes to Constants.restType.
            Constants.otherSettings.t_fontProperty = s.t_fontProperty
            Constants.otherSettings.t_orderOrTakeawayProperty = s.t_orderOrTakeawayProperty
            Constants.otherSettings.t_page_1Property = s.t_page_1Property
            Constants.otherSettings.t_page_2Property = s.t_page_2Property
            Constants.otherSettings.t_page_3Property = s.t_page_3Property
            Constants.otherSettings.t_page_4Property = s.t_page_4Property
            Constants.restType = s.t_restTypeProperty
            ' Rows 1 to 8 fill the eight printer slots; slots without a row keep their value.
            Dim cmd As New SqlCommand("select ID, isnull(t_name,'') as t_name, isnull(t_isDisplay,0) as t_isDisplay from printerNames where ID between 1 and 8 order by ID", DBConnection)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    ' Printer ID n fills slot n - 1, so ID 1 goes to index 0 and ID 8 to index 7.
                    ' The query's ID range keeps the index within 0 to 7.
                    Constants.printerNames(CInt(r("ID")) - 1) = r("t_name")
                    Constants.isPrinterDisplay(CInt(r("ID")) - 1) = CInt(r("t_isDisplay"))
                End While
            Catch ex As Exception
                insertError("S4 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return 1
        End Function

        Function getHappyHour(ByVal theDay As Integer) As List(Of happyHourDTO)
            ' A theDay of 0 matches every row through the @day = 0 test, returning all days'
            ' windows; any other value returns that day's rows only.
            Dim cmd As New SqlCommand("select t_day, t_from, t_until, t_active from happyHour where @day = 0 or t_day = @day order by t_day", DBConnection)
            cmd.Parameters.AddWithValue("@day", theDay)
            Dim theList As New List(Of happyHourDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim h As New happyHourDTO
                    h.t_dayProperty = CInt(r("t_day"))
                    h.t_fromProperty = CInt(r("t_from"))
                    h.t_untilProperty = CInt(r("t_until"))
                    h.t_activeProperty = CInt(r("t_active"))
                    theList.Add(h)
                End While
            Catch ex As Exception
                insertError("S5 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function isHappyHourNow() As Integer
            ' t_day is the weekday 1 (Sunday) to 7; t_from and t_until are hhmm.
            Dim cmd As New SqlCommand("select count(*) as theCount from happyHour where t_active = 1 and t_day = @day and t_from <= @now and t_until > @now", DBConnection)
            ' At 14:05 on a Tuesday this sends day 3 and time 1405, so a window from 1400 until
            ' 1500 matches. At 15:00 it no longer matches because t_until is exclusive. Only
            ' windows whose start is below their end on the same day can match.
            cmd.Parameters.AddWithValue("@day", Weekday(Now))
            cmd.Parameters.AddWithValue("@now", Now.Hour * 100 + Now.Minute)
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                ' Any count above 0 gives 1, and an error leaves 0, so a failed check reads as no
                ' happy hour.
                If r.Read() AndAlso CInt(r("theCount")) > 0 Then result = 1
            Catch ex As Exception
                insertError("S6 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        Function getTableNames() As List(Of tableNamesDTO)
            ' A null level reads as 1.
            Dim cmd As New SqlCommand("select tableID, isnull(t_name,'') as t_name, isnull(t_level,1) as t_level from tableNames order by tableID", DBConnection)
            Dim theList As New List(Of tableNamesDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim t As New tableNamesDTO
                    t.tableIDProperty = CInt(r("tableID"))
                    t.t_nameProperty = r("t_name")
                    t.t_levelProperty = CInt(r("t_level"))
                    theList.Add(t)
                End While
            Catch ex As Exception
                insertError("S7 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function getScaleSettings() As List(Of scaleSettingsDTO)
            ' A null baud rate reads as 9600 and a null port as empty text. Every row becomes one
            ' list entry, in the order the server returns them.
            Dim cmd As New SqlCommand("select isnull(isActive,0) as isActive, isnull(t_port,'') as t_port, isnull(t_baudRate,9600) as t_baudRate from scaleSettings", DBConnection)
            Dim theList As New List(Of scaleSettingsDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim s As New scaleSettingsDTO
                    s.isActiveProperty = CInt(r("isActive"))
                    s.t_portProperty = r("t_port")
                    s.t_baudRateProperty = CInt(r("t_baudRate"))
                    theList.Add(s)
                End While
            Catch ex As Exception
                insertError("S8 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function insertTillExpense(ByVal t_staff As String, ByVal t_notes As String, ByVal t_total As Double, ByVal t_wages As Integer) As Integer
            ' getTillExpenses filters on t_wages: 0 marks ordinary expenses and 1 marks wages, so
            ' any other value appears in neither list.
            Dim cmd As New SqlCommand("insert into tillExpenses (t_staff, t_notes, t_total, t_wages, t_date) values (@staff, @notes, @total, @wages, {fn now()})")
            cmd.Parameters.AddWithValue("@staff", If(t_staff, ""))
            cmd.Parameters.AddWithValue("@notes", If(t_notes, ""))
            cmd.Parameters.AddWithValue("@total", t_total)
            cmd.Parameters.AddWithValue("@wages", t_wages)
            Return runNonQuery(cmd, "S9")
        End Function

        ' Closes the till session: the next till report starts after the last order and payment.
        Function insertTill() As Integer
            ' Records the highest order ID and payment ID at this moment, or 0 when a table is
            ' empty. getLastTill reads this row back as the start of the next session.
            Dim cmd As New SqlCommand("insert into till (t_date, t_orderID, t_paymentID) values ({fn now()}, (select isnull(max(t_orderID),0) from orders), (select isnull(max(ID),0) from payments))")
            Return runNonQuery(cmd, "S31")
        End Function

        Function addTillHistory(ByVal theTill As tillHistoryDTO) As Integer
            ' Each entry is timestamped with server time, and getTillHistory later lists the
            ' entries made after a till start.
            Dim cmd As New SqlCommand("insert into tillHistory (t_staffID, t_staffName, t_reason, t_date) values (@staffID, @staffName, @reason, {fn now()})")
            cmd.Parameters.AddWithValue("@staffID", theTill.staffIDProperty)
            cmd.Parameters.AddWithValue("@staffName", If(theTill.staffNameProperty, ""))
            cmd.Parameters.AddWithValue("@reason", If(theTill.t_reasonProperty, ""))
            Return runNonQuery(cmd, "S10")
        End Function

        Function getLastTill() As DTO.SimplyTouchTill.tillDTO
            ' Takes the newest row by ID, not by date. With no till row the DTO comes back with
            ' its default values.
            Dim cmd As New SqlCommand("select top 1 t_date, isnull(t_orderID,0) as t_orderID, isnull(t_paymentID,0) as t_paymentID from till order by ID desc", DBConnection)
            Dim t As New DTO.SimplyTouchTill.tillDTO
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    t.t_dateProperty = r("t_date")
                    t.t_orderIDProperty = CInt(r("t_orderID"))
                    t.t_paymentIDProperty = CInt(r("t_paymentID"))
                End If
            Catch ex As Exception
                insertError("S11 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return t
        End Function

        Function getSQLDate(ByVal t_query As String) As Integer
            ' 1 when the server reads the caller's date text (month first); 0 when it fails.
            Dim cmd As New SqlCommand(t_query, DBConnection)
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then result = 1
            Catch ex As Exception
                result = 0
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        Function getDocketInformation() As docketOffersDTO
            Dim cmd As New SqlCommand("select top 1 isnull(isEnabled,0) as isEnabled, isnull(t_message,'') as t_message, isnull(t_value,0) as t_value, isnull(t_expiry,0) as t_expiry from docketOffers", DBConnection)
            ' Only the message gets an empty default; with no docketOffers row the other fields
            ' keep the DTO's starting values.
            Dim d As New docketOffersDTO
            d.t_messageProperty = ""
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then
                    d.isEnabledProperty = CInt(r("isEnabled"))
                    d.t_messageProperty = r("t_message")
                    d.t_valueProperty = CDbl(r("t_value"))
                    d.t_expiryProperty = CInt(r("t_expiry"))
                End If
            Catch ex As Exception
                insertError("S12 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return d
        End Function

        ' Reads the label/amount rows of one end-of-day section since the till was opened.
        Private Function getTillSection(ByVal sql As String, ByVal startingDate As String, ByVal errCode As String) As List(Of printTillBalanceDTO)
            ' @fromDate is sent as text, so the server converts it when comparing it with each
            ' date column, and the text must be in a format the server accepts. The comparison is
            ' strict, so rows stamped exactly at the start are left out.
            Dim cmd As New SqlCommand(sql, DBConnection)
            cmd.Parameters.AddWithValue("@fromDate", If(startingDate, ""))
            Dim theList As New List(Of printTillBalanceDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim b As New printTillBalanceDTO
                    b.PaymentTypeProperty = CStr(r("label"))
                    ' Each amount is turned into text, so sums, order IDs and dates can all share
                    ' one DTO field. An error partway through leaves the rows read so far.
                    b.ExpectedProperty = CStr(r("amount"))
                    theList.Add(b)
                End While
            Catch ex As Exception
                insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function getLoyaltyTransaction(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' Only rows with t_invoice 0 are summed, one line per charge method.
            Return getTillSection("select isnull(t_charge_how,'') as label, sum(t_charge) as amount from customerLoyalty where t_invoice = 0 and t_date > @fromDate group by t_charge_how", startingDate, "S13")
        End Function

        Function getVoucherTransaction(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' Vouchers sold since the start, summed per payment method used to buy them.
            Return getTillSection("select isnull(t_paidBy,'') as label, sum(t_amount) as amount from giftVouchers where t_date > @fromDate group by t_paidBy", startingDate, "S14")
        End Function

        Function getTillExpenses(ByVal startingDate As String, ByVal showWages As Integer) As List(Of printTillBalanceDTO)
            Dim sql As String = "select isnull(t_notes,'') as label, t_total as amount from tillExpenses where t_date > @fromDate"
            ' A showWages of 0 keeps non-wage expenses, with null treated as 0; any other value
            ' keeps only rows flagged 1.
            If showWages = 0 Then sql &= " and isnull(t_wages,0) = 0" Else sql &= " and isnull(t_wages,0) = 1"
            Return getTillSection(sql & " order by t_date", startingDate, "S15")
        End Function

        Function getVouchersRedeemed(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' Voucher payments since the start, one line per voucher ID; payments with no voucher
            ' ID are summed together as one group.
            Return getTillSection("select isnull(t_voucherID, '') as label, sum(t_paid) as amount from payments where t_paymentMethod = 'Voucher' and t_datePaid > @fromDate group by t_voucherID", startingDate, "S16")
        End Function

        Function getENTReport(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' The cast lets the note be grouped. Notes are grouped by their first 250 characters,
            ' so orders whose notes match that far are summed together.
            Return getTillSection("select isnull(CAST(t_discount_note as varchar(250)),'') as label, sum(t_discount) as amount from orders where t_show = 1 and t_discount > 0 and t_date > @fromDate group by CAST(t_discount_note as varchar(250))", startingDate, "S17")
        End Function

        Function getDeletedReport(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' The amount column carries the deleted order's ID, one line per deletion in time
            ' order.
            Return getTillSection("select isnull(t_staffName,'') + ': ' + isnull(t_notes,'') as label, orderID as amount from deletedOrders where t_date > @fromDate order by t_date", startingDate, "S18")
        End Function

        Function getTillHistory(ByVal startingDate As String) As List(Of printTillBalanceDTO)
            ' The amount column carries the entry's date, which getTillSection turns into text.
            Return getTillSection("select isnull(t_staffName,'') + ' ' + isnull(t_reason,'') as label, t_date as amount from tillHistory where t_date > @fromDate order by t_date", startingDate, "S19")
        End Function

        Function getAllMaps() As List(Of String)
            Dim cmd As New SqlCommand("select t_nickname from floorMapNames order by theID", DBConnection)
            Dim theList As New List(Of String)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    ' The placeholder goes in front only once a name is read, so an empty table
                    ' gives an empty list. Names A and B give Select one..., A, B.
                    If theList.Count = 0 Then theList.Add("Select one...")
                    theList.Add(r("t_nickname"))
                End While
            Catch ex As Exception
                insertError("S20 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function doesFloorNameExit(ByVal theName As String) As Integer
            ' Returns the match count rather than a flag, so 0 means the name is free; an error
            ' also returns 0.
            Dim cmd As New SqlCommand("select count(*) as theCount from floorMapNames where t_nickname = @name", DBConnection)
            cmd.Parameters.AddWithValue("@name", If(theName, ""))
            Dim result As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then result = CInt(r("theCount"))
            Catch ex As Exception
                insertError("S21 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return result
        End Function

        Function addFloorName(ByVal t_nickname As String) As Integer
            ' Both statements run in one batch, so scope_identity returns the ID made by this
            ' insert. The result is that new theID, or 0 when the insert or the read fails.
            Dim cmd As New SqlCommand("insert into floorMapNames (t_nickname) values (@name); select scope_identity() as theID", DBConnection)
            cmd.Parameters.AddWithValue("@name", If(t_nickname, ""))
            Dim theID As Integer = 0
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                If r.Read() Then theID = CInt(r("theID"))
            Catch ex As Exception
                insertError("S22 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theID
        End Function

        Function addFloorDetails(ByVal theSQL As String) As Integer
            ' Runs the given SQL text unchanged through runNonQuery, returning the rows affected
            ' or 0 on error.
            Return runNonQuery(New SqlCommand(theSQL), "S23")
        End Function

        Private Function readFloorMap(ByVal cmd As SqlCommand, ByVal errCode As String) As List(Of floorMapDTO)
            Dim theList As New List(Of floorMapDTO)
            ' Each row becomes a DTO holding position, level and style, in the order the calling
            ' query sorts them.
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim f As New floorMapDTO
                    f.theXProperty = CInt(r("theX"))
                    f.theYProperty = CInt(r("theY"))
                    f.t_levelProperty = CInt(r("t_level"))
                    f.t_styleProperty = CInt(r("t_style"))
                    theList.Add(f)
                End While
            Catch ex As Exception
                insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function getFloorMap() As List(Of floorMapDTO)
            ' Null levels read as 1 and null styles as 0, the same defaults resetTables writes for
            ' a first-level table.
            Return readFloorMap(New SqlCommand("select tableNumber, theX, theY, isnull(t_level,1) as t_level, isnull(t_style,0) as t_style from floorMap order by tableNumber"), "S24")
        End Function

        Function getFloorMapByNickname(ByVal t_nickname As String) As List(Of floorMapDTO)
            ' Details join their map by theID, so an unknown nickname gives an empty list.
            Dim cmd As New SqlCommand("select D.tableNumber, D.theX, D.theY, isnull(D.t_level,1) as t_level, isnull(D.t_style,0) as t_style from floorMapDetails D, floorMapNames N where D.theID = N.theID and N.t_nickname = @name order by D.theID, D.tableNumber")
            cmd.Parameters.AddWithValue("@name", If(t_nickname, ""))
            Return readFloorMap(cmd, "S25")
        End Function

        Function updateFloorMap(ByVal theSQL As String) As Integer
            ' This overload runs whole SQL text unchanged; the overload below moves a single
            ' table.
            Return runNonQuery(New SqlCommand(theSQL), "S26")
        End Function

        Function updateFloorMap(ByVal theTable As Integer, ByVal theX As Integer, ByVal theY As Integer) As Integer
            Dim cmd As New SqlCommand("update floorMap set theX = @x, theY = @y where tableNumber = @table")
            cmd.Parameters.AddWithValue("@x", theX)
            cmd.Parameters.AddWithValue("@y", theY)
            cmd.Parameters.AddWithValue("@table", theTable)
            ' Returns 0 when no floorMap row has that table number.
            Return runNonQuery(cmd, "S27")
        End Function

        ''' <summary>
        ''' Integer division splits tables into rows and levels. Table 57 gives x = 6 * 61 = 366, y
        ''' = (6 / 10) * 61 = 0 and level 56 / 50 + 1 = 2. Table 23 gives x = 122, y = 122 and level
        ''' 1.
        ''' </summary>
        Function resetTables() As Integer
            ' Default layout, as the seed lays it: ten tables a row, 61 px apart, five rows a level,
            ' tables 1-50 on the first level and 51-100 on the second.
            Return runNonQuery(New SqlCommand("update floorMap set theX = ((tableNumber - 1) % 10) * 61, theY = (((tableNumber - 1) % 50) / 10) * 61, t_level = (tableNumber - 1) / 50 + 1, t_style = 0"), "S28")
        End Function

        Function deleteFloorMap(ByVal mapName As String) As Integer
            ' Details are deleted first because their subquery finds the map's theID through the
            ' names row, which the second statement then removes. The count returned covers the
            ' rows of both statements together.
            Dim cmd As New SqlCommand("delete from floorMapDetails where theID in (select theID from floorMapNames where t_nickname = @name); delete from floorMapNames where t_nickname = @name")
            cmd.Parameters.AddWithValue("@name", If(mapName, ""))
            Return runNonQuery(cmd, "S29")
        End Function

        Function changeTableLevel(ByVal tableID As Integer, ByVal t_level As Integer, ByVal t_style As Integer) As Integer
            ' Changes a table's level and style without touching its position; it returns 0 rows
            ' when the table number is absent.
            Dim cmd As New SqlCommand("update floorMap set t_level = @level, t_style = @style where tableNumber = @table")
            cmd.Parameters.AddWithValue("@level", t_level)
            cmd.Parameters.AddWithValue("@style", t_style)
            cmd.Parameters.AddWithValue("@table", tableID)
            Return runNonQuery(cmd, "S30")
        End Function

    End Class
End Namespace
