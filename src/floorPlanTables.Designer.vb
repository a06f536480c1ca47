<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class floorPlanTables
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
        Me.lblInformation = New System.Windows.Forms.Label
        Me.pnlTables = New System.Windows.Forms.FlowLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblInformation
        '
        Me.lblInformation.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformation.ForeColor = System.Drawing.Color.White
        Me.lblInformation.Location = New System.Drawing.Point(12, 12)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(676, 30)
        Me.lblInformation.TabIndex = 0
        Me.lblInformation.Text = "Select the table to move the order to:"
        '
        'pnlTables
        '
        Me.pnlTables.Location = New System.Drawing.Point(12, 50)
        Me.pnlTables.Name = "pnlTables"
        Me.pnlTables.Size = New System.Drawing.Size(676, 400)
        Me.pnlTables.TabIndex = 1
        Me.pnlTables.AutoScroll = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(575, 464)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(113, 44)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'floorPlanTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(700, 520)
        Me.Controls.Add(Me.lblInformation)
        Me.Controls.Add(Me.pnlTables)
        Me.Controls.Add(Me.btnCancel)
        Me.KeyPreview = True
        Me.Name = "floorPlanTables"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Table"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInformation As System.Windows.Forms.Label
    Friend WithEvents pnlTables As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
