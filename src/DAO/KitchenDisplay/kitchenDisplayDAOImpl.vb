Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.Common

Namespace DAO.KitchenDisplay
    ''' <summary>
    ''' Stores each kitchen docket in kitchenDisplay and reads the dockets back four at a time.
    ''' Separately, it builds a per-screen preview from the kitchenMonitor table. Each method opens
    ''' the instance's single DBConnection, runs parameterized SQL and closes it in Finally; errors
    ''' are logged through errorDAO under K1 to K3 and give an empty or partial list instead of an
    ''' exception.
    ''' </summary>
    Public Class kitchenDisplayDAOImpl

        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' Logs one docket sent to kitchen printer kitchenNumber.
        ''' </summary>
        Sub addLog(ByVal theLog As DTO.KitchenDisplay.kitchenDisplayDTO, ByVal kitchenNumber As Integer)
            ' t_date takes the server's current time, while dateSent is stored as the text the
            ' caller passes; null text fields become "".
            Dim cmd As New SqlCommand("insert into kitchenDisplay (orderID, tableName, orderItems, staffName, dateSent, kitchenNumber, t_date) values (@orderID, @tableName, @orderItems, @staffName, @dateSent, @kitchenNumber, {fn now()})", DBConnection)
            cmd.Parameters.AddWithValue("@orderID", theLog.orderIDProperty)
            cmd.Parameters.AddWithValue("@tableName", If(theLog.tableNameProperty, ""))
            cmd.Parameters.AddWithValue("@orderItems", If(theLog.orderItemsProperty, ""))
            cmd.Parameters.AddWithValue("@staffName", If(theLog.staffNameProperty, ""))
            cmd.Parameters.AddWithValue("@dateSent", If(theLog.dateSentProperty, ""))
            cmd.Parameters.AddWithValue("@kitchenNumber", kitchenNumber)
            Try
                DBConnection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("K1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' The four latest logs (of one table when tableName is given, stored as "TABLE: 14" or
        ''' "TABLE: 14 [ Covers: 3 ]"); with theIndex above 0 only
        ''' logs whose ID is below it, so the caller pages by record ID.
        ''' </summary>
        Function getKitchenDisplay(ByVal theIndex As Integer, ByVal tableName As String) As List(Of DTO.Order.kitchenDisplayGetDTO)
            ' @index 0 starts from the newest log. A table filter of "14" matches "14", "TABLE:
            ' 14" and "TABLE: 14 [ Covers: 3 ]", but not "TABLE: 140", because the like pattern
            ' needs a space after the number. The lowest ID returned is the value to pass as
            ' theIndex for the next page.
            Dim cmd As New SqlCommand("select top 4 ID, isnull(orderID, 0) as orderID, isnull(tableName, '') as tableName, isnull(orderItems, '') as orderItems, isnull(staffName, '') as staffName, isnull(dateSent, '') as dateSent, isnull(kitchenNumber, 0) as kitchenNumber, t_date from kitchenDisplay " &
                "where (@index = 0 or ID < @index) and (@table = '' or tableName = @table or tableName = 'TABLE: ' + @table or tableName like 'TABLE: ' + @table + ' %') order by ID desc", DBConnection)
            cmd.Parameters.AddWithValue("@index", theIndex)
            cmd.Parameters.AddWithValue("@table", If(tableName, ""))
            Dim theList As New List(Of DTO.Order.kitchenDisplayGetDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim k As New DTO.Order.kitchenDisplayGetDTO
                    k.IDProperty = CInt(r("ID"))
                    k.orderIDProperty = CStr(r("orderID"))
                    k.tableNameProperty = r("tableName")
                    k.orderItemsProperty = r("orderItems")
                    k.staffNameProperty = r("staffName")
                    k.dateSentProperty = r("dateSent")
                    k.kitchenNumberProperty = CInt(r("kitchenNumber"))
                    k.dateNowProperty = CDate(r("t_date"))
                    theList.Add(k)
                End While
            Catch ex As Exception
                errorDAO.insertError("K2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' What kitchen screens 0 to 3 show: on each, the lines of the latest order sent to it
        ''' (items "qty x item\r\n"); a screen with none has empty orderItems.
        ''' </summary>
        Function getKitchenPreview() As List(Of DTO.KitchenDisplay.kitchenDisplayPreviewDTO)
            ' The subquery picks each monitor's highest t_orderID, so only that order's lines come
            ' back. One command is reused, and only its @monitor value changes for each screen.
            Dim cmd As New SqlCommand("select t_item, isnull(t_qty, 0) as t_qty, isnull(tableName, '') as tableName, isnull(staffName, '') as staffName, t_date from kitchenMonitor " &
                "where t_monitor = @monitor and t_orderID = (select max(t_orderID) from kitchenMonitor where t_monitor = @monitor) order by ID", DBConnection)
            cmd.Parameters.AddWithValue("@monitor", 0)
            Dim theList As New List(Of DTO.KitchenDisplay.kitchenDisplayPreviewDTO)
            Try
                DBConnection.Open()
                For monitor As Integer = 0 To 3
                    Dim k As New DTO.KitchenDisplay.kitchenDisplayPreviewDTO
                    k.t_monitorProperty = monitor
                    k.orderItemsProperty = ""
                    cmd.Parameters("@monitor").Value = monitor
                    ' Using closes each reader before the next ExecuteReader, since by default a
                    ' connection allows only one open reader.
                    Using r As SqlDataReader = cmd.ExecuteReader()
                        While r.Read()
                            ' VB strings have no escape sequences, so the separator is the literal
                            ' text \r\n: qty 2 and item Soup add "2 x Soup\r\n".
                            k.orderItemsProperty &= CDbl(r("t_qty")) & " x " & r("t_item") & "\r\n"
                            ' Table, staff and date are overwritten for each line, so the last
                            ' line's values remain; a screen with no lines leaves them unset.
                            k.tableNameProperty = r("tableName")
                            k.staffNameProperty = r("staffName")
                            k.dateNowProperty = CDate(r("t_date"))
                        End While
                    End Using
                    ' Adds one entry per screen, in order 0 to 3. An error ends the loop, leaving
                    ' only the screens finished before it.
                    theList.Add(k)
                Next
            Catch ex As Exception
                errorDAO.insertError("K3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

    End Class
End Namespace
