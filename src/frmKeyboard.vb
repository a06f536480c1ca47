''' <summary>
''' An on-screen keyboard that edits a copy of one frmMain text box, chosen by theForm. Load builds
''' the key buttons and copies the target's text into txtInput. The key, space and backspace buttons
''' change only that copy. OK writes the copy back and closes; Cancel and Escape close without
''' writing.
''' </summary>
Public Class frmKeyboard

    ''' <summary>
    ''' Which of frmMain's boxes the typed text goes into: 2 pizza notes, 3 ClocksApp ID,
    ''' 4 ClocksApp passcode, 5 branch code, 6 barcode search, 11 till reason.
    ''' </summary>
    Public theForm As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Char 27 is Escape, which closes the form like Cancel and leaves the target box
        ' unchanged.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Function targetBox() As TextBox
        ' Any value not listed, including the default 0, returns Nothing. Load then starts with
        ' empty text and OK only closes.
        Select Case theForm
            Case 2
                Return frmMain.t_notes_CustomPizza
            Case 3
                Return frmMain.t_appID
            Case 4
                Return frmMain.t_appPasscode
            Case 5
                Return frmMain.t_branchCode
            Case 6
                Return frmMain.t_barcode_BarcodeSearch
            Case 11
                Return frmMain.t_till_reason
        End Select
        Return Nothing
    End Function

    Private Sub frmKeyboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keys are built only while the panel is empty, so a second Load on the same instance does
        ' not add them twice.
        If pnlKeys.Controls.Count = 0 Then
            For Each key As Char In "1234567890|QWERTYUIOP|ASDFGHJKL@|ZXCVBNM.,-&/"
                ' The bar starts a new row by setting a flow break on the last key added. For
                ' example, after 0 the row ends, so Q starts the second row.
                If key = "|" Then
                    pnlKeys.SetFlowBreak(pnlKeys.Controls(pnlKeys.Controls.Count - 1), True)
                    Continue For
                End If
                Dim btnKey As New Button
                btnKey.Text = key
                btnKey.Size = New Size(76, 56)
                btnKey.FlatStyle = FlatStyle.Flat
                btnKey.ForeColor = Color.White
                btnKey.Font = New Font("Segoe UI", 14.25!)
                AddHandler btnKey.Click, AddressOf key_Click
                pnlKeys.Controls.Add(btnKey)
            Next
        End If
        Dim target As TextBox = targetBox()
        txtInput.Text = If(target Is Nothing, "", target.Text)
        txtInput.Select(txtInput.Text.Length, 0)
    End Sub

    Private Sub key_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtInput.AppendText(CType(sender, Button).Text)
    End Sub

    Private Sub btnSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpace.Click
        txtInput.AppendText(" ")
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' On empty text nothing is removed, so Substring is never given a negative length.
        If txtInput.Text.Length > 0 Then txtInput.Text = txtInput.Text.Substring(0, txtInput.Text.Length - 1)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim target As TextBox = targetBox()
        If target IsNot Nothing Then target.Text = txtInput.Text
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
