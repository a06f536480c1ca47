' Lets the user view and edit one more page of up to 14 popup extras for a product, each row
' pairing an item text box with a numeric extra text box. On load, the product's popup records are
' fetched through ProductDAOImpl using the shared t_productID. Records at list positions 16 to 29
' fill rows 1 to 14, and startingID is taken from position 15 or 16. On save, each row with a
' non-blank item is collected, with a blank extra defaulted to 0, into parallel lists tagged type
' 4 with the shared t_typeDescription_4. These lists go with t_productID and startingID to
' doAddWaiterPOSPopupMore, and then the form closes.
Imports JALRATIX.DAO.Product
Imports JALRATIX.DTO.WaiterPOS
Imports JALRATIX.Common

Public Class frmMoreWaiterPOSPopups
    ''' <summary>
    ''' One helper instance per form, used only by the KeyPress handlers of the extra boxes below.
    ''' </summary>
    Dim mainFunctions As mainFunctions = New mainFunctions
    ''' <summary>
    ''' Shared, so it belongs to the class and not to one form instance. Load reads it to fetch the
    ''' records and doSaveWaiterPOS passes it to the save call, so it must already hold the product
    ''' ID when the form loads.
    ''' </summary>
    Public Shared t_productID As Integer
    ''' <summary>
    ''' Shared description attached to every saved row. Before use it is trimmed, its apostrophes
    ''' are removed, and each &amp; and + becomes -.
    ''' </summary>
    Public Shared t_typeDescription_4 As String = String.Empty
    ''' <summary>
    ''' Set by Load to the ID of the record at list position 16, or position 15 when exactly 16
    ''' records exist. A value of 0 makes Load close the form. doSaveWaiterPOS passes it unchanged
    ''' to doAddWaiterPOSPopupMore.
    ''' </summary>
    Private startingID As Integer
#Region "Textbox keypress events"
    ''' <summary>
    ''' Each of the 14 extra boxes passes every key press, with its own sender and event arguments,
    ''' to mainFunctions.checkIfNumberIsDouble, so whatever that helper does with e applies to that
    ''' box's typing.
    ''' </summary>
    Private Sub t_itemExtra_4_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_1.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_2.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_3.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_4.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_5.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_6.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_7.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_8.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_9.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_10.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_11.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_12.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_13.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
    Private Sub t_itemExtra_4_14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_itemExtra_4_14.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub
