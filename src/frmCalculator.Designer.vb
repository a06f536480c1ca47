<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculator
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
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblPeople = New System.Windows.Forms.Label
        Me.nudPeople = New System.Windows.Forms.NumericUpDown
        Me.lblEach = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.nudPeople, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Segoe UI", 16!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Location = New System.Drawing.Point(12, 12)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(396, 35)
        Me.lblTotal.TabIndex = 0
        '
        'lblPeople
        '
        Me.lblPeople.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeople.ForeColor = System.Drawing.Color.White
        Me.lblPeople.Location = New System.Drawing.Point(12, 65)
        Me.lblPeople.Name = "lblPeople"
        Me.lblPeople.Size = New System.Drawing.Size(200, 30)
        Me.lblPeople.TabIndex = 1
        Me.lblPeople.Text = "Number of people:"
        '
        'nudPeople
        '
        Me.nudPeople.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPeople.Location = New System.Drawing.Point(220, 62)
        Me.nudPeople.Name = "nudPeople"
        Me.nudPeople.Size = New System.Drawing.Size(100, 33)
        Me.nudPeople.TabIndex = 2
        Me.nudPeople.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPeople.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudPeople.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblEach
        '
        Me.lblEach.Font = New System.Drawing.Font("Segoe UI", 24!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEach.ForeColor = System.Drawing.Color.White
        Me.lblEach.Location = New System.Drawing.Point(12, 115)
        Me.lblEach.Name = "lblEach"
        Me.lblEach.Size = New System.Drawing.Size(396, 60)
        Me.lblEach.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(295, 195)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 44)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'frmCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblPeople)
        Me.Controls.Add(Me.nudPeople)
        Me.Controls.Add(Me.lblEach)
        Me.Controls.Add(Me.btnClose)
        Me.KeyPreview = True
        Me.Name = "frmCalculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Split Equally"
        CType(Me.nudPeople, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblPeople As System.Windows.Forms.Label
    Friend WithEvents nudPeople As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEach As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button

End Class
