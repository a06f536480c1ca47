<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteReason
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeleteReason))
        Me.inner_DiscoutNote = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.presetDiscount10 = New System.Windows.Forms.Button
        Me.presetDiscount9 = New System.Windows.Forms.Button
        Me.presetDiscount5 = New System.Windows.Forms.Button
        Me.presetDiscount11 = New System.Windows.Forms.Button
        Me.presetDiscount3 = New System.Windows.Forms.Button
        Me.presetDiscount2 = New System.Windows.Forms.Button
        Me.presetDiscount8 = New System.Windows.Forms.Button
        Me.presetDiscount7 = New System.Windows.Forms.Button
        Me.presetDiscount6 = New System.Windows.Forms.Button
        Me.presetDiscount12 = New System.Windows.Forms.Button
        Me.presetDiscount4 = New System.Windows.Forms.Button
        Me.presetDiscount1 = New System.Windows.Forms.Button
        Me.t_name_DiscountNote = New System.Windows.Forms.TextBox
        Me.lblInformation_DiscountNote = New System.Windows.Forms.Label
        Me.btnApply_DiscountNote = New System.Windows.Forms.Button
        Me.inner_DiscoutNote.SuspendLayout()
        Me.SuspendLayout()
        '
        'inner_DiscoutNote
        '
        Me.inner_DiscoutNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Int32), CType(CType(43, Byte), Int32), CType(CType(43, Byte), Int32))
        Me.inner_DiscoutNote.Controls.Add(Me.Label55)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount10)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount9)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount5)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount11)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount3)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount2)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount8)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount7)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount6)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount12)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount4)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount1)
        Me.inner_DiscoutNote.Controls.Add(Me.t_name_DiscountNote)
        Me.inner_DiscoutNote.Controls.Add(Me.lblInformation_DiscountNote)
        Me.inner_DiscoutNote.Controls.Add(Me.btnApply_DiscountNote)
        Me.inner_DiscoutNote.Location = New System.Drawing.Point(12, -1)
        Me.inner_DiscoutNote.Name = "inner_DiscoutNote"
        Me.inner_DiscoutNote.Size = New System.Drawing.Size(976, 727)
        Me.inner_DiscoutNote.TabIndex = 968
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.Label55.Location = New System.Drawing.Point(86, 570)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(208, 20)
        Me.Label55.TabIndex = 874
        Me.Label55.Text = "(will appear in owner's report)"
        '
        'presetDiscount10
        '
        Me.presetDiscount10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount10.FlatAppearance.BorderSize = 0
        Me.presetDiscount10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount10.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.presetDiscount10.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount10.Location = New System.Drawing.Point(742, 199)
        Me.presetDiscount10.Name = "presetDiscount10"
        Me.presetDiscount10.Size = New System.Drawing.Size(126, 37)
        Me.presetDiscount10.TabIndex = 873
        Me.presetDiscount10.Text = "Misc 2"
        Me.presetDiscount10.UseVisualStyleBackColor = False
        '
        'presetDiscount9
        '
        Me.presetDiscount9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount9.FlatAppearance.BorderSize = 0
        Me.presetDiscount9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount9.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.presetDiscount9.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount9.Location = New System.Drawing.Point(742, 156)
        Me.presetDiscount9.Name = "presetDiscount9"
        Me.presetDiscount9.Size = New System.Drawing.Size(126, 37)
        Me.presetDiscount9.TabIndex = 872
        Me.presetDiscount9.Text = "Misc 1"
        Me.presetDiscount9.UseVisualStyleBackColor = False
        '
        'presetDiscount5
        '
        Me.presetDiscount5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount5.FlatAppearance.BorderSize = 0
        Me.presetDiscount5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount5.Font = New System.Drawing.Font("Segoe UI", 13.75!)
        Me.presetDiscount5.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount5.Location = New System.Drawing.Point(315, 196)
        Me.presetDiscount5.Name = "presetDiscount5"
        Me.presetDiscount5.Size = New System.Drawing.Size(154, 92)
        Me.presetDiscount5.TabIndex = 871
        Me.presetDiscount5.Text = "Promotion"
        Me.presetDiscount5.UseVisualStyleBackColor = False
        '
        'presetDiscount11
        '
        Me.presetDiscount11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount11.FlatAppearance.BorderSize = 0
        Me.presetDiscount11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount11.Font = New System.Drawing.Font("Segoe UI", 13.75!)
        Me.presetDiscount11.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount11.Location = New System.Drawing.Point(700, 255)
        Me.presetDiscount11.Name = "presetDiscount11"
        Me.presetDiscount11.Size = New System.Drawing.Size(154, 92)
        Me.presetDiscount11.TabIndex = 870
        Me.presetDiscount11.Text = "Friends"
        Me.presetDiscount11.UseVisualStyleBackColor = False
        '
        'presetDiscount3
        '
        Me.presetDiscount3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount3.FlatAppearance.BorderSize = 0
        Me.presetDiscount3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount3.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.presetDiscount3.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount3.Location = New System.Drawing.Point(104, 357)
        Me.presetDiscount3.Name = "presetDiscount3"
        Me.presetDiscount3.Size = New System.Drawing.Size(178, 84)
        Me.presetDiscount3.TabIndex = 869
        Me.presetDiscount3.Text = "Not sure, was accidental"
        Me.presetDiscount3.UseVisualStyleBackColor = False
        '
        'presetDiscount2
        '
        Me.presetDiscount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount2.FlatAppearance.BorderSize = 0
        Me.presetDiscount2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount2.Font = New System.Drawing.Font("Segoe UI", 10.75!)
        Me.presetDiscount2.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount2.Location = New System.Drawing.Point(133, 215)
        Me.presetDiscount2.Name = "presetDiscount2"
        Me.presetDiscount2.Size = New System.Drawing.Size(126, 59)
        Me.presetDiscount2.TabIndex = 868
        Me.presetDiscount2.Text = "Weekly Specials"
        Me.presetDiscount2.UseVisualStyleBackColor = False
        '
        'presetDiscount8
        '
        Me.presetDiscount8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount8.FlatAppearance.BorderSize = 0
        Me.presetDiscount8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount8.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.presetDiscount8.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount8.Location = New System.Drawing.Point(728, 67)
        Me.presetDiscount8.Name = "presetDiscount8"
        Me.presetDiscount8.Size = New System.Drawing.Size(140, 59)
        Me.presetDiscount8.TabIndex = 867
        Me.presetDiscount8.Text = "Loyalty"
        Me.presetDiscount8.UseVisualStyleBackColor = False
        '
        'presetDiscount7
        '
        Me.presetDiscount7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount7.FlatAppearance.BorderSize = 0
        Me.presetDiscount7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount7.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.presetDiscount7.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount7.Location = New System.Drawing.Point(516, 171)
        Me.presetDiscount7.Name = "presetDiscount7"
        Me.presetDiscount7.Size = New System.Drawing.Size(178, 84)
        Me.presetDiscount7.TabIndex = 866
        Me.presetDiscount7.Text = "Owner Discount"
        Me.presetDiscount7.UseVisualStyleBackColor = False
        '
        'presetDiscount6
        '
        Me.presetDiscount6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount6.FlatAppearance.BorderSize = 0
        Me.presetDiscount6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount6.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.presetDiscount6.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount6.Location = New System.Drawing.Point(366, 336)
        Me.presetDiscount6.Name = "presetDiscount6"
        Me.presetDiscount6.Size = New System.Drawing.Size(140, 59)
        Me.presetDiscount6.TabIndex = 865
        Me.presetDiscount6.Text = "Business Partner"
        Me.presetDiscount6.UseVisualStyleBackColor = False
        '
        'presetDiscount12
        '
        Me.presetDiscount12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount12.FlatAppearance.BorderSize = 0
        Me.presetDiscount12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount12.Font = New System.Drawing.Font("Segoe UI", 19.75!)
        Me.presetDiscount12.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount12.Location = New System.Drawing.Point(572, 375)
        Me.presetDiscount12.Name = "presetDiscount12"
        Me.presetDiscount12.Size = New System.Drawing.Size(296, 116)
        Me.presetDiscount12.TabIndex = 864
        Me.presetDiscount12.Text = "Other"
        Me.presetDiscount12.UseVisualStyleBackColor = False
        '
        'presetDiscount4
        '
        Me.presetDiscount4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount4.FlatAppearance.BorderSize = 0
        Me.presetDiscount4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount4.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.presetDiscount4.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount4.Location = New System.Drawing.Point(438, 86)
        Me.presetDiscount4.Name = "presetDiscount4"
        Me.presetDiscount4.Size = New System.Drawing.Size(140, 59)
        Me.presetDiscount4.TabIndex = 863
        Me.presetDiscount4.Text = "Family Discount"
        Me.presetDiscount4.UseVisualStyleBackColor = False
        '
        'presetDiscount1
        '
        Me.presetDiscount1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32), CType(CType(64, Byte), Int32))
        Me.presetDiscount1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.presetDiscount1.FlatAppearance.BorderSize = 0
        Me.presetDiscount1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.presetDiscount1.Font = New System.Drawing.Font("Segoe UI", 19.75!)
        Me.presetDiscount1.ForeColor = System.Drawing.Color.Transparent
        Me.presetDiscount1.Location = New System.Drawing.Point(89, 56)
        Me.presetDiscount1.Name = "presetDiscount1"
        Me.presetDiscount1.Size = New System.Drawing.Size(236, 110)
        Me.presetDiscount1.TabIndex = 862
        Me.presetDiscount1.Text = "Staff Order"
        Me.presetDiscount1.UseVisualStyleBackColor = False
        '
        't_name_DiscountNote
        '
        Me.t_name_DiscountNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Int32), CType(CType(135, Byte), Int32), CType(CType(135, Byte), Int32))
        Me.t_name_DiscountNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_name_DiscountNote.Font = New System.Drawing.Font("Segoe UI", 16.25!)
        Me.t_name_DiscountNote.ForeColor = System.Drawing.Color.White
        Me.t_name_DiscountNote.Location = New System.Drawing.Point(89, 533)
        Me.t_name_DiscountNote.Name = "t_name_DiscountNote"
        Me.t_name_DiscountNote.Size = New System.Drawing.Size(779, 36)
        Me.t_name_DiscountNote.TabIndex = 861
        '
        'lblInformation_DiscountNote
        '
        Me.lblInformation_DiscountNote.AutoSize = True
        Me.lblInformation_DiscountNote.BackColor = System.Drawing.Color.Transparent
        Me.lblInformation_DiscountNote.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.lblInformation_DiscountNote.ForeColor = System.Drawing.Color.White
        Me.lblInformation_DiscountNote.Location = New System.Drawing.Point(85, 507)
        Me.lblInformation_DiscountNote.Name = "lblInformation_DiscountNote"
        Me.lblInformation_DiscountNote.Size = New System.Drawing.Size(325, 23)
        Me.lblInformation_DiscountNote.TabIndex = 860
        Me.lblInformation_DiscountNote.Text = "Enter a reason, or select a preset favorite."
        '
        'btnApply_DiscountNote
        '
        Me.btnApply_DiscountNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Int32), CType(CType(43, Byte), Int32), CType(CType(43, Byte), Int32))
        Me.btnApply_DiscountNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnApply_DiscountNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApply_DiscountNote.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.btnApply_DiscountNote.ForeColor = System.Drawing.Color.Transparent
        Me.btnApply_DiscountNote.Location = New System.Drawing.Point(491, 575)
        Me.btnApply_DiscountNote.Name = "btnApply_DiscountNote"
        Me.btnApply_DiscountNote.Size = New System.Drawing.Size(377, 84)
        Me.btnApply_DiscountNote.TabIndex = 859
        Me.btnApply_DiscountNote.Text = "&Save && Continue"
        Me.btnApply_DiscountNote.UseVisualStyleBackColor = False
        '
        'frmDeleteReason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Int32), CType(CType(173, Byte), Int32), CType(CType(238, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(1000, 723)
        Me.Controls.Add(Me.inner_DiscoutNote)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmDeleteReason"
        Me.Text = "Information"
        Me.inner_DiscoutNote.ResumeLayout(False)
        Me.inner_DiscoutNote.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents inner_DiscoutNote As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents presetDiscount10 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount9 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount5 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount11 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount3 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount2 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount8 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount7 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount6 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount12 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount4 As System.Windows.Forms.Button
    Friend WithEvents presetDiscount1 As System.Windows.Forms.Button
    Friend WithEvents t_name_DiscountNote As System.Windows.Forms.TextBox
    Friend WithEvents lblInformation_DiscountNote As System.Windows.Forms.Label
    Friend WithEvents btnApply_DiscountNote As System.Windows.Forms.Button
End Class
