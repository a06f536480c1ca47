<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInformation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInformation))
        Me.lblInformation = New System.Windows.Forms.Label
        Me.myInnerPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnPrintReport = New System.Windows.Forms.Button
        Me.myInnerPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInformation
        '
        Me.lblInformation.AutoSize = True
        Me.lblInformation.BackColor = System.Drawing.Color.Transparent
        Me.lblInformation.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformation.ForeColor = System.Drawing.Color.White
        Me.lblInformation.Location = New System.Drawing.Point(151, 59)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(0, 17)
        Me.lblInformation.TabIndex = 675
        '
        'myInnerPanel
        '
        Me.myInnerPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.myInnerPanel.Controls.Add(Me.PictureBox1)
        Me.myInnerPanel.Controls.Add(Me.lblInformation)
        Me.myInnerPanel.Controls.Add(Me.btnPrintReport)
        Me.myInnerPanel.AutoSize = True
        Me.myInnerPanel.Location = New System.Drawing.Point(12, 12)
        Me.myInnerPanel.Name = "myInnerPanel"
        Me.myInnerPanel.Size = New System.Drawing.Size(692, 227)
        Me.myInnerPanel.TabIndex = 721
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
        'btnPrintReport
        '
        Me.btnPrintReport.BackColor = System.Drawing.Color.Transparent
        Me.btnPrintReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrintReport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrintReport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrintReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.btnPrintReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintReport.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintReport.ForeColor = System.Drawing.Color.Transparent
        Me.btnPrintReport.Location = New System.Drawing.Point(571, 176)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(113, 44)
        Me.btnPrintReport.TabIndex = 0
        Me.btnPrintReport.Text = "&Okay!"
        Me.btnPrintReport.UseVisualStyleBackColor = False
        '
        'frmInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(716, 251)
        Me.Controls.Add(Me.myInnerPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simply POS by Elrodex Message Box"
        Me.myInnerPanel.ResumeLayout(False)
        Me.myInnerPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInformation As System.Windows.Forms.Label
    Friend WithEvents myInnerPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrintReport As System.Windows.Forms.Button

End Class
