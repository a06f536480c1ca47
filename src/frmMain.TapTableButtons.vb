' Draws the restaurant floor as fifty table buttons, tbl101 to tbl150, and routes a tap on one of
' them. populateTap resets every button to its number and a grey for its band of twenty or ten
' tables. It then paints tables that have an open restaurant order in blue, with a customer label
' or the number plus the minutes value. The click handler finds the tapped button through focus
' and stores its number in TableTakeawaySelected. The button's BackColor is the only state the two
' methods share: a band grey leads to login or showTap, and any other colour leads to
' selectTableTakeaway with the floor panel hidden.
Imports JALRATIX.BLL
Imports JALRATIX.DTO.Item
Imports JALRATIX.Utility
Imports JALRATIX.DTO.Printing
Imports JALRATIX.DTO.Order
Imports System.Linq
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports JALRATIX.DTO.Location
Imports JALRATIX.DTO.Inventory
Imports JALRATIX.Notification
Imports JALRATIX.DAO.Item
Imports JALRATIX.DTO.Payment
Imports JALRATIX.DTO.Receipt
Imports JALRATIX.DTO.Terminal
Imports JALRATIX.DAO.Location
Imports JALRATIX.DTO.Notification
Imports JALRATIX.Common
Imports JALRATIX.DAO.Kitchen
Imports JALRATIX.DAO.Bill
Imports JALRATIX.DAO.Inventory
Imports JALRATIX.DTO.Delivery
Imports JALRATIX.DAO.Delivery
Imports JALRATIX.DTO.Sync
Imports JALRATIX.DAO.Sync
Imports JALRATIX.DTO.Kitchen
Imports JALRATIX.DTO.Customer
Imports JALRATIX.DTO.Reports
Imports JALRATIX.DAO.Customer
Imports System.Net.Sockets
Imports JALRATIX.DAO.Fingerprint
Imports JALRATIX.DTO.Fingerprint
Imports JALRATIX.DAO.Reports

