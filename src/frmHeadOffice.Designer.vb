<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeadOffice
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
        Me.lblStore = New System.Windows.Forms.Label
        Me.lblSales = New System.Windows.Forms.Label
        Me.lblProfit = New System.Windows.Forms.Label
        Me.lblGST = New System.Windows.Forms.Label
        Me.dg_Types = New System.Windows.Forms.DataGridView
        CType(Me.dg_Types, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStore
        '
        Me.lblStore.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStore.ForeColor = System.Drawing.Color.White
        Me.lblStore.Location = New System.Drawing.Point(12, 12)
        Me.lblStore.Name = "lblStore"
        Me.lblStore.Size = New System.Drawing.Size(596, 30)
        Me.lblStore.TabIndex = 0
        '
        'lblSales
        '
        Me.lblSales.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSales.ForeColor = System.Drawing.Color.White
        Me.lblSales.Location = New System.Drawing.Point(12, 50)
        Me.lblSales.Name = "lblSales"
        Me.lblSales.Size = New System.Drawing.Size(596, 25)
        Me.lblSales.TabIndex = 1
        '
        'lblProfit
        '
        Me.lblProfit.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfit.ForeColor = System.Drawing.Color.White
        Me.lblProfit.Location = New System.Drawing.Point(12, 78)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(596, 25)
        Me.lblProfit.TabIndex = 2
        '
        'lblGST
        '
        Me.lblGST.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGST.ForeColor = System.Drawing.Color.White
        Me.lblGST.Location = New System.Drawing.Point(12, 106)
        Me.lblGST.Name = "lblGST"
        Me.lblGST.Size = New System.Drawing.Size(596, 25)
        Me.lblGST.TabIndex = 3
        '
        'dg_Types
        '
        Me.dg_Types.Location = New System.Drawing.Point(12, 140)
        Me.dg_Types.Name = "dg_Types"
        Me.dg_Types.Size = New System.Drawing.Size(596, 308)
        Me.dg_Types.TabIndex = 4
        Me.dg_Types.ReadOnly = True
        Me.dg_Types.AllowUserToAddRows = False
        Me.dg_Types.RowHeadersVisible = False
        Me.dg_Types.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_Types.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        '
        'frmHeadOffice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(620, 460)
        Me.Controls.Add(Me.lblStore)
        Me.Controls.Add(Me.lblSales)
        Me.Controls.Add(Me.lblProfit)
        Me.Controls.Add(Me.lblGST)
        Me.Controls.Add(Me.dg_Types)
        Me.Name = "frmHeadOffice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Head Office"
        CType(Me.dg_Types, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStore As System.Windows.Forms.Label
    Friend WithEvents lblSales As System.Windows.Forms.Label
    Friend WithEvents lblProfit As System.Windows.Forms.Label
    Friend WithEvents lblGST As System.Windows.Forms.Label
    Friend WithEvents dg_Types As System.Windows.Forms.DataGridView

End Class
