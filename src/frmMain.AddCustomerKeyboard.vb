' Drives an on-screen keyboard for the add-customer fields of the main form, plus type-ahead for
' the street combo box and show/hide for a printer log panel. The GotFocus handlers here highlight
' a field, select its text and store it in the shared field txtAddCustomer. The LostFocus handlers
' only restore the grey colour. The shared button handler appends the clicked key's character to
' whatever box txtAddCustomer holds, then re-runs that box's GotFocus handler and selects it,
' because the click has moved focus onto the button. Errors in these handlers are caught and
' ignored, so a failed key press changes nothing visible.
Imports System.Net.Mail
Imports System.Management
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Imports System.Drawing.FontFamily
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ServiceModel
Imports System.Data.SqlClient


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints the field blue and selects its text, so physical typing replaces it. It also records
    ''' the field in txtAddCustomer; the on-screen keyboard handler writes only into that field, so
    ''' without this line clicks would go to the previously focused box.
    ''' </summary>
    Private Sub t_email_GotFocus(sender As Object, e As EventArgs) Handles t_email.GotFocus
        t_email.BackColor = Color.FromArgb(0, 173, 238)
        t_email.SelectAll()
        txtAddCustomer = t_email
    End Sub

    ''' <summary>
    ''' Only the colour is reset. txtAddCustomer keeps pointing at this field, which is what lets
    ''' on-screen key clicks reach it after focus has moved to a button.
    ''' </summary>
    Private Sub t_email_LostFocus(sender As Object, e As EventArgs) Handles t_email.LostFocus
        t_email.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same highlight-and-register steps as t_email_GotFocus, making the first address line the
    ''' target of on-screen key clicks.
    ''' </summary>
    Private Sub t_add1_1_GotFocus(sender As Object, e As EventArgs) Handles t_add1_1.GotFocus
        t_add1_1.BackColor = Color.FromArgb(0, 173, 238)
        t_add1_1.SelectAll()
        txtAddCustomer = t_add1_1
    End Sub

    Private Sub t_add1_1_LostFocus(sender As Object, e As EventArgs) Handles t_add1_1.LostFocus
        t_add1_1.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same pattern: the city field becomes the on-screen keyboard target.
    ''' </summary>
    Private Sub t_city_1_GotFocus(sender As Object, e As EventArgs) Handles t_city_1.GotFocus
        t_city_1.BackColor = Color.FromArgb(0, 173, 238)
        t_city_1.SelectAll()
        txtAddCustomer = t_city_1
    End Sub

    Private Sub t_city_1_LostFocus(sender As Object, e As EventArgs) Handles t_city_1.LostFocus
        t_city_1.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same pattern for the loyalty ID field.
    ''' </summary>
    Private Sub t_loyaltyID_GotFocus(sender As Object, e As EventArgs) Handles t_loyaltyID.GotFocus
        t_loyaltyID.BackColor = Color.FromArgb(0, 173, 238)
        t_loyaltyID.SelectAll()
        txtAddCustomer = t_loyaltyID
    End Sub

    Private Sub t_loyaltyID_LostFocus(sender As Object, e As EventArgs) Handles t_loyaltyID.LostFocus
        t_loyaltyID.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same pattern for the loyalty discount field.
    ''' </summary>
    Private Sub t_loyaltyDiscount_GotFocus(sender As Object, e As EventArgs) Handles t_loyaltyDiscount.GotFocus
        t_loyaltyDiscount.BackColor = Color.FromArgb(0, 173, 238)
        t_loyaltyDiscount.SelectAll()
        txtAddCustomer = t_loyaltyDiscount
    End Sub

    Private Sub t_loyaltyDiscount_LostFocus(sender As Object, e As EventArgs) Handles t_loyaltyDiscount.LostFocus
        t_loyaltyDiscount.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Same pattern for the company field.
    ''' </summary>
    Private Sub t_company_GotFocus(sender As Object, e As EventArgs) Handles t_company.GotFocus
        t_company.BackColor = Color.FromArgb(0, 173, 238)
        t_company.SelectAll()
        txtAddCustomer = t_company
    End Sub

    Private Sub t_company_LostFocus(sender As Object, e As EventArgs) Handles t_company.LostFocus
        t_company.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    ''' <summary>
    ''' Unlike the text fields, the combo box is not stored in txtAddCustomer, so on-screen key
    ''' clicks made while it has focus go to the last registered text box.
    ''' </summary>
    Private Sub cboStreet_GotFocus(sender As Object, e As EventArgs) Handles cboStreet.GotFocus
        cboStreet.BackColor = Color.FromArgb(0, 173, 238)
        cboStreet.SelectAll()
    End Sub

    ''' <summary>
    ''' Filtering runs only on physical key presses. On-screen button clicks assign Text directly,
    ''' which raises no KeyPress, so they bypass this check.
    ''' </summary>
    Private Overloads Sub t_loyaltyDiscount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles t_loyaltyDiscount.KeyPress
        mainFunctions.checkIfNumberIsInteger(sender, e)
    End Sub

    ''' <summary>
    ''' Physical key presses in the loyalty ID box pass through the double check in mainFunctions;
    ''' on-screen clicks bypass it as well.
    ''' </summary>
    Private Overloads Sub t_loyaltyID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles t_loyaltyID.KeyPress
        mainFunctions.checkIfNumberIsDouble(sender, e)
    End Sub

    ''' <summary>
    ''' When the combo loses focus, the typed text is committed to an exactly matching item, or the
    ''' selection is cleared if none matches.
    ''' </summary>
    Private Sub cboStreet_Leave(sender As Object, e As System.EventArgs) Handles cboStreet.Leave
        Try
            AutoCompleteCombo_Leave(cboStreet)

            ' The selected item is read as a DataRowView, which assumes the combo is bound to a
            ' data source. It is Nothing when the exact-match lookup found no item and set
            ' SelectedIndex to -1.
            Dim dataView_item As DataRowView = CType(cboStreet.SelectedItem, DataRowView)

            If dataView_item Is Nothing Then
                Return
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs type-ahead after every key release. Any exception is swallowed so typing is never
    ''' interrupted.
    ''' </summary>
    Private Sub cboStreet_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboStreet.KeyUp
        Try
            AutoCompleteCombo_KeyUp(cboStreet, e)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub AutoCompleteCombo_KeyUp(ByVal cbo As ComboBox, _
                                    ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            ' Editing and arrow keys are skipped so that deleting the auto-filled suffix does not
            ' immediately bring it back.
            Select Case e.KeyCode
                Case Keys.Back, Keys.Left, Keys.Right _
                    , Keys.Up, Keys.Delete, Keys.Down
                    Exit Sub
            End Select

            Dim cboT As String = cbo.Text, cboI As Integer, itm As String, _
                addition As String, cboTxt As Object

            ' FindString is a case-insensitive prefix match that returns -1 when nothing matches.
            ' For example, with "hi" typed and an item "High Street", the item is found and
            ' addition becomes "gh Street". The text then reads "high Street", because the typed
            ' casing is kept.
            cboI = cbo.FindString(cboT) 'find the first item in the combo that starts with the letters
            'typed. At least one character needs to be typed for this to work.
            If cboI >= 0 Then
                cboTxt = cbo.Items(cboI) 'get the item from the combo box
                itm = cbo.GetItemText(cboTxt)
                ' Safe length arithmetic: a prefix match guarantees the item is at least as long
                ' as the typed text, so Substring never runs past the end.
                addition = itm.Substring(cboT.Length)
                cbo.Text = (cboT & addition)
                ' The caret sits after what was typed and the suggested suffix is selected. The
                ' next typed character therefore overwrites the suggestion instead of appending to
                ' it.
                cbo.SelectionStart = cboT.Length
                cbo.SelectionLength = addition.Length
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Snaps the combo to an item whose text matches exactly.
    ''' </summary>
    Public Sub AutoCompleteCombo_Leave(ByVal cbo As ComboBox)
        Try
            Dim i As Integer
            ' FindStringExact ignores case and returns -1 when no item matches; assigning -1 to
            ' SelectedIndex clears the selection.
            i = cbo.FindStringExact(cbo.Text)
            cbo.SelectedIndex = i
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every on-screen key; the clicked button's caption decides the effect. A
    ''' caption that matches no branch changes no text, but focus is still returned to the target
    ''' field below.
    ''' </summary>
    Private Sub addNewCustomer_KeyboardClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addNewCustomer_Button43.Click, addNewCustomer_Button41.Click, addNewCustomer_Button39.Click, addNewCustomer_Button38.Click, addNewCustomer_Button37.Click, addNewCustomer_Button36.Click, addNewCustomer_Button35.Click, addNewCustomer_Button34.Click, addNewCustomer_Button33.Click, addNewCustomer_Button32.Click, addNewCustomer_Button31.Click, addNewCustomer_Button28.Click, addNewCustomer_Button27.Click, addNewCustomer_Button26.Click, addNewCustomer_Button25.Click, addNewCustomer_Button24.Click, addNewCustomer_Button23.Click, addNewCustomer_Button22.Click, addNewCustomer_Button21.Click, addNewCustomer_Button20.Click, addNewCustomer_Button19.Click, addNewCustomer_Button17.Click, addNewCustomer_Button16.Click, addNewCustomer_Button15.Click, addNewCustomer_Button14.Click, addNewCustomer_Button13.Click, addNewCustomer_Button12.Click, addNewCustomer_Button11.Click, addNewCustomer_Button10.Click, addNewCustomer_Button9.Click, addNewCustomer_Button8.Click, addNewCustomer_Button7.Click, addNewCustomer_Button6.Click, addNewCustomer_Button5.Click, addNewCustomer_Button4.Click, addNewCustomer_Button3.Click, Button2.Click, addNewCustomer_Button1.Click, Button30.Click, addNewCustomer_Button44.Click, addNewCustomer_Button40.Click, addNewCustomer_Button18.Click
        Try
            Dim aButton As Button
            ' If sender is not a Button the cast throws and the catch swallows it. The same
            ' happens if txtAddCustomer is Nothing because no field has taken focus yet.
            aButton = CType(sender, Button)

            ' Letter, digit and symbol captions append themselves, so text is always added at the
            ' end, whatever the caret position or selection.
            If aButton.Text = "A" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "A"
            ElseIf aButton.Text = "B" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "B"
            ElseIf aButton.Text = "C" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "C"
            ElseIf aButton.Text = "D" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "D"
            ElseIf aButton.Text = "E" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "E"
            ElseIf aButton.Text = "F" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "F"
            ElseIf aButton.Text = "G" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "G"
            ElseIf aButton.Text = "H" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "H"
            ElseIf aButton.Text = "I" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "I"
            ElseIf aButton.Text = "J" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "J"
            ElseIf aButton.Text = "K" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "K"
            ElseIf aButton.Text = "L" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "L"
            ElseIf aButton.Text = "M" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "M"
            ElseIf aButton.Text = "N" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "N"
            ElseIf aButton.Text = "O" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "O"
            ElseIf aButton.Text = "P" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "P"
            ElseIf aButton.Text = "Q" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "Q"
            ElseIf aButton.Text = "R" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "R"
            ElseIf aButton.Text = "S" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "S"
            ElseIf aButton.Text = "T" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "T"
            ElseIf aButton.Text = "U" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "U"
            ElseIf aButton.Text = "V" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "V"
            ElseIf aButton.Text = "W" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "W"
            ElseIf aButton.Text = "X" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "X"
            ElseIf aButton.Text = "Y" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "Y"
            ElseIf aButton.Text = "Z" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "Z"
            ElseIf aButton.Text = "@" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "@"
            ElseIf aButton.Text = "." Then
                txtAddCustomer.Text = txtAddCustomer.Text & "."
            ElseIf aButton.Text = "0" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "0"
            ElseIf aButton.Text = "1" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "1"
            ElseIf aButton.Text = "2" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "2"
            ElseIf aButton.Text = "3" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "3"
            ElseIf aButton.Text = "4" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "4"
            ElseIf aButton.Text = "5" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "5"
            ElseIf aButton.Text = "6" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "6"
            ElseIf aButton.Text = "7" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "7"
            ElseIf aButton.Text = "8" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "8"
            ElseIf aButton.Text = "9" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "9"
            ElseIf aButton.Text = "-" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "-"
            ElseIf aButton.Text = "/" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "/"
            ElseIf aButton.Text = "SPACE" Then
                txtAddCustomer.Text = txtAddCustomer.Text & " "
            ElseIf aButton.Text = "@" Then
                txtAddCustomer.Text = txtAddCustomer.Text & "@"
            ElseIf aButton.Text = "&Backspace" Then
                ' The emptiness check is needed because Substring(0, -1) on an empty string would
                ' throw.
                If txtAddCustomer.Text <> "" Then
                    txtAddCustomer.Text = txtAddCustomer.Text.Substring(0, txtAddCustomer.Text.Length - 1)
                End If
            End If


            ' Clicking the button took focus from the field. Names are compared to find which
            ' field is the target. Its GotFocus handler re-applies the highlight, SelectAll and
            ' registration, and Select() gives it focus back. If the target matches none of these
            ' fields, focus stays on the button.
            If txtAddCustomer.Name = t_postcode.Name Then
                t_postcode_GotFocus(sender, e)
                t_postcode.Select()
            ElseIf txtAddCustomer.Name = t_no.Name Then
                t_no_GotFocus(sender, e)
                t_no.Select()
            ElseIf txtAddCustomer.Name = t_salut.Name Then
                t_salut_GotFocus(sender, e)
                t_salut.Select()
            ElseIf txtAddCustomer.Name = t_nameNewCustomer.Name Then
                t_nameNewCustomer_GotFocus(sender, e)
                t_nameNewCustomer.Select()
            ElseIf txtAddCustomer.Name = t_surname.Name Then
                t_surname_GotFocus(sender, e)
                t_surname.Select()
            ElseIf txtAddCustomer.Name = t_phone.Name Then
                t_phone_GotFocus(sender, e)
                t_phone.Select()
            ElseIf txtAddCustomer.Name = t_mobile.Name Then
                t_mobile_GotFocus(sender, e)
                t_mobile.Select()
            ElseIf txtAddCustomer.Name = t_email.Name Then
                t_email_GotFocus(sender, e)
                t_email.Select()
            ElseIf txtAddCustomer.Name = t_add1_1.Name Then
                t_add1_1_GotFocus(sender, e)
                t_add1_1.Select()
            ElseIf txtAddCustomer.Name = t_city_1.Name Then
                t_city_1_GotFocus(sender, e)
                t_city_1.Select()

            ElseIf txtAddCustomer.Name = t_loyaltyID.Name Then
                t_loyaltyID_GotFocus(sender, e)
                t_loyaltyID.Select()

            ElseIf txtAddCustomer.Name = t_loyaltyDiscount.Name Then
                t_loyaltyDiscount_GotFocus(sender, e)
                t_loyaltyDiscount.Select()
            ElseIf txtAddCustomer.Name = t_company.Name Then
                t_company_GotFocus(sender, e)
                t_company.Select()

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the printer log panel by moving it into view. The shared index is reset to 0 before
    ''' doRefresh_PrinterLogs runs, so each opening refreshes from index 0 rather than from where
    ''' the last view stopped.
    ''' </summary>
    Sub doLoadPrinterLogs()
        xPanel_PrinterLogs.Location = New Point(15, 20)
        theIndex_PrinterLogs = 0
        doRefresh_PrinterLogs()
    End Sub

    ''' <summary>
    ''' Hides the panel by moving it far outside the form instead of changing Visible. Its contents
    ''' stay in place until doLoadPrinterLogs moves it back and refreshes it.
    ''' </summary>
    Sub doHidePrinterLogs()
        xPanel_PrinterLogs.Location = New Point(5000, 5000)

    End Sub

End Class
