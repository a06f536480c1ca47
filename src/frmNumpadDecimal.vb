''' <summary>
''' Decimal keypad for the customize panel's quantity. Load builds the twelve key buttons, and every
''' key click goes to key_Click, which edits txtQty. OK writes a positive quantity and the panel's
''' price into frmMain, then closes and hides the panel. Escape and Cancel close without changing
''' frmMain.
''' </summary>
Public Class frmNumpadDecimal

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmNumpadDecimal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keys are added only while the panel is empty, so a second Load adds no duplicate
        ' buttons.
        If pnlKeys.Controls.Count = 0 Then
            ' Each character becomes one button whose text key_Click reads back.
            For Each key As Char In "789456123.0C"
                Dim btnKey As New Button
                btnKey.Text = key
                btnKey.Size = New Size(84, 62)
                btnKey.FlatStyle = FlatStyle.Flat
                btnKey.ForeColor = Color.White
                btnKey.Font = New Font("Segoe UI", 16.0!)
                AddHandler btnKey.Click, AddressOf key_Click
                pnlKeys.Controls.Add(btnKey)
            Next
        End If
        txtQty.Text = ""
    End Sub

    Private Sub key_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim key As String = CType(sender, Button).Text
        If key = "C" Then
            txtQty.Text = ""
        ElseIf Not (key = "." And txtQty.Text.Contains(".")) Then
            txtQty.AppendText(key)
        End If
    End Sub

    ''' <summary>
    ''' Commits the decimal quantity with the price in the customize panel, as the whole-number
    ''' buttons do (numberButtonSelected), then hides the panel.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim qty As Double = Val(txtQty.Text)
        ' Val gives 0 for empty or non-numeric text, so the form stays open with nothing
        ' committed.
        If qty <= 0 Then Exit Sub
        frmMain.customize_saveButtonClicked = 1
        frmMain.customize_sellingPrice = frmMain.customize_t_sellingPrice.Text
        frmMain.t_qty.Text = qty
        frmMain.customize_qty = qty
        Close()
        frmMain.doHideCustomize()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
