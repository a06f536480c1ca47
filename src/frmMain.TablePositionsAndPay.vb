' Hides a fixed block of table buttons, works out which table a given table button is joined to by
' probing its position through the cache DAO, returns a table button's screen position while
' hiding the floor panel, and validates and starts a payment. The payment code shares the
' XX-prefixed form fields: doPay reads XXorderDTO, XXallPayments and XXlblTotal, and
' doClearTablePay resets all of them. So XXorderDTO and XXallPayments must be filled before doPay
' runs, and a rejected payment in doPay calls doClearTablePay before the table labels are redrawn.
Imports JALRATIX.Common
Imports JALRATIX.DTO.Product
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports JALRATIX.DTO.Order
Imports JALRATIX.DAO.Cache
Imports JALRATIX.DAO.Product
Imports JALRATIX.GlobalInstances
Imports JALRATIX.DAO.Order


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks a counter from 1 to 50 and maps each value to one button from tbl101 to tbl150, hiding
    ''' each in turn; every value in the range matches a branch, so no button in that block is
    ''' skipped.
    ''' </summary>
    Public Sub hideTapTables()
        Dim b As New Button
        For a = 1 To 50
            If a = 1 Then
                ' The counter maps to the button numbered 100 higher, so a = 7 selects tbl107 and
                ' a = 50 selects tbl150.
                b = tbl101
            ElseIf a = 2 Then
                b = tbl102
            ElseIf a = 3 Then
                b = tbl103
            ElseIf a = 4 Then
                b = tbl104
            ElseIf a = 5 Then
                b = tbl105
            ElseIf a = 6 Then
                b = tbl106
            ElseIf a = 7 Then
                b = tbl107
            ElseIf a = 8 Then
                b = tbl108
            ElseIf a = 9 Then
                b = tbl109
            ElseIf a = 10 Then
                b = tbl110
            ElseIf a = 11 Then
                b = tbl111
            ElseIf a = 12 Then
                b = tbl112
            ElseIf a = 13 Then
                b = tbl113
            ElseIf a = 14 Then
                b = tbl114
            ElseIf a = 15 Then
                b = tbl115
            ElseIf a = 16 Then
                b = tbl116
            ElseIf a = 17 Then
                b = tbl117
            ElseIf a = 18 Then
                b = tbl118
            ElseIf a = 19 Then
                b = tbl119
            ElseIf a = 20 Then
                b = tbl120
            ElseIf a = 21 Then
                b = tbl121
            ElseIf a = 22 Then
                b = tbl122
            ElseIf a = 23 Then
                b = tbl123
            ElseIf a = 24 Then
                b = tbl124
            ElseIf a = 25 Then
                b = tbl125
            ElseIf a = 26 Then
                b = tbl126
            ElseIf a = 27 Then
                b = tbl127
            ElseIf a = 28 Then
                b = tbl128
            ElseIf a = 29 Then
                b = tbl129
            ElseIf a = 30 Then
                b = tbl130
            ElseIf a = 31 Then
                b = tbl131
            ElseIf a = 32 Then
                b = tbl132
            ElseIf a = 33 Then
                b = tbl133
            ElseIf a = 34 Then
                b = tbl134
            ElseIf a = 35 Then
                b = tbl135
            ElseIf a = 36 Then
                b = tbl136
            ElseIf a = 37 Then
                b = tbl137
            ElseIf a = 38 Then
                b = tbl138
            ElseIf a = 39 Then
                b = tbl139
            ElseIf a = 40 Then
                b = tbl140
            ElseIf a = 41 Then
                b = tbl141
            ElseIf a = 42 Then
                b = tbl142
            ElseIf a = 43 Then
                b = tbl143
            ElseIf a = 44 Then
                b = tbl144
            ElseIf a = 45 Then
                b = tbl145
            ElseIf a = 46 Then
                b = tbl146
            ElseIf a = 47 Then
                b = tbl147
            ElseIf a = 48 Then
                b = tbl148
            ElseIf a = 49 Then
                b = tbl149
            ElseIf a = 50 Then
                b = tbl150
            End If
            b.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Returns the highest table ID found at or around the button's position on the same floor, or
    ''' tableID itself if none is higher. For example, tableID 5 with a collected list {5, 8, 3}
    ''' returns 8 and reports that table 5 is joint with table 8.
    ''' </summary>
    Public Function returnTopTable(theTable As Button, tableID As Integer) As Integer
        Dim cache As New cacheDAOImpl
        Dim tableNum As Integer = tableID
        Dim allAreIncludedInFullTableList As New List(Of Integer)
        ' The same list is passed in and returned by each call, so IDs collect across all the
        ' calls; the button's top-left corner is probed with the arguments 0, 2, 3 and 4 in turn.
        allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 0)
        allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 2)
        allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 3)
        allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 4)
        ' A 120 by 49 button is probed a second time, 60 pixels to the right of its top-left
        ' corner.
        If theTable.Width = 120 And theTable.Height = 49 Then
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 0)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 2)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 3)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 4)
        ElseIf theTable.Width = 60 And theTable.Height = 98 Then

            ' A 60 by 98 button is probed a second time, 60 pixels below its top-left corner.
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 0)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 2)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 3)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 4)
        ElseIf theTable.Width = 120 And theTable.Height = 98 Then
            ' A 120 by 98 button gets only one extra probe, at the diagonal point (X+60, Y+60);
            ' buttons of any other size are probed only at their top-left corner.
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 0)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 2)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 3)
            allAreIncludedInFullTableList = cache.returnAllTables(theTable.Location.X + 60, theTable.Location.Y + 60, cache.getTableFloor(tableID), allAreIncludedInFullTableList, 4)
        End If
        ' Both branches start from tableID, so the result is never lower than tableID, and an
        ' empty list also returns tableID because the loop runs zero times.
        If allAreIncludedInFullTableList.Count = 1 Then
            tableNum = tableID
        Else
            tableNum = tableID
            For X As Integer = 0 To allAreIncludedInFullTableList.Count - 1
                If allAreIncludedInFullTableList(X) > tableNum Then
                    tableNum = allAreIncludedInFullTableList(X)
                End If
            Next
        End If
        ' The message is only set when a higher ID was found; it goes into frmInformation's label
        ' before hideThenShow(1) is called.
        If tableNum > tableID Then
            frmInformation.lblInformation.Text = "Table: " & getTableName(tableID) & " is joint with Table: " & getTableName(tableNum) & "."
            hideThenShow(1)
        End If
        Return tableNum
    End Function

    ''' <summary>
    ''' Returns the X and Y of a table button chosen by i. Values 1 to 50 select tbl1 to tbl50, and
    ''' 51 to 100 select tbl151 to tbl200, so i = 60 selects tbl160. Any other i leaves the new,
    ''' unplaced Button selected, whose default Location is (0, 0).
    ''' </summary>
    Public Function getXYofTable(ByVal i As Integer) As List(Of Integer)
        Dim list As New List(Of Integer)
        Dim btnClicked As New Button
        If i = 1 Then
            btnClicked = tbl1
        ElseIf i = 2 Then
            btnClicked = tbl2
        ElseIf i = 3 Then
            btnClicked = tbl3
        ElseIf i = 4 Then
            btnClicked = tbl4
        ElseIf i = 5 Then
            btnClicked = tbl5
        ElseIf i = 6 Then
            btnClicked = tbl6
        ElseIf i = 7 Then
            btnClicked = tbl7
        ElseIf i = 8 Then
            btnClicked = tbl8
        ElseIf i = 9 Then
            btnClicked = tbl9
        ElseIf i = 10 Then
            btnClicked = tbl10
        ElseIf i = 11 Then
            btnClicked = tbl11
        ElseIf i = 12 Then
            btnClicked = tbl12
        ElseIf i = 13 Then
            btnClicked = tbl13
        ElseIf i = 14 Then
            btnClicked = tbl14
        ElseIf i = 15 Then
            btnClicked = tbl15
        ElseIf i = 16 Then
            btnClicked = tbl16
        ElseIf i = 17 Then
            btnClicked = tbl17
        ElseIf i = 18 Then
            btnClicked = tbl18
        ElseIf i = 19 Then
            btnClicked = tbl19
        ElseIf i = 20 Then
            btnClicked = tbl20
        ElseIf i = 21 Then
            btnClicked = tbl21
        ElseIf i = 22 Then
            btnClicked = tbl22
        ElseIf i = 23 Then
            btnClicked = tbl23
        ElseIf i = 24 Then
            btnClicked = tbl24
        ElseIf i = 25 Then
            btnClicked = tbl25
        ElseIf i = 26 Then
            btnClicked = tbl26
        ElseIf i = 27 Then
            btnClicked = tbl27
        ElseIf i = 28 Then
            btnClicked = tbl28
        ElseIf i = 29 Then
            btnClicked = tbl29
        ElseIf i = 30 Then
            btnClicked = tbl30
        ElseIf i = 31 Then
            btnClicked = tbl31
        ElseIf i = 32 Then
            btnClicked = tbl32
        ElseIf i = 33 Then
            btnClicked = tbl33
        ElseIf i = 34 Then
            btnClicked = tbl34
        ElseIf i = 35 Then
            btnClicked = tbl35
        ElseIf i = 36 Then
            btnClicked = tbl36
        ElseIf i = 37 Then
            btnClicked = tbl37
        ElseIf i = 38 Then
            btnClicked = tbl38
        ElseIf i = 39 Then
            btnClicked = tbl39
        ElseIf i = 40 Then
            btnClicked = tbl40
        ElseIf i = 41 Then
            btnClicked = tbl41
        ElseIf i = 42 Then
            btnClicked = tbl42
        ElseIf i = 43 Then
            btnClicked = tbl43
        ElseIf i = 44 Then
            btnClicked = tbl44
        ElseIf i = 45 Then
            btnClicked = tbl45
        ElseIf i = 46 Then
            btnClicked = tbl46
        ElseIf i = 47 Then
            btnClicked = tbl47
        ElseIf i = 48 Then
            btnClicked = tbl48
        ElseIf i = 49 Then
            btnClicked = tbl49
        ElseIf i = 50 Then
            btnClicked = tbl50
        ElseIf i = 51 Then
            btnClicked = tbl151
        ElseIf i = 52 Then
            btnClicked = tbl152
        ElseIf i = 53 Then
            btnClicked = tbl153
        ElseIf i = 54 Then
            btnClicked = tbl154
        ElseIf i = 55 Then
            btnClicked = tbl155
        ElseIf i = 56 Then
            btnClicked = tbl156
        ElseIf i = 57 Then
            btnClicked = tbl157
        ElseIf i = 58 Then
            btnClicked = tbl158
        ElseIf i = 59 Then
            btnClicked = tbl159
        ElseIf i = 60 Then
            btnClicked = tbl160
        ElseIf i = 61 Then
            btnClicked = tbl161
        ElseIf i = 62 Then
            btnClicked = tbl162
        ElseIf i = 63 Then
            btnClicked = tbl163
        ElseIf i = 64 Then
            btnClicked = tbl164
        ElseIf i = 65 Then
            btnClicked = tbl165
        ElseIf i = 66 Then
            btnClicked = tbl166
        ElseIf i = 67 Then
            btnClicked = tbl167
        ElseIf i = 68 Then
            btnClicked = tbl168
        ElseIf i = 69 Then
            btnClicked = tbl169
        ElseIf i = 70 Then
            btnClicked = tbl170
        ElseIf i = 71 Then
            btnClicked = tbl171
        ElseIf i = 72 Then
            btnClicked = tbl172
        ElseIf i = 73 Then
            btnClicked = tbl173
        ElseIf i = 74 Then
            btnClicked = tbl174
        ElseIf i = 75 Then
            btnClicked = tbl175
        ElseIf i = 76 Then
            btnClicked = tbl176
        ElseIf i = 77 Then
            btnClicked = tbl177
        ElseIf i = 78 Then
            btnClicked = tbl178
        ElseIf i = 79 Then
            btnClicked = tbl179
        ElseIf i = 80 Then
            btnClicked = tbl180
        ElseIf i = 81 Then
            btnClicked = tbl181
        ElseIf i = 82 Then
            btnClicked = tbl182
        ElseIf i = 83 Then
            btnClicked = tbl183
        ElseIf i = 84 Then
            btnClicked = tbl184
        ElseIf i = 85 Then
            btnClicked = tbl185
        ElseIf i = 86 Then
            btnClicked = tbl186
        ElseIf i = 87 Then
            btnClicked = tbl187
        ElseIf i = 88 Then
            btnClicked = tbl188
        ElseIf i = 89 Then
            btnClicked = tbl189
        ElseIf i = 90 Then
            btnClicked = tbl190
        ElseIf i = 91 Then
            btnClicked = tbl191
        ElseIf i = 92 Then
            btnClicked = tbl192
        ElseIf i = 93 Then
            btnClicked = tbl193
        ElseIf i = 94 Then
            btnClicked = tbl194
        ElseIf i = 95 Then
            btnClicked = tbl195
        ElseIf i = 96 Then
            btnClicked = tbl196
        ElseIf i = 97 Then
            btnClicked = tbl197
        ElseIf i = 98 Then
            btnClicked = tbl198
        ElseIf i = 99 Then
            btnClicked = tbl199
        ElseIf i = 100 Then
            btnClicked = tbl200

        End If

        ' X is added first and Y second, so callers read index 0 as X and index 1 as Y.
        list.Add(btnClicked.Location.X)
        list.Add(btnClicked.Location.Y)
        ' Besides returning the position, every call sizes panelToHideFloor to match xPanel_Floor
        ' and then hides xPanel_Floor.
        panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
        xPanel_Floor.Visible = False
        Return list
    End Function

    ''' <summary>
    ''' Resets all payment state shared with doPay. The lists are replaced with new empty lists
    ''' rather than Nothing, so a later doPay sees a count of zero and still runs its payment check.
    ''' </summary>
    Public Sub doClearTablePay()
        XXlblTotal = 0
        YYremainingTotal = 0
        XXisMulti = 0
        XXorderID = 0
        XXchangeFromSplit = 0
        XXlistOfInvoices = ""
        XXallPayments = New List(Of DTO.Order.paymentDTO)
        XXorderDTO = New List(Of DTO.Order.paymentRestaurantDTO)
        lblTotal_2_2.Text = ""
        txtTotal_2.Text = ""
        txtAmountEntered_2.Text = ""
        txtChange_2.Text = ""
        ' Any exception here is swallowed so the reset above still counts as done; because
        ' tableTotal is inside the Try, it stays uncleared if the customer display line throws.
        Try
            frmCustomerDisplay.lblTotal.Text = ""
            tableTotal = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the invoice text from XXorderDTO, sums the card-type payments in XXallPayments, and
    ''' then either rejects the payment or calls createOrderSplit_2. With exactly one order it sets
    ''' XXisMulti to 0 and records that order's ID in XXorderID; with several it sets XXisMulti to
    ''' 1. With none it leaves both unchanged.
    ''' </summary>
    Public Sub doPay()
        If XXorderDTO.Count = 1 Then
            XXisMulti = 0
            XXorderID = CInt(XXorderDTO(0).OrderIDProperty)
        ElseIf XXorderDTO.Count > 1 Then
            XXisMulti = 1
        End If
        ' Invoice IDs are joined as "Inv#: 1, 2, 3"; before the seventh ID (index 6) a line break
        ' is inserted. So eight orders give "Inv#: 1, 2, 3, 4, 5, 6", then a new line with ", 7,
        ' 8".
        For i = 0 To XXorderDTO.Count - 1
            If i = 0 Then
                XXlistOfInvoices = "Inv#: " & XXorderDTO(i).OrderIDProperty
            ElseIf i = 6 Then
                XXlistOfInvoices += vbNewLine
                XXlistOfInvoices += ", " & XXorderDTO(i).OrderIDProperty
            Else
                XXlistOfInvoices += ", " & XXorderDTO(i).OrderIDProperty
            End If
            ' When the business name contains this text in any letter case, the string is reset to
            ' the first invoice on every pass, so the final text holds only "Inv#: " and the first
            ' order's ID.
            If invoiceDTO.t_businessNameProperty.ToUpper.Contains("CALLAVIA") Then
                XXlistOfInvoices = "Inv#: " & XXorderDTO(0).OrderIDProperty
            End If
        Next
        ' If XXallPayments is Nothing, the method ends without any check or split.
        If XXallPayments Is Nothing Then
        Else
            ' Only payments whose method exactly matches one of the seven names below are summed;
            ' payments with any other method name add nothing to this total.
            Dim AmountEnteredx2 As Double = 0
            For i As Integer = 0 To XXallPayments.Count - 1
                If XXallPayments(i).t_paymentMethodProperty = "Eftpos" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "Visa" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "MasterCard" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "Amex" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "Multipay" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "Diners" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                ElseIf XXallPayments(i).t_paymentMethodProperty = "JCB" Then
                    AmountEnteredx2 += XXallPayments(i).paidProperty
                End If
            Next
            ' Only the card-type sum is checked against XXlblTotal. For a total of 50, Eftpos 30
            ' plus Visa 25 gives 55 and is rejected, while Eftpos 30 plus a payment with an
            ' unlisted method of 40 gives 30 and goes on to createOrderSplit_2. A sum of zero, or
            ' a sum exactly equal to the total, also goes on.
            If AmountEnteredx2 > 0 Then
                If AmountEnteredx2 > XXlblTotal Then
                    frmError.lblError.Text = "Please enter an amount less than: " & String.Format("{0:C}", CType(XXlblTotal, Double))
                    ' After the error text is set, hideThenShow(0) is called and the main panel is
                    ' shown again. The payment state is then cleared before the table labels are
                    ' refreshed, and the method exits without creating a split.
                    hideThenShow(0)
                    showMainPanel_2()
                    doClearTablePay()
                    setTableOrderLabels()
                    Exit Sub
                Else
                    createOrderSplit_2()
                End If
            Else
                createOrderSplit_2()
            End If
        End If
    End Sub

End Class