Partial Public Class frmMain
    ''' <summary>
    ''' Rebuilds the floor in two passes. The first pass gives every table its number and band grey,
    ''' so stale labels and colours from an earlier call are cleared. The second pass overlays the
    ''' open orders fetched once at the start. It must run again whenever orders change, because the
    ''' click handler decides free or occupied from the BackColor written here.
    ''' </summary>
    Public Sub populateTap()
        ' Called before any button is touched, so the labels and colours below are set on whatever
        ' hideTables leaves in place.
        hideTables()

        ' The same DAO instance serves the open-order list and the per-table getTapDetails lookups
        ' in the second pass.
        Dim orderDAO As New DAO.Order.orderDAOImpl

        Dim orderInfo As New List(Of openOrders)
        ' Fetched once per refresh. Each element pairs a table label with a minute count; the list
        ' drives the blue overlay below.
        orderInfo = orderDAO.getOpenRestaurantOrders()

        ' The initial New Button is never shown. Every pass through the If chains below reassigns
        ' this variable to one of the form's fields, because each value from 101 to 150 has its
        ' own branch.
        Dim tableButton As New Button
        ' Table numbers run from 101 to 150 inclusive, matching the fifty fields, so the loop body
        ' runs fifty times.
        Dim currentTable As Integer = 101
        While currentTable <= 150
            If currentTable = 101 Then
                tableButton = tbl101
            ElseIf currentTable = 102 Then
                tableButton = tbl102
            ElseIf currentTable = 103 Then
                tableButton = tbl103
            ElseIf currentTable = 104 Then
                tableButton = tbl104
            ElseIf currentTable = 105 Then
                tableButton = tbl105
            ElseIf currentTable = 106 Then
                tableButton = tbl106
            ElseIf currentTable = 107 Then
                tableButton = tbl107
            ElseIf currentTable = 108 Then
                tableButton = tbl108
            ElseIf currentTable = 109 Then
                tableButton = tbl109
            ElseIf currentTable = 110 Then
                tableButton = tbl110
            ElseIf currentTable = 111 Then
                tableButton = tbl111
            ElseIf currentTable = 112 Then
                tableButton = tbl112
            ElseIf currentTable = 113 Then
                tableButton = tbl113
            ElseIf currentTable = 114 Then
                tableButton = tbl114
            ElseIf currentTable = 115 Then
                tableButton = tbl115
            ElseIf currentTable = 116 Then
                tableButton = tbl116
            ElseIf currentTable = 117 Then
                tableButton = tbl117
            ElseIf currentTable = 118 Then
                tableButton = tbl118
            ElseIf currentTable = 119 Then
                tableButton = tbl119
            ElseIf currentTable = 120 Then
                tableButton = tbl120
            ElseIf currentTable = 121 Then
                tableButton = tbl121
            ElseIf currentTable = 122 Then
                tableButton = tbl122
            ElseIf currentTable = 123 Then
                tableButton = tbl123
            ElseIf currentTable = 124 Then
                tableButton = tbl124
            ElseIf currentTable = 125 Then
                tableButton = tbl125
            ElseIf currentTable = 126 Then
                tableButton = tbl126
            ElseIf currentTable = 127 Then
                tableButton = tbl127
            ElseIf currentTable = 128 Then
                tableButton = tbl128
            ElseIf currentTable = 129 Then
                tableButton = tbl129
            ElseIf currentTable = 130 Then
                tableButton = tbl130
            ElseIf currentTable = 131 Then
                tableButton = tbl131
            ElseIf currentTable = 132 Then
                tableButton = tbl132
            ElseIf currentTable = 133 Then
                tableButton = tbl133
            ElseIf currentTable = 134 Then
                tableButton = tbl134
            ElseIf currentTable = 135 Then
                tableButton = tbl135
            ElseIf currentTable = 136 Then
                tableButton = tbl136
            ElseIf currentTable = 137 Then
                tableButton = tbl137
            ElseIf currentTable = 138 Then
                tableButton = tbl138
            ElseIf currentTable = 139 Then
                tableButton = tbl139
            ElseIf currentTable = 140 Then
                tableButton = tbl140
            ElseIf currentTable = 141 Then
                tableButton = tbl141
            ElseIf currentTable = 142 Then
                tableButton = tbl142
            ElseIf currentTable = 143 Then
                tableButton = tbl143
            ElseIf currentTable = 144 Then
                tableButton = tbl144
            ElseIf currentTable = 145 Then
                tableButton = tbl145
            ElseIf currentTable = 146 Then
                tableButton = tbl146
            ElseIf currentTable = 147 Then
                tableButton = tbl147
            ElseIf currentTable = 148 Then
                tableButton = tbl148
            ElseIf currentTable = 149 Then
                tableButton = tbl149
            ElseIf currentTable = 150 Then
                tableButton = tbl150
            End If

            ' Resets the label to the bare number, e.g. "117", and wipes any customer name or
            ' minute suffix left from a previous refresh.
            tableButton.Text = CStr(currentTable)

            ' Band greys split the floor into 101 to 120 (64,64,64), 121 to 140 (74,74,74) and 141
            ' to 150 (92,92,92). For example, 125 passes the first test's lower bound but fails <
            ' 121, so it gets (74,74,74). The click handler tests for exactly these three values
            ' to treat a table as free, so changing a shade here means changing it there too.
            If currentTable >= 101 And currentTable < 121 Then
                tableButton.BackColor = Color.FromArgb(64, 64, 64)
            ElseIf currentTable >= 121 And currentTable < 141 Then
                tableButton.BackColor = Color.FromArgb(74, 74, 74)
            Else
                tableButton.BackColor = Color.FromArgb(92, 92, 92)
            End If
            currentTable += 1
        End While

        ' Runs zero times when there are no open orders, which leaves every table grey and
        ' numbered. Every order is compared against all fifty tables. When two orders carry the
        ' same table label, the later one in the list overwrites the earlier one's text and Name.
        For x = 0 To orderInfo.Count - 1
            ' Restarts at 101 for every order, because the match below is by label text, not by
            ' index.
            Dim currentNumber As Integer = 101
            While currentNumber <= 150
                If currentNumber = 101 Then
                    tableButton = tbl101
                ElseIf currentNumber = 102 Then
                    tableButton = tbl102
                ElseIf currentNumber = 103 Then
                    tableButton = tbl103
                ElseIf currentNumber = 104 Then
                    tableButton = tbl104
                ElseIf currentNumber = 105 Then
                    tableButton = tbl105
                ElseIf currentNumber = 106 Then
                    tableButton = tbl106
                ElseIf currentNumber = 107 Then
                    tableButton = tbl107
                ElseIf currentNumber = 108 Then
                    tableButton = tbl108
                ElseIf currentNumber = 109 Then
                    tableButton = tbl109
                ElseIf currentNumber = 110 Then
                    tableButton = tbl110
                ElseIf currentNumber = 111 Then
                    tableButton = tbl111
                ElseIf currentNumber = 112 Then
                    tableButton = tbl112
                ElseIf currentNumber = 113 Then
                    tableButton = tbl113
                ElseIf currentNumber = 114 Then
                    tableButton = tbl114
                ElseIf currentNumber = 115 Then
                    tableButton = tbl115
                ElseIf currentNumber = 116 Then
                    tableButton = tbl116
                ElseIf currentNumber = 117 Then
                    tableButton = tbl117
                ElseIf currentNumber = 118 Then
                    tableButton = tbl118
                ElseIf currentNumber = 119 Then
                    tableButton = tbl119
                ElseIf currentNumber = 120 Then
                    tableButton = tbl120
                ElseIf currentNumber = 121 Then
                    tableButton = tbl121
                ElseIf currentNumber = 122 Then
                    tableButton = tbl122
                ElseIf currentNumber = 123 Then
                    tableButton = tbl123
                ElseIf currentNumber = 124 Then
                    tableButton = tbl124
                ElseIf currentNumber = 125 Then
                    tableButton = tbl125
                ElseIf currentNumber = 126 Then
                    tableButton = tbl126
                ElseIf currentNumber = 127 Then
                    tableButton = tbl127
                ElseIf currentNumber = 128 Then
                    tableButton = tbl128
                ElseIf currentNumber = 129 Then
                    tableButton = tbl129
                ElseIf currentNumber = 130 Then
                    tableButton = tbl130
                ElseIf currentNumber = 131 Then
                    tableButton = tbl131
                ElseIf currentNumber = 132 Then
                    tableButton = tbl132
                ElseIf currentNumber = 133 Then
                    tableButton = tbl133
                ElseIf currentNumber = 134 Then
                    tableButton = tbl134
                ElseIf currentNumber = 135 Then
                    tableButton = tbl135
                ElseIf currentNumber = 136 Then
                    tableButton = tbl136
                ElseIf currentNumber = 137 Then
                    tableButton = tbl137
                ElseIf currentNumber = 138 Then
                    tableButton = tbl138
                ElseIf currentNumber = 139 Then
                    tableButton = tbl139
                ElseIf currentNumber = 140 Then
                    tableButton = tbl140
                ElseIf currentNumber = 141 Then
                    tableButton = tbl141
                ElseIf currentNumber = 142 Then
                    tableButton = tbl142
                ElseIf currentNumber = 143 Then
                    tableButton = tbl143
                ElseIf currentNumber = 144 Then
                    tableButton = tbl144
                ElseIf currentNumber = 145 Then
                    tableButton = tbl145
                ElseIf currentNumber = 146 Then
                    tableButton = tbl146
                ElseIf currentNumber = 147 Then
                    tableButton = tbl147
                ElseIf currentNumber = 148 Then
                    tableButton = tbl148
                ElseIf currentNumber = 149 Then
                    tableButton = tbl149
                ElseIf currentNumber = 150 Then
                    tableButton = tbl150
                End If

                ' The match is exact string equality. Concatenating the integer gives, e.g.,
                ' "TABLE: 125", so an order whose TableNameProperty has different spacing or no
                ' colon leaves its table grey.
                If (orderInfo(x).TableNameProperty = "TABLE: " & currentNumber) Then
                    Dim minuteString As String = ""
                    ' Any colour outside the three band greys makes the click handler take the
                    ' occupied path. This blue is what marks the table as holding an open order.
                    tableButton.BackColor = Color.FromArgb(0, 173, 238)
                    minuteString = "Min."

                    Dim customerInfo As String
                    ' Queried once per matched table, never for free ones. The second argument is
                    ' passed as the constant 1.
                    customerInfo = orderDAO.getTapDetails(currentNumber, 1)

                    ' A blank or whitespace-only result falls back to the table number. For
                    ' example, table 125 with MinuteDifferenceProperty 12 shows "125" and, on the
                    ' next line, "12Min.".
                    If customerInfo.Trim() = "" Then
                        tableButton.Text = currentNumber & vbCrLf & CStr(orderInfo(x).MinuteDifferenceProperty) & minuteString
                    Else
                        ' When getTapDetails returns text, it replaces the number on the first
                        ' line, so the table number is no longer visible on an occupied table that
                        ' has details.
                        tableButton.Text = customerInfo & vbCrLf & CStr(orderInfo(x).MinuteDifferenceProperty) & minuteString
                    End If

                    ' Overwrites the control's Name with, e.g., "TABLE 125" & vbCrLf & "12Min.".
                    ' Code that looks up these buttons by their Name string will not find the
                    ' "tbl125" form after an occupied refresh.
                    tableButton.Name = "TABLE " & currentNumber & vbCrLf & CStr(orderInfo(x).MinuteDifferenceProperty) & minuteString
                End If
                currentNumber += 1
            End While
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all fifty table buttons. It works out which button fired from focus, not
    ''' from the sender reference, then either opens the tap flow for a free table or opens the
    ''' existing order for an occupied one.
    ''' </summary>
    Private Sub tbl101_Click(sender As System.Object, e As System.EventArgs) Handles tbl105.Click, _
                          tbl106.Click, tbl107.Click, tbl108.Click, tbl109.Click, tbl110.Click, _
                          tbl111.Click, tbl116.Click, tbl117.Click, tbl118.Click, tbl119.Click, _
                          tbl120.Click, tbl121.Click, tbl122.Click, tbl123.Click, _
                          tbl131.Click, tbl132.Click, tbl133.Click, tbl134.Click, tbl135.Click, _
                          tbl136.Click, tbl137.Click, tbl142.Click, tbl143.Click, tbl144.Click, _
                          tbl145.Click, tbl146.Click, tbl147.Click, tbl148.Click, tbl149.Click, _
                          tbl101.Click, tbl102.Click, tbl103.Click, tbl104.Click, tbl112.Click, tbl113.Click, tbl114.Click, tbl115.Click, tbl124.Click, tbl125.Click, tbl126.Click, tbl127.Click, tbl128.Click, tbl129.Click, tbl130.Click, tbl138.Click, tbl139.Click, tbl140.Click, tbl141.Click, tbl150.Click
        ' While barcodeFlag is 1, table taps do not select a table. The only possible effect is
        ' showBarcodeError, and only when enterKeyPressed returns 1; with any other value the tap
        ' is ignored silently.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' currentTable stays 0 only if no button reports focus, and that case exits through
            ' the Else branch before TableTakeawaySelected is written.
            Dim currentTable As Integer = 0
            Dim selectedTable As New Button
            ' Mono moves focus on a click only while the form already holds it.
            CType(sender, Button).Focus()

            ' The first focused button in the order 101 to 150 wins. The search depends on the
            ' Focus call above having moved focus to the tapped button; sender is not compared
            ' directly.
            If tbl101.Focused = True Then
                selectedTable = tbl101
                currentTable = 101
            ElseIf tbl102.Focused = True Then
                selectedTable = tbl102
                currentTable = 102
            ElseIf tbl103.Focused = True Then
                selectedTable = tbl103
                currentTable = 103
            ElseIf tbl104.Focused = True Then
                selectedTable = tbl104
                currentTable = 104
            ElseIf tbl105.Focused = True Then
                selectedTable = tbl105
                currentTable = 105
            ElseIf tbl106.Focused = True Then
                selectedTable = tbl106
                currentTable = 106
            ElseIf tbl107.Focused = True Then
                selectedTable = tbl107
                currentTable = 107
            ElseIf tbl108.Focused = True Then
                selectedTable = tbl108
                currentTable = 108
            ElseIf tbl109.Focused = True Then
                selectedTable = tbl109
                currentTable = 109
            ElseIf tbl110.Focused = True Then
                selectedTable = tbl110
                currentTable = 110
            ElseIf tbl111.Focused = True Then
                selectedTable = tbl111
                currentTable = 111
            ElseIf tbl112.Focused = True Then
                selectedTable = tbl112
                currentTable = 112
            ElseIf tbl113.Focused = True Then
                selectedTable = tbl113
                currentTable = 113
            ElseIf tbl114.Focused = True Then
                selectedTable = tbl114
                currentTable = 114
            ElseIf tbl115.Focused = True Then
                selectedTable = tbl115
                currentTable = 115
            ElseIf tbl116.Focused = True Then
                selectedTable = tbl116
                currentTable = 116
            ElseIf tbl117.Focused = True Then
                selectedTable = tbl117
                currentTable = 117
            ElseIf tbl118.Focused = True Then
                selectedTable = tbl118
                currentTable = 118
            ElseIf tbl119.Focused = True Then
                selectedTable = tbl119
                currentTable = 119
            ElseIf tbl120.Focused = True Then
                selectedTable = tbl120
                currentTable = 120
            ElseIf tbl121.Focused = True Then
                selectedTable = tbl121
                currentTable = 121
            ElseIf tbl122.Focused = True Then
                selectedTable = tbl122
                currentTable = 122
            ElseIf tbl123.Focused = True Then
                selectedTable = tbl123
                currentTable = 123
            ElseIf tbl124.Focused = True Then
                selectedTable = tbl124
                currentTable = 124
            ElseIf tbl125.Focused = True Then
                selectedTable = tbl125
                currentTable = 125
            ElseIf tbl126.Focused = True Then
                selectedTable = tbl126
                currentTable = 126
            ElseIf tbl127.Focused = True Then
                selectedTable = tbl127
                currentTable = 127
            ElseIf tbl128.Focused = True Then
                selectedTable = tbl128
                currentTable = 128
            ElseIf tbl129.Focused = True Then
                selectedTable = tbl129
                currentTable = 129
            ElseIf tbl130.Focused = True Then
                selectedTable = tbl130
                currentTable = 130
            ElseIf tbl131.Focused = True Then
                selectedTable = tbl131
                currentTable = 131
            ElseIf tbl132.Focused = True Then
                selectedTable = tbl132
                currentTable = 132
            ElseIf tbl133.Focused = True Then
                selectedTable = tbl133
                currentTable = 133
            ElseIf tbl134.Focused = True Then
                selectedTable = tbl134
                currentTable = 134
            ElseIf tbl135.Focused = True Then
                selectedTable = tbl135
                currentTable = 135
            ElseIf tbl136.Focused = True Then
                selectedTable = tbl136
                currentTable = 136
            ElseIf tbl137.Focused = True Then
                selectedTable = tbl137
                currentTable = 137
            ElseIf tbl138.Focused = True Then
                selectedTable = tbl138
                currentTable = 138
            ElseIf tbl139.Focused = True Then
                selectedTable = tbl139
                currentTable = 139
            ElseIf tbl140.Focused = True Then
                selectedTable = tbl140
                currentTable = 140
            ElseIf tbl141.Focused = True Then
                selectedTable = tbl141
                currentTable = 141
            ElseIf tbl142.Focused = True Then
                selectedTable = tbl142
                currentTable = 142
            ElseIf tbl143.Focused = True Then
                selectedTable = tbl143
                currentTable = 143
            ElseIf tbl144.Focused = True Then
                selectedTable = tbl144
                currentTable = 144
            ElseIf tbl145.Focused = True Then
                selectedTable = tbl145
                currentTable = 145
            ElseIf tbl146.Focused = True Then
                selectedTable = tbl146
                currentTable = 146
            ElseIf tbl147.Focused = True Then
                selectedTable = tbl147
                currentTable = 147
            ElseIf tbl148.Focused = True Then
                selectedTable = tbl148
                currentTable = 148
            ElseIf tbl149.Focused = True Then
                selectedTable = tbl149
                currentTable = 149
            ElseIf tbl150.Focused = True Then
                selectedTable = tbl150
                currentTable = 150
            Else
                ' Reached when none of the fifty buttons reports focus. The error text is loaded
                ' into frmError, hideThenShow(0) shows it, and the handler stops without changing
                ' TableTakeawaySelected or any panel.
                frmError.lblError.Text = "Oops! ELRODEX POS has detected that more than 1 table were selected." & vbCrLf & _
                                         "Please select 1 table, touch screen is too sensitive :("
                hideThenShow(0)
                Exit Sub
            End If

            ' Written before the free or occupied branch, so showLogin, showTap and
            ' selectTableTakeaway all run with this table number already stored.
            TableTakeawaySelected = currentTable
            ' This second lookup maps the number back to the same button the focus search already
            ' chose, so selectedTable is unchanged when execution reaches the colour test.
            If currentTable = 101 Then
                selectedTable = tbl101
            ElseIf currentTable = 102 Then
                selectedTable = tbl102
            ElseIf currentTable = 103 Then
                selectedTable = tbl103
            ElseIf currentTable = 104 Then
                selectedTable = tbl104
            ElseIf currentTable = 105 Then
                selectedTable = tbl105
            ElseIf currentTable = 106 Then
                selectedTable = tbl106
            ElseIf currentTable = 107 Then
                selectedTable = tbl107
            ElseIf currentTable = 108 Then
                selectedTable = tbl108
            ElseIf currentTable = 109 Then
                selectedTable = tbl109
            ElseIf currentTable = 110 Then
                selectedTable = tbl110
            ElseIf currentTable = 111 Then
                selectedTable = tbl111
            ElseIf currentTable = 112 Then
                selectedTable = tbl112
            ElseIf currentTable = 113 Then
                selectedTable = tbl113
            ElseIf currentTable = 114 Then
                selectedTable = tbl114
            ElseIf currentTable = 115 Then
                selectedTable = tbl115
            ElseIf currentTable = 116 Then
                selectedTable = tbl116
            ElseIf currentTable = 117 Then
                selectedTable = tbl117
            ElseIf currentTable = 118 Then
                selectedTable = tbl118
            ElseIf currentTable = 119 Then
                selectedTable = tbl119
            ElseIf currentTable = 120 Then
                selectedTable = tbl120
            ElseIf currentTable = 121 Then
                selectedTable = tbl121
            ElseIf currentTable = 122 Then
                selectedTable = tbl122
            ElseIf currentTable = 123 Then
                selectedTable = tbl123
            ElseIf currentTable = 124 Then
                selectedTable = tbl124
            ElseIf currentTable = 125 Then
                selectedTable = tbl125
            ElseIf currentTable = 126 Then
                selectedTable = tbl126
            ElseIf currentTable = 127 Then
                selectedTable = tbl127
            ElseIf currentTable = 128 Then
                selectedTable = tbl128
            ElseIf currentTable = 129 Then
                selectedTable = tbl129
            ElseIf currentTable = 130 Then
                selectedTable = tbl130
            ElseIf currentTable = 131 Then
                selectedTable = tbl131
            ElseIf currentTable = 132 Then
                selectedTable = tbl132
            ElseIf currentTable = 133 Then
                selectedTable = tbl133
            ElseIf currentTable = 134 Then
                selectedTable = tbl134
            ElseIf currentTable = 135 Then
                selectedTable = tbl135
            ElseIf currentTable = 136 Then
                selectedTable = tbl136
            ElseIf currentTable = 137 Then
                selectedTable = tbl137
            ElseIf currentTable = 138 Then
                selectedTable = tbl138
            ElseIf currentTable = 139 Then
                selectedTable = tbl139
            ElseIf currentTable = 140 Then
                selectedTable = tbl140
            ElseIf currentTable = 141 Then
                selectedTable = tbl141
            ElseIf currentTable = 142 Then
                selectedTable = tbl142
            ElseIf currentTable = 143 Then
                selectedTable = tbl143
            ElseIf currentTable = 144 Then
                selectedTable = tbl144
            ElseIf currentTable = 145 Then
                selectedTable = tbl145
            ElseIf currentTable = 146 Then
                selectedTable = tbl146
            ElseIf currentTable = 147 Then
                selectedTable = tbl147
            ElseIf currentTable = 148 Then
                selectedTable = tbl148
            ElseIf currentTable = 149 Then
                selectedTable = tbl149
            ElseIf currentTable = 150 Then
                selectedTable = tbl150
            End If

            ' The three colours are exactly the band greys populateTap assigns to free tables. Any
            ' other BackColor, including the order blue (0,173,238), sends the tap down the
            ' occupied path. Uses the non-short-circuit Or, so all three comparisons are
            ' evaluated.
            If selectedTable.BackColor = Color.FromArgb(64, 64, 64) Or selectedTable.BackColor = Color.FromArgb(74, 74, 74) Or selectedTable.BackColor = Color.FromArgb(92, 92, 92) Then
                ' For a free table, a user who is not logged in goes through showLogin.
                ' goBackAfterLogin is set to 15 first, so the value is already stored when the
                ' login flow starts. A logged-in user goes straight to showTap.
                If isLoggedIn = 0 Then
                    goBackAfterLogin = 15
                    Me.showLogin()
                Else
                    showTap()
                End If
            Else
                ' For an occupied table, panelToHideFloor is given the floor panel's current width
                ' and height before xPanel_Floor is hidden. After that, selectTableTakeaway runs
                ' with TableTakeawaySelected already set above.
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                selectTableTakeaway()
            End If
        End If
    End Sub
End Class
