<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscountTable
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
        Me.lblOrder = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.chkPercent = New System.Windows.Forms.CheckBox
        Me.btnDiscount = New System.Windows.Forms.Button
        Me.btnSurcharge = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblOrder
        '
        Me.lblOrder.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrder.ForeColor = System.Drawing.Color.White
        Me.lblOrder.Location = New System.Drawing.Point(12, 12)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(396, 50)
        Me.lblOrder.TabIndex = 0
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(12, 70)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(250, 33)
        Me.txtAmount.TabIndex = 1
        '
        'chkPercent
        '
        Me.chkPercent.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPercent.ForeColor = System.Drawing.Color.White
        Me.chkPercent.Location = New System.Drawing.Point(275, 74)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.Size = New System.Drawing.Size(133, 28)
        Me.chkPercent.TabIndex = 2
        Me.chkPercent.Text = "Percent (%)"
        '
        'btnDiscount
        '
        Me.btnDiscount.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscount.ForeColor = System.Drawing.Color.White
        Me.btnDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDiscount.Location = New System.Drawing.Point(12, 125)
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnDiscount.Size = New System.Drawing.Size(190, 50)
        Me.btnDiscount.TabIndex = 3
        Me.btnDiscount.Text = "Discount (-)"
        '
        'btnSurcharge
        '
        Me.btnSurcharge.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSurcharge.ForeColor = System.Drawing.Color.White
        Me.btnSurcharge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSurcharge.Location = New System.Drawing.Point(218, 125)
        Me.btnSurcharge.Name = "btnSurcharge"
        Me.btnSurcharge.Size = New System.Drawing.Size(190, 50)
        Me.btnSurcharge.TabIndex = 4
        Me.btnSurcharge.Text = "Surcharge (+)"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(295, 195)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(113, 44)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'frmDiscountTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Controls.Add(Me.lblOrder)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.chkPercent)
        Me.Controls.Add(Me.btnDiscount)
        Me.Controls.Add(Me.btnSurcharge)
        Me.Controls.Add(Me.btnCancel)
        Me.KeyPreview = True
        Me.Name = "frmDiscountTable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Discount / Surcharge"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOrder As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents chkPercent As System.Windows.Forms.CheckBox
    Friend WithEvents btnDiscount As System.Windows.Forms.Button
    Friend WithEvents btnSurcharge As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