#End Region
#Region "Textbox GotFocus, Textbox LostFocus Events"
    ''' <summary>
    ''' On focus, each item box turns blue (0, 173, 238) and selects all its text, so typing
    ''' replaces the old entry. Its LostFocus handler sets it back to gray (135, 135, 135). In this
    ''' file only the item boxes have focus handlers; the extra boxes do not.
    ''' </summary>
    Private Sub t_item_4_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_1.GotFocus
        t_item_4_1.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_1.SelectAll()
    End Sub
    Private Sub t_item_4_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_1.LostFocus
        t_item_4_1.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_2.GotFocus
        t_item_4_2.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_2.SelectAll()
    End Sub
    Private Sub t_item_4_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_2.LostFocus
        t_item_4_2.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_3.GotFocus
        t_item_4_3.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_3.SelectAll()
    End Sub
    Private Sub t_item_4_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_3.LostFocus
        t_item_4_3.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_4.GotFocus
        t_item_4_4.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_4.SelectAll()
    End Sub
    Private Sub t_item_4_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_4.LostFocus
        t_item_4_4.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_5.GotFocus
        t_item_4_5.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_5.SelectAll()
    End Sub
    Private Sub t_item_4_5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_5.LostFocus
        t_item_4_5.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_6.GotFocus
        t_item_4_6.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_6.SelectAll()
    End Sub
    Private Sub t_item_4_6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_6.LostFocus
        t_item_4_6.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_7.GotFocus
        t_item_4_7.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_7.SelectAll()
    End Sub
    Private Sub t_item_4_7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_7.LostFocus
        t_item_4_7.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_8.GotFocus
        t_item_4_8.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_8.SelectAll()
    End Sub
    Private Sub t_item_4_8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_8.LostFocus
        t_item_4_8.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_9.GotFocus
        t_item_4_9.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_9.SelectAll()
    End Sub
    Private Sub t_item_4_9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_9.LostFocus
        t_item_4_9.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_10.GotFocus
        t_item_4_10.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_10.SelectAll()
    End Sub
    Private Sub t_item_4_10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_10.LostFocus
        t_item_4_10.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_11.GotFocus
        t_item_4_11.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_11.SelectAll()
    End Sub
    Private Sub t_item_4_11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_11.LostFocus
        t_item_4_11.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_12.GotFocus
        t_item_4_12.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_12.SelectAll()
    End Sub
    Private Sub t_item_4_12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_12.LostFocus
        t_item_4_12.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_13.GotFocus
        t_item_4_13.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_13.SelectAll()
    End Sub
    Private Sub t_item_4_13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_13.LostFocus
        t_item_4_13.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
    Private Sub t_item_4_14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_14.GotFocus
        t_item_4_14.BackColor = Color.FromArgb(0, 173, 238)
        t_item_4_14.SelectAll()
    End Sub
    Private Sub t_item_4_14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_item_4_14.LostFocus
        t_item_4_14.BackColor = Color.FromArgb(135, 135, 135)
    End Sub
#End Region
    ''' <summary>
    ''' Me.Close() does not end this method, so the code after either Close call still runs. With
    ''' fewer than 16 records, the loop below reaches no position of 16 or more, so every row stays
    ''' blank.
    ''' </summary>
    Private Sub frmUpdateiTakeOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        startingID = 0

        Dim dao As ProductDAOImpl = New ProductDAOImpl
        Dim dto As List(Of WaiterPOSPopupDTO) = New List(Of WaiterPOSPopupDTO)
        ' The list returned here replaces the empty one created above. Only Count, IDProperty,
        ' t_itemProperty and t_itemExtraProperty are read from it.
        dto = dao.getWaiterPOSPopupMore(t_productID)

        ' Blanks all 14 rows before filling them, so a row with no record at its position stays
        ' empty.
        clearBoxes()
        ' Positions 0 to 15 are taken to belong to earlier pages, so this page needs at least 16
        ' records before it can be used.
        If dto.Count < 16 Then
            MsgBox("You must have at least 16 items in Extras to add more!")
            Me.Close()
        ElseIf dto.Count = 16 Then
            startingID = dto.Item(15).IDProperty
        ElseIf dto.Count > 16 Then
            startingID = dto.Item(16).IDProperty
        End If

        ' Also reached when the chosen record's IDProperty is 0, not only when there are too few
        ' records.
        If startingID = 0 Then
            Me.Close()
        End If

        ' Position i fills row i - 15, so 16 goes to row 1 and 29 to row 14. Positions below 16 or
        ' above 29 match no branch and only replace the throwaway boxes created in that pass. At
        ' most 14 records therefore appear: with 35 records, positions 30 to 34 are not shown.
        For i As Integer = 0 To dto.Count - 1
            Dim t_text As TextBox = New TextBox
            Dim t_extra As TextBox = New TextBox

            If i = 16 Then
                t_text = t_item_4_1
                t_extra = t_itemExtra_4_1

                ' Both boxes take the record's text as stored, with no trimming or conversion.
                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 17 Then
                t_text = t_item_4_2
                t_extra = t_itemExtra_4_2

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 18 Then
                t_text = t_item_4_3
                t_extra = t_itemExtra_4_3

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 19 Then
                t_text = t_item_4_4
                t_extra = t_itemExtra_4_4

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 20 Then
                t_text = t_item_4_5
                t_extra = t_itemExtra_4_5

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 21 Then
                t_text = t_item_4_6
                t_extra = t_itemExtra_4_6

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 22 Then
                t_text = t_item_4_7
                t_extra = t_itemExtra_4_7

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 23 Then
                t_text = t_item_4_8
                t_extra = t_itemExtra_4_8

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 24 Then
                t_text = t_item_4_9
                t_extra = t_itemExtra_4_9

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 25 Then
                t_text = t_item_4_10
                t_extra = t_itemExtra_4_10

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 26 Then
                t_text = t_item_4_11
                t_extra = t_itemExtra_4_11

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 27 Then
                t_text = t_item_4_12
                t_extra = t_itemExtra_4_12

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 28 Then
                t_text = t_item_4_13
                t_extra = t_itemExtra_4_13

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            ElseIf i = 29 Then
                t_text = t_item_4_14
                t_extra = t_itemExtra_4_14

                t_text.Text = dto.Item(i).t_itemProperty
                t_extra.Text = dto.Item(i).t_itemExtraProperty
            End If
        Next

        ' Makes the first row's item box the active control when the form opens.
        t_item_4_1.Select()
    End Sub
    ''' <summary>
    ''' Public, and called by Load before any row is filled. It empties both the item box and the
    ''' extra box of each row.
    ''' </summary>
    Public Sub clearBoxes()
        ' Indexes 0 to 13 clear rows 1 to 14. For any other index, t_text and t_extra stay as new
        ' TextBoxes that are not on the form.
        For i As Integer = 0 To 16
            Dim t_text As TextBox = New TextBox
            Dim t_extra As TextBox = New TextBox

            If i = 0 Then
                t_text = t_item_4_1
                t_extra = t_itemExtra_4_1
            ElseIf i = 1 Then
                t_text = t_item_4_2
                t_extra = t_itemExtra_4_2
            ElseIf i = 2 Then
                t_text = t_item_4_3
                t_extra = t_itemExtra_4_3
            ElseIf i = 3 Then
                t_text = t_item_4_4
                t_extra = t_itemExtra_4_4
            ElseIf i = 4 Then
                t_text = t_item_4_5
                t_extra = t_itemExtra_4_5
            ElseIf i = 5 Then
                t_text = t_item_4_6
                t_extra = t_itemExtra_4_6
            ElseIf i = 6 Then
                t_text = t_item_4_7
                t_extra = t_itemExtra_4_7
            ElseIf i = 7 Then
                t_text = t_item_4_8
                t_extra = t_itemExtra_4_8
            ElseIf i = 8 Then
                t_text = t_item_4_9
                t_extra = t_itemExtra_4_9
            ElseIf i = 9 Then
                t_text = t_item_4_10
                t_extra = t_itemExtra_4_10
            ElseIf i = 10 Then
                t_text = t_item_4_11
                t_extra = t_itemExtra_4_11
            ElseIf i = 11 Then
                t_text = t_item_4_12
                t_extra = t_itemExtra_4_12
            ElseIf i = 12 Then
                t_text = t_item_4_13
                t_extra = t_itemExtra_4_13
            ElseIf i = 13 Then
                t_text = t_item_4_14
                t_extra = t_itemExtra_4_14
            End If

            t_text.Text = ""
            t_extra.Text = ""
        Next
    End Sub
    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Text that is only whitespace counts as blank. A blank first row closes the form without
    ''' saving, even if later rows hold text. Otherwise doSaveWaiterPOS collects and saves every
    ''' row, and it also closes the form.
    ''' </summary>
    Private Sub btnSave_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If t_item_4_1.Text.Trim = "" Then
            Me.Close()
        Else
            doSaveWaiterPOS()
        End If
    End Sub
    ''' <summary>
    ''' Builds four parallel lists with one entry per qualifying row, in row order, so the entries
    ''' at the same index in each list describe the same row. Indexes 0 to 13 read rows 1 to 14;
    ''' indexes 14 to 16 see only new empty boxes and add nothing.
    ''' </summary>
    Public Sub doSaveWaiterPOS()
        Dim popupItem As New List(Of String)
        Dim popupItemExtra As New List(Of Double)

        Dim popupTypeID As New List(Of Integer)
        Dim popupDescription As New List(Of String)
        Dim popupItem2 As New List(Of String)
        Dim popupItemExtra2 As New List(Of Double)

        ' Created only after every row has been read, just before the single save call.
        Dim popDAO As ProductDAOImpl

        'load in 4th level
        For i As Integer = 0 To 16
            Dim t_text As TextBox = New TextBox
            Dim t_extra As TextBox = New TextBox

            ' The default is written into the on-screen extra box itself. Example: item "Ketchup"
            ' with a blank extra gets "0" and is saved with extra 0. A blank item with extra "2"
            ' is left as is and skipped below.
            If i = 0 Then
                t_text = t_item_4_1
                t_extra = t_itemExtra_4_1
                'Default in 0 for extras for blank items
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 1 Then
                t_text = t_item_4_2
                t_extra = t_itemExtra_4_2
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 2 Then
                t_text = t_item_4_3
                t_extra = t_itemExtra_4_3
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 3 Then
                t_text = t_item_4_4
                t_extra = t_itemExtra_4_4
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 4 Then
                t_text = t_item_4_5
                t_extra = t_itemExtra_4_5
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 5 Then
                t_text = t_item_4_6
                t_extra = t_itemExtra_4_6
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 6 Then
                t_text = t_item_4_7
                t_extra = t_itemExtra_4_7
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 7 Then
                t_text = t_item_4_8
                t_extra = t_itemExtra_4_8
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 8 Then
                t_text = t_item_4_9
                t_extra = t_itemExtra_4_9
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 9 Then
                t_text = t_item_4_10
                t_extra = t_itemExtra_4_10
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 10 Then
                t_text = t_item_4_11
                t_extra = t_itemExtra_4_11
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 11 Then
                t_text = t_item_4_12
                t_extra = t_itemExtra_4_12
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 12 Then
                t_text = t_item_4_13
                t_extra = t_itemExtra_4_13
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            ElseIf i = 13 Then
                t_text = t_item_4_14
                t_extra = t_itemExtra_4_14
                If t_extra.Text.Trim = "" And t_text.Text.Trim <> "" Then t_extra.Text = "0"
            End If

            ' After the default above, a row passes this test exactly when its item is non-blank.
            ' Rows need not be contiguous: if rows 1 and 3 are filled and row 2 is blank, two
            ' entries are saved, from rows 1 and 3.
            If t_text.Text.Trim <> "" And t_extra.Text.Trim <> "" Then
                popupTypeID.Add(4)
                ' Every row gets the same type 4 and the same cleaned description. Items get the
                ' same cleaning, so "Fish & Chips" is saved as "Fish - Chips" and "Chef's" as
                ' "Chefs".
                popupDescription.Add(t_typeDescription_4.Trim.Replace("'", "").Replace("&", "-").Replace("+", "-"))
                popupItem2.Add(t_text.Text.Trim.Replace("'", "").Replace("&", "-").Replace("+", "-"))
                ' CDbl converts using the current culture and throws InvalidCastException when the
                ' trimmed text is not a number, for example "1.2.3". The exception ends this
                ' method before the DAO call and before Close.
                popupItemExtra2.Add(CDbl(t_extra.Text.Trim))
            End If
        Next

        ' All rows go to the DAO in one call, together with the startingID found by Load. When
        ' called from btnSave, at least the first row qualifies, because its item is non-blank and
        ' its extra has been defaulted.
        popDAO = New ProductDAOImpl
        popDAO.doAddWaiterPOSPopupMore(t_productID, popupTypeID, popupDescription, popupItem2, popupItemExtra2, startingID)
        ' The form closes right after the save call returns.
        Me.Close()

    End Sub
End Class
