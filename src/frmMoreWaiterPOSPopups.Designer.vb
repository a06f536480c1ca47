<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoreWaiterPOSPopups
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMoreWaiterPOSPopups))
        Me.t_item_4_14 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_14 = New System.Windows.Forms.TextBox
        Me.t_item_4_13 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_13 = New System.Windows.Forms.TextBox
        Me.t_item_4_12 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_12 = New System.Windows.Forms.TextBox
        Me.t_item_4_11 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_11 = New System.Windows.Forms.TextBox
        Me.t_item_4_10 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_10 = New System.Windows.Forms.TextBox
        Me.t_item_4_9 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_9 = New System.Windows.Forms.TextBox
        Me.t_item_4_8 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_8 = New System.Windows.Forms.TextBox
        Me.t_item_4_7 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_7 = New System.Windows.Forms.TextBox
        Me.t_item_4_6 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_6 = New System.Windows.Forms.TextBox
        Me.t_item_4_5 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_5 = New System.Windows.Forms.TextBox
        Me.t_item_4_4 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_4 = New System.Windows.Forms.TextBox
        Me.t_item_4_3 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_3 = New System.Windows.Forms.TextBox
        Me.t_item_4_2 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_2 = New System.Windows.Forms.TextBox
        Me.t_item_4_1 = New System.Windows.Forms.TextBox
        Me.t_itemExtra_4_1 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblItemName = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        't_item_4_14
        '
        Me.t_item_4_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_14.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_14.ForeColor = System.Drawing.Color.White
        Me.t_item_4_14.Location = New System.Drawing.Point(73, 431)
        Me.t_item_4_14.Name = "t_item_4_14"
        Me.t_item_4_14.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_14.TabIndex = 864
        '
        't_itemExtra_4_14
        '
        Me.t_itemExtra_4_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_14.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_14.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_14.Location = New System.Drawing.Point(135, 431)
        Me.t_itemExtra_4_14.Name = "t_itemExtra_4_14"
        Me.t_itemExtra_4_14.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_14.TabIndex = 865
        '
        't_item_4_13
        '
        Me.t_item_4_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_13.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_13.ForeColor = System.Drawing.Color.White
        Me.t_item_4_13.Location = New System.Drawing.Point(73, 405)
        Me.t_item_4_13.Name = "t_item_4_13"
        Me.t_item_4_13.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_13.TabIndex = 862
        '
        't_itemExtra_4_13
        '
        Me.t_itemExtra_4_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_13.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_13.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_13.Location = New System.Drawing.Point(135, 405)
        Me.t_itemExtra_4_13.Name = "t_itemExtra_4_13"
        Me.t_itemExtra_4_13.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_13.TabIndex = 863
        '
        't_item_4_12
        '
        Me.t_item_4_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_12.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_12.ForeColor = System.Drawing.Color.White
        Me.t_item_4_12.Location = New System.Drawing.Point(73, 379)
        Me.t_item_4_12.Name = "t_item_4_12"
        Me.t_item_4_12.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_12.TabIndex = 860
        '
        't_itemExtra_4_12
        '
        Me.t_itemExtra_4_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_12.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_12.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_12.Location = New System.Drawing.Point(135, 379)
        Me.t_itemExtra_4_12.Name = "t_itemExtra_4_12"
        Me.t_itemExtra_4_12.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_12.TabIndex = 861
        '
        't_item_4_11
        '
        Me.t_item_4_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_11.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_11.ForeColor = System.Drawing.Color.White
        Me.t_item_4_11.Location = New System.Drawing.Point(73, 353)
        Me.t_item_4_11.Name = "t_item_4_11"
        Me.t_item_4_11.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_11.TabIndex = 858
        '
        't_itemExtra_4_11
        '
        Me.t_itemExtra_4_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_11.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_11.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_11.Location = New System.Drawing.Point(135, 353)
        Me.t_itemExtra_4_11.Name = "t_itemExtra_4_11"
        Me.t_itemExtra_4_11.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_11.TabIndex = 859
        '
        't_item_4_10
        '
        Me.t_item_4_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_10.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_10.ForeColor = System.Drawing.Color.White
        Me.t_item_4_10.Location = New System.Drawing.Point(73, 327)
        Me.t_item_4_10.Name = "t_item_4_10"
        Me.t_item_4_10.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_10.TabIndex = 856
        '
        't_itemExtra_4_10
        '
        Me.t_itemExtra_4_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_10.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_10.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_10.Location = New System.Drawing.Point(135, 327)
        Me.t_itemExtra_4_10.Name = "t_itemExtra_4_10"
        Me.t_itemExtra_4_10.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_10.TabIndex = 857
        '
        't_item_4_9
        '
        Me.t_item_4_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_9.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_9.ForeColor = System.Drawing.Color.White
        Me.t_item_4_9.Location = New System.Drawing.Point(73, 301)
        Me.t_item_4_9.Name = "t_item_4_9"
        Me.t_item_4_9.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_9.TabIndex = 854
        '
        't_itemExtra_4_9
        '
        Me.t_itemExtra_4_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_9.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_9.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_9.Location = New System.Drawing.Point(135, 301)
        Me.t_itemExtra_4_9.Name = "t_itemExtra_4_9"
        Me.t_itemExtra_4_9.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_9.TabIndex = 855
        '
        't_item_4_8
        '
        Me.t_item_4_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_8.ForeColor = System.Drawing.Color.White
        Me.t_item_4_8.Location = New System.Drawing.Point(73, 275)
        Me.t_item_4_8.Name = "t_item_4_8"
        Me.t_item_4_8.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_8.TabIndex = 852
        '
        't_itemExtra_4_8
        '
        Me.t_itemExtra_4_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_8.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_8.Location = New System.Drawing.Point(135, 275)
        Me.t_itemExtra_4_8.Name = "t_itemExtra_4_8"
        Me.t_itemExtra_4_8.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_8.TabIndex = 853
        '
        't_item_4_7
        '
        Me.t_item_4_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_7.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_7.ForeColor = System.Drawing.Color.White
        Me.t_item_4_7.Location = New System.Drawing.Point(73, 249)
        Me.t_item_4_7.Name = "t_item_4_7"
        Me.t_item_4_7.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_7.TabIndex = 850
        '
        't_itemExtra_4_7
        '
        Me.t_itemExtra_4_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_7.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_7.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_7.Location = New System.Drawing.Point(135, 249)
        Me.t_itemExtra_4_7.Name = "t_itemExtra_4_7"
        Me.t_itemExtra_4_7.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_7.TabIndex = 851
        '
        't_item_4_6
        '
        Me.t_item_4_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_6.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_6.ForeColor = System.Drawing.Color.White
        Me.t_item_4_6.Location = New System.Drawing.Point(73, 223)
        Me.t_item_4_6.Name = "t_item_4_6"
        Me.t_item_4_6.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_6.TabIndex = 848
        '
        't_itemExtra_4_6
        '
        Me.t_itemExtra_4_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_6.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_6.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_6.Location = New System.Drawing.Point(135, 223)
        Me.t_itemExtra_4_6.Name = "t_itemExtra_4_6"
        Me.t_itemExtra_4_6.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_6.TabIndex = 849
        '
        't_item_4_5
        '
        Me.t_item_4_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_5.ForeColor = System.Drawing.Color.White
        Me.t_item_4_5.Location = New System.Drawing.Point(73, 197)
        Me.t_item_4_5.Name = "t_item_4_5"
        Me.t_item_4_5.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_5.TabIndex = 846
        '
        't_itemExtra_4_5
        '
        Me.t_itemExtra_4_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_5.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_5.Location = New System.Drawing.Point(135, 197)
        Me.t_itemExtra_4_5.Name = "t_itemExtra_4_5"
        Me.t_itemExtra_4_5.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_5.TabIndex = 847
        '
        't_item_4_4
        '
        Me.t_item_4_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_4.ForeColor = System.Drawing.Color.White
        Me.t_item_4_4.Location = New System.Drawing.Point(73, 171)
        Me.t_item_4_4.Name = "t_item_4_4"
        Me.t_item_4_4.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_4.TabIndex = 844
        '
        't_itemExtra_4_4
        '
        Me.t_itemExtra_4_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_4.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_4.Location = New System.Drawing.Point(135, 171)
        Me.t_itemExtra_4_4.Name = "t_itemExtra_4_4"
        Me.t_itemExtra_4_4.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_4.TabIndex = 845
        '
        't_item_4_3
        '
        Me.t_item_4_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_3.ForeColor = System.Drawing.Color.White
        Me.t_item_4_3.Location = New System.Drawing.Point(73, 145)
        Me.t_item_4_3.Name = "t_item_4_3"
        Me.t_item_4_3.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_3.TabIndex = 842
        '
        't_itemExtra_4_3
        '
        Me.t_itemExtra_4_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_3.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_3.Location = New System.Drawing.Point(135, 145)
        Me.t_itemExtra_4_3.Name = "t_itemExtra_4_3"
        Me.t_itemExtra_4_3.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_3.TabIndex = 843
        '
        't_item_4_2
        '
        Me.t_item_4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_2.ForeColor = System.Drawing.Color.White
        Me.t_item_4_2.Location = New System.Drawing.Point(73, 119)
        Me.t_item_4_2.Name = "t_item_4_2"
        Me.t_item_4_2.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_2.TabIndex = 840
        '
        't_itemExtra_4_2
        '
        Me.t_itemExtra_4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_2.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_2.Location = New System.Drawing.Point(135, 119)
        Me.t_itemExtra_4_2.Name = "t_itemExtra_4_2"
        Me.t_itemExtra_4_2.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_2.TabIndex = 841
        '
        't_item_4_1
        '
        Me.t_item_4_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_item_4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_item_4_1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_item_4_1.ForeColor = System.Drawing.Color.White
        Me.t_item_4_1.Location = New System.Drawing.Point(73, 93)
        Me.t_item_4_1.Name = "t_item_4_1"
        Me.t_item_4_1.Size = New System.Drawing.Size(61, 25)
        Me.t_item_4_1.TabIndex = 838
        '
        't_itemExtra_4_1
        '
        Me.t_itemExtra_4_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.t_itemExtra_4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_itemExtra_4_1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.t_itemExtra_4_1.ForeColor = System.Drawing.Color.White
        Me.t_itemExtra_4_1.Location = New System.Drawing.Point(135, 93)
        Me.t_itemExtra_4_1.Name = "t_itemExtra_4_1"
        Me.t_itemExtra_4_1.Size = New System.Drawing.Size(45, 25)
        Me.t_itemExtra_4_1.TabIndex = 839
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(134, 74)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 17)
        Me.Label44.TabIndex = 836
        Me.Label44.Text = "Extra $"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(72, 74)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(32, 17)
        Me.Label45.TabIndex = 835
        Me.Label45.Text = "Title"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.Location = New System.Drawing.Point(19, 9)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(223, 34)
        Me.Label51.TabIndex = 870
        Me.Label51.Text = "This is an extension to the Extras for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Waiter POS Popup for item: "
        '
        'lblItemName
        '
        Me.lblItemName.AutoSize = True
        Me.lblItemName.BackColor = System.Drawing.Color.Transparent
        Me.lblItemName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemName.ForeColor = System.Drawing.Color.White
        Me.lblItemName.Location = New System.Drawing.Point(19, 47)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(58, 17)
        Me.lblItemName.TabIndex = 871
        Me.lblItemName.Text = "Item 123"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(9, 462)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 38)
        Me.btnCancel.TabIndex = 873
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Transparent
        Me.btnSave.Location = New System.Drawing.Point(83, 462)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(159, 38)
        Me.btnSave.TabIndex = 872
        Me.btnSave.Text = "&Save (F5)"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'frmMoreWaiterPOSPopups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(271, 508)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblItemName)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.t_item_4_14)
        Me.Controls.Add(Me.t_itemExtra_4_14)
        Me.Controls.Add(Me.t_item_4_13)
        Me.Controls.Add(Me.t_itemExtra_4_13)
        Me.Controls.Add(Me.t_item_4_12)
        Me.Controls.Add(Me.t_itemExtra_4_12)
        Me.Controls.Add(Me.t_item_4_11)
        Me.Controls.Add(Me.t_itemExtra_4_11)
        Me.Controls.Add(Me.t_item_4_10)
        Me.Controls.Add(Me.t_itemExtra_4_10)
        Me.Controls.Add(Me.t_item_4_9)
        Me.Controls.Add(Me.t_itemExtra_4_9)
        Me.Controls.Add(Me.t_item_4_8)
        Me.Controls.Add(Me.t_itemExtra_4_8)
        Me.Controls.Add(Me.t_item_4_7)
        Me.Controls.Add(Me.t_itemExtra_4_7)
        Me.Controls.Add(Me.t_item_4_6)
        Me.Controls.Add(Me.t_itemExtra_4_6)
        Me.Controls.Add(Me.t_item_4_5)
        Me.Controls.Add(Me.t_itemExtra_4_5)
        Me.Controls.Add(Me.t_item_4_4)
        Me.Controls.Add(Me.t_itemExtra_4_4)
        Me.Controls.Add(Me.t_item_4_3)
        Me.Controls.Add(Me.t_itemExtra_4_3)
        Me.Controls.Add(Me.t_item_4_2)
        Me.Controls.Add(Me.t_itemExtra_4_2)
        Me.Controls.Add(Me.t_item_4_1)
        Me.Controls.Add(Me.t_itemExtra_4_1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMoreWaiterPOSPopups"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "More Waiter POS Popups"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t_item_4_14 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_14 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_13 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_13 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_12 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_12 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_11 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_11 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_10 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_10 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_9 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_9 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_8 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_8 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_7 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_7 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_6 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_6 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_5 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_5 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_4 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_4 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_3 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_3 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_2 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_2 As System.Windows.Forms.TextBox
    Friend WithEvents t_item_4_1 As System.Windows.Forms.TextBox
    Friend WithEvents t_itemExtra_4_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
