<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitBill
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTotalText = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblAlreadyPaidText = New System.Windows.Forms.Label
        Me.lblAlreadyPaid = New System.Windows.Forms.Label
        Me.lblRemainingText = New System.Windows.Forms.Label
        Me.lblRemaining = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.btnCash = New System.Windows.Forms.Button
        Me.btnEftpos = New System.Windows.Forms.Button
        Me.btnVisa = New System.Windows.Forms.Button
        Me.btnMasterCard = New System.Windows.Forms.Button
        Me.btnAmex = New System.Windows.Forms.Button
        Me.btnAccount = New System.Windows.Forms.Button
        Me.lstPayments = New System.Windows.Forms.ListBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTotalText
        '
        Me.lblTotalText.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalText.ForeColor = System.Drawing.Color.White
        Me.lblTotalText.Location = New System.Drawing.Point(12, 12)
        Me.lblTotalText.Name = "lblTotalText"
        Me.lblTotalText.Size = New System.Drawing.Size(150, 30)
        Me.lblTotalText.TabIndex = 0
        Me.lblTotalText.Text = "Total:"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Location = New System.Drawing.Point(170, 12)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(150, 30)
        Me.lblTotal.TabIndex = 1
        '
        'lblAlreadyPaidText
        '
        Me.lblAlreadyPaidText.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlreadyPaidText.ForeColor = System.Drawing.Color.White
        Me.lblAlreadyPaidText.Location = New System.Drawing.Point(12, 47)
        Me.lblAlreadyPaidText.Name = "lblAlreadyPaidText"
        Me.lblAlreadyPaidText.Size = New System.Drawing.Size(150, 30)
        Me.lblAlreadyPaidText.TabIndex = 2
        Me.lblAlreadyPaidText.Text = "Already paid:"
        '
        'lblAlreadyPaid
        '
        Me.lblAlreadyPaid.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlreadyPaid.ForeColor = System.Drawing.Color.White
        Me.lblAlreadyPaid.Location = New System.Drawing.Point(170, 47)
        Me.lblAlreadyPaid.Name = "lblAlreadyPaid"
        Me.lblAlreadyPaid.Size = New System.Drawing.Size(150, 30)
        Me.lblAlreadyPaid.TabIndex = 3
        '
        'lblRemainingText
        '
        Me.lblRemainingText.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemainingText.ForeColor = System.Drawing.Color.White
        Me.lblRemainingText.Location = New System.Drawing.Point(12, 82)
        Me.lblRemainingText.Name = "lblRemainingText"
        Me.lblRemainingText.Size = New System.Drawing.Size(150, 30)
        Me.lblRemainingText.TabIndex = 4
        Me.lblRemainingText.Text = "Remaining:"
        '
        'lblRemaining
        '
        Me.lblRemaining.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemaining.ForeColor = System.Drawing.Color.White
        Me.lblRemaining.Location = New System.Drawing.Point(170, 82)
        Me.lblRemaining.Name = "lblRemaining"
        Me.lblRemaining.Size = New System.Drawing.Size(150, 30)
        Me.lblRemaining.TabIndex = 5
        '
        'lblAmount
        '
        Me.lblAmount.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.White
        Me.lblAmount.Location = New System.Drawing.Point(12, 125)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(308, 25)
        Me.lblAmount.TabIndex = 6
        Me.lblAmount.Text = "Amount (empty pays the rest):"
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(12, 152)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(308, 33)
        Me.txtAmount.TabIndex = 7
        '
        'btnCash
        '
        Me.btnCash.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash.ForeColor = System.Drawing.Color.White
        Me.btnCash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCash.Location = New System.Drawing.Point(12, 200)
        Me.btnCash.Name = "btnCash"
        Me.btnCash.Size = New System.Drawing.Size(150, 44)
        Me.btnCash.TabIndex = 8
        Me.btnCash.Text = "Cash"
        '
        'btnEftpos
        '
        Me.btnEftpos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEftpos.ForeColor = System.Drawing.Color.White
        Me.btnEftpos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEftpos.Location = New System.Drawing.Point(170, 200)
        Me.btnEftpos.Name = "btnEftpos"
        Me.btnEftpos.Size = New System.Drawing.Size(150, 44)
        Me.btnEftpos.TabIndex = 9
        Me.btnEftpos.Text = "Eftpos"
        '
        'btnVisa
        '
        Me.btnVisa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisa.ForeColor = System.Drawing.Color.White
        Me.btnVisa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisa.Location = New System.Drawing.Point(12, 252)
        Me.btnVisa.Name = "btnVisa"
        Me.btnVisa.Size = New System.Drawing.Size(150, 44)
        Me.btnVisa.TabIndex = 10
        Me.btnVisa.Text = "Visa"
        '
        'btnMasterCard
        '
        Me.btnMasterCard.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasterCard.ForeColor = System.Drawing.Color.White
        Me.btnMasterCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMasterCard.Location = New System.Drawing.Point(170, 252)
        Me.btnMasterCard.Name = "btnMasterCard"
        Me.btnMasterCard.Size = New System.Drawing.Size(150, 44)
        Me.btnMasterCard.TabIndex = 11
        Me.btnMasterCard.Text = "MasterCard"
        '
        'btnAmex
        '
        Me.btnAmex.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAmex.ForeColor = System.Drawing.Color.White
        Me.btnAmex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAmex.Location = New System.Drawing.Point(12, 304)
        Me.btnAmex.Name = "btnAmex"
        Me.btnAmex.Size = New System.Drawing.Size(150, 44)
        Me.btnAmex.TabIndex = 12
        Me.btnAmex.Text = "Amex"
        '
        'btnAccount
        '
        Me.btnAccount.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccount.ForeColor = System.Drawing.Color.White
        Me.btnAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccount.Location = New System.Drawing.Point(170, 304)
        Me.btnAccount.Name = "btnAccount"
        Me.btnAccount.Size = New System.Drawing.Size(150, 44)
        Me.btnAccount.TabIndex = 13
        Me.btnAccount.Text = "Account"
        '
        'lstPayments
        '
        Me.lstPayments.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPayments.Location = New System.Drawing.Point(340, 12)
        Me.lstPayments.Name = "lstPayments"
        Me.lstPayments.Size = New System.Drawing.Size(268, 336)
        Me.lstPayments.TabIndex = 14
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(495, 364)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(113, 44)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "&Cancel"
        '
        'frmSplitBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(620, 420)
        Me.Controls.Add(Me.lblTotalText)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblAlreadyPaidText)
        Me.Controls.Add(Me.lblAlreadyPaid)
        Me.Controls.Add(Me.lblRemainingText)
        Me.Controls.Add(Me.lblRemaining)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.btnCash)
        Me.Controls.Add(Me.btnEftpos)
        Me.Controls.Add(Me.btnVisa)
        Me.Controls.Add(Me.btnMasterCard)
        Me.Controls.Add(Me.btnAmex)
        Me.Controls.Add(Me.btnAccount)
        Me.Controls.Add(Me.lstPayments)
        Me.Controls.Add(Me.btnCancel)
        Me.KeyPreview = True
        Me.Name = "frmSplitBill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Split Bill"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTotalText As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblAlreadyPaidText As System.Windows.Forms.Label
    Friend WithEvents lblAlreadyPaid As System.Windows.Forms.Label
    Friend WithEvents lblRemainingText As System.Windows.Forms.Label
    Friend WithEvents lblRemaining As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents btnCash As System.Windows.Forms.Button
    Friend WithEvents btnEftpos As System.Windows.Forms.Button
    Friend WithEvents btnVisa As System.Windows.Forms.Button
    Friend WithEvents btnMasterCard As System.Windows.Forms.Button
    Friend WithEvents btnAmex As System.Windows.Forms.Button
    Friend WithEvents btnAccount As System.Windows.Forms.Button
    Friend WithEvents lstPayments As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
