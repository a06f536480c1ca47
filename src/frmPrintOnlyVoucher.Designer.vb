<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintOnlyVoucher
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintOnlyVoucher))
        Me.lblInformation = New System.Windows.Forms.Label
        Me.myInnerPanel = New System.Windows.Forms.Panel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.myInnerPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInformation
        '
        Me.lblInformation.AutoSize = True
        Me.lblInformation.BackColor = System.Drawing.Color.Transparent
        Me.lblInformation.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.lblInformation.ForeColor = System.Drawing.Color.White
        Me.lblInformation.Location = New System.Drawing.Point(151, 16)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(378, 23)
        Me.lblInformation.TabIndex = 675
        Me.lblInformation.Text = "Did you want to Print Invoice or Apply Voucher?"
        '
        'myInnerPanel
        '
        Me.myInnerPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.myInnerPanel.Controls.Add(Me.btnPrint)
        Me.myInnerPanel.Controls.Add(Me.btnApply)
        Me.myInnerPanel.Controls.Add(Me.PictureBox1)
        Me.myInnerPanel.Controls.Add(Me.lblInformation)
        Me.myInnerPanel.Location = New System.Drawing.Point(12, 12)
        Me.myInnerPanel.Name = "myInnerPanel"
        Me.myInnerPanel.Size = New System.Drawing.Size(559, 184)
        Me.myInnerPanel.TabIndex = 721
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(307, 104)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(162, 59)
        Me.btnPrint.TabIndex = 724
        Me.btnPrint.Text = "Print && Apply"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Transparent
        Me.btnApply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnApply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.btnApply.ForeColor = System.Drawing.Color.Transparent
        Me.btnApply.Location = New System.Drawing.Point(475, 104)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(64, 59)
        Me.btnApply.TabIndex = 723
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = My.Resources.Resources.information
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(142, 144)
        Me.PictureBox1.TabIndex = 721
        Me.PictureBox1.TabStop = False
        '
        'frmPrintOnlyVoucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(586, 210)
        Me.Controls.Add(Me.myInnerPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmPrintOnlyVoucher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print only voucher?"
        Me.myInnerPanel.ResumeLayout(False)
        Me.myInnerPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInformation As System.Windows.Forms.Label
    Friend WithEvents myInnerPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button

End Class
