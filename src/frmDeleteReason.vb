' Collects a free-text reason from staff, offering preset buttons that fill the text box, and
' hands the result back through shared fields rather than a return value. A caller sets the title
' and focus with doLoadDiscountNote. Apply writes the escaped text to frmMain.deletedNote, while
' Escape records 2 in returnClick and closes without writing a note. Both paths close the form.
Imports System.Data.SqlClient

Public Class frmDeleteReason
    ''' <summary>
    ''' Shared, so it outlives each form instance; only Escape sets it, and Apply leaves whatever
    ''' value it already held.
    ''' </summary>
    Public Shared returnClick As Integer
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Escape cancels, so nothing is written to frmMain.deletedNote on this path.
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape)) Then
            e.Handled = True
            returnClick = 2
            Me.Close()
        End If
    End Sub

    Public Sub doLoadDiscountNote()

        ' The title greets the current staff member by the name held in frmMain, then the text box
        ' takes focus for typing.
        Me.Text = frmMain.theStaffName & ", please enter a reason, or select a preset favorite."
        Me.t_name_DiscountNote.Select()

    End Sub

    Private Sub t_name_DiscountNote_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_DiscountNote.GotFocus
        Me.t_name_DiscountNote.BackColor = Color.FromArgb(0, 173, 238)
        ' Selecting everything on focus means typing replaces a preset or earlier text instead of
        ' appending to it.
        Me.t_name_DiscountNote.SelectAll()
    End Sub

    Private Sub t_name_DiscountNote_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_name_DiscountNote.LostFocus
        ' Grey marks the unfocused state, the counterpart of the blue set when the box gains
        ' focus.
        Me.t_name_DiscountNote.BackColor = Color.FromArgb(135, 135, 135)
    End Sub

    Private Sub btnPrintReport_DiscountNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply_DiscountNote.Click

        ' Removes CR+LF pairs so the note stays on one line, and doubles each single quote, the
        ' escaping SQL string literals use; for example "Can't" becomes "Can''t". An empty box
        ' yields an empty note.
        frmMain.deletedNote = t_name_DiscountNote.Text.Replace(vbCrLf, "").Replace("'", "''")
        Me.Close()

    End Sub

    Private Sub presetDiscount12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount12.Click

        ' Each preset button follows this pattern: replace the text, then move focus back to the
        ' box so its GotFocus handler highlights and selects the preset.
        Me.t_name_DiscountNote.Text = "Other"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount11.Click
        Me.t_name_DiscountNote.Text = "Friends"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount10.Click
        Me.t_name_DiscountNote.Text = "Misc2"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount9.Click
        Me.t_name_DiscountNote.Text = "Misc1"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount8.Click
        Me.t_name_DiscountNote.Text = "Loyalty"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount7.Click
        Me.t_name_DiscountNote.Text = "Owner Discount"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount6.Click
        Me.t_name_DiscountNote.Text = "Business Partner"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount5.Click
        Me.t_name_DiscountNote.Text = "Promotion"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount4.Click
        Me.t_name_DiscountNote.Text = "Family Discount"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount3.Click
        Me.t_name_DiscountNote.Text = "Not sure, was accidental"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount2.Click
        Me.t_name_DiscountNote.Text = "Weekly Specials"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub presetDiscount1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetDiscount1.Click
        Me.t_name_DiscountNote.Text = "Staff Order"
        Me.t_name_DiscountNote.Select()
    End Sub

    Private Sub frmDeleteReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form always opens at this fixed screen position, whatever the caller's window
        ' placement.
        Me.Location = New Point(15, 20)
    End Sub

End Class
