Partial Class frmFloorMap
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFloorMap))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btn5 = New System.Windows.Forms.Button
        Me.lnkDeleteMap = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn4 = New System.Windows.Forms.Button
        Me.lnkSaveAs = New System.Windows.Forms.LinkLabel
        Me.btn3 = New System.Windows.Forms.Button
        Me.cboMaps = New System.Windows.Forms.ComboBox
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnRight = New System.Windows.Forms.Button
        Me.btnLeft = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.tbl1 = New System.Windows.Forms.Button
        Me.tbl2 = New System.Windows.Forms.Button
        Me.tbl3 = New System.Windows.Forms.Button
        Me.tbl50 = New System.Windows.Forms.Button
        Me.tbl4 = New System.Windows.Forms.Button
        Me.tbl49 = New System.Windows.Forms.Button
        Me.tbl5 = New System.Windows.Forms.Button
        Me.tbl48 = New System.Windows.Forms.Button
        Me.tbl6 = New System.Windows.Forms.Button
        Me.tbl47 = New System.Windows.Forms.Button
        Me.tbl7 = New System.Windows.Forms.Button
        Me.tbl46 = New System.Windows.Forms.Button
        Me.tbl8 = New System.Windows.Forms.Button
        Me.tbl45 = New System.Windows.Forms.Button
        Me.tbl9 = New System.Windows.Forms.Button
        Me.tbl44 = New System.Windows.Forms.Button
        Me.tbl10 = New System.Windows.Forms.Button
        Me.tbl43 = New System.Windows.Forms.Button
        Me.tbl11 = New System.Windows.Forms.Button
        Me.tbl42 = New System.Windows.Forms.Button
        Me.tbl12 = New System.Windows.Forms.Button
        Me.tbl41 = New System.Windows.Forms.Button
        Me.tbl13 = New System.Windows.Forms.Button
        Me.tbl40 = New System.Windows.Forms.Button
        Me.tbl14 = New System.Windows.Forms.Button
        Me.tbl39 = New System.Windows.Forms.Button
        Me.tbl15 = New System.Windows.Forms.Button
        Me.tbl38 = New System.Windows.Forms.Button
        Me.tbl16 = New System.Windows.Forms.Button
        Me.tbl37 = New System.Windows.Forms.Button
        Me.tbl17 = New System.Windows.Forms.Button
        Me.tbl36 = New System.Windows.Forms.Button
        Me.tbl18 = New System.Windows.Forms.Button
        Me.tbl35 = New System.Windows.Forms.Button
        Me.tbl19 = New System.Windows.Forms.Button
        Me.tbl34 = New System.Windows.Forms.Button
        Me.tbl20 = New System.Windows.Forms.Button
        Me.tbl33 = New System.Windows.Forms.Button
        Me.tbl21 = New System.Windows.Forms.Button
        Me.tbl32 = New System.Windows.Forms.Button
        Me.tbl22 = New System.Windows.Forms.Button
        Me.tbl31 = New System.Windows.Forms.Button
        Me.tbl23 = New System.Windows.Forms.Button
        Me.tbl24 = New System.Windows.Forms.Button
        Me.tbl25 = New System.Windows.Forms.Button
        Me.tbl26 = New System.Windows.Forms.Button
        Me.tbl27 = New System.Windows.Forms.Button
        Me.tbl28 = New System.Windows.Forms.Button
        Me.tbl29 = New System.Windows.Forms.Button
        Me.tbl30 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tbl121 = New System.Windows.Forms.Button
        Me.tbl145 = New System.Windows.Forms.Button
        Me.tbl120 = New System.Windows.Forms.Button
        Me.tbl134 = New System.Windows.Forms.Button
        Me.tbl108 = New System.Windows.Forms.Button
        Me.tbl122 = New System.Windows.Forms.Button
        Me.tbl109 = New System.Windows.Forms.Button
        Me.tbl133 = New System.Windows.Forms.Button
        Me.tbl119 = New System.Windows.Forms.Button
        Me.tbl146 = New System.Windows.Forms.Button
        Me.tbl123 = New System.Windows.Forms.Button
        Me.tbl118 = New System.Windows.Forms.Button
        Me.tbl144 = New System.Windows.Forms.Button
        Me.tbl135 = New System.Windows.Forms.Button
        Me.tbl107 = New System.Windows.Forms.Button
        Me.tbl124 = New System.Windows.Forms.Button
        Me.tbl117 = New System.Windows.Forms.Button
        Me.tbl110 = New System.Windows.Forms.Button
        Me.tbl132 = New System.Windows.Forms.Button
        Me.tbl147 = New System.Windows.Forms.Button
        Me.tbl125 = New System.Windows.Forms.Button
        Me.tbl111 = New System.Windows.Forms.Button
        Me.tbl143 = New System.Windows.Forms.Button
        Me.tbl136 = New System.Windows.Forms.Button
        Me.tbl106 = New System.Windows.Forms.Button
        Me.tbl126 = New System.Windows.Forms.Button
        Me.tbl116 = New System.Windows.Forms.Button
        Me.tbl105 = New System.Windows.Forms.Button
        Me.tbl131 = New System.Windows.Forms.Button
        Me.tbl148 = New System.Windows.Forms.Button
        Me.tbl127 = New System.Windows.Forms.Button
        Me.tbl104 = New System.Windows.Forms.Button
        Me.tbl112 = New System.Windows.Forms.Button
        Me.tbl142 = New System.Windows.Forms.Button
        Me.tbl137 = New System.Windows.Forms.Button
        Me.tbl128 = New System.Windows.Forms.Button
        Me.tbl103 = New System.Windows.Forms.Button
        Me.tbl115 = New System.Windows.Forms.Button
        Me.tbl138 = New System.Windows.Forms.Button
        Me.tbl149 = New System.Windows.Forms.Button
        Me.tbl129 = New System.Windows.Forms.Button
        Me.tbl102 = New System.Windows.Forms.Button
        Me.tbl139 = New System.Windows.Forms.Button
        Me.tbl113 = New System.Windows.Forms.Button
        Me.tbl141 = New System.Windows.Forms.Button
        Me.tbl101 = New System.Windows.Forms.Button
        Me.tbl130 = New System.Windows.Forms.Button
        Me.tbl114 = New System.Windows.Forms.Button
        Me.tbl140 = New System.Windows.Forms.Button
        Me.tbl150 = New System.Windows.Forms.Button
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btn5)
        Me.Panel3.Controls.Add(Me.lnkDeleteMap)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.btn4)
        Me.Panel3.Controls.Add(Me.lnkSaveAs)
        Me.Panel3.Controls.Add(Me.btn3)
        Me.Panel3.Controls.Add(Me.cboMaps)
        Me.Panel3.Controls.Add(Me.btn2)
        Me.Panel3.Controls.Add(Me.btn1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnReset)
        Me.Panel3.Controls.Add(Me.btnUp)
        Me.Panel3.Controls.Add(Me.btnRight)
        Me.Panel3.Controls.Add(Me.btnLeft)
        Me.Panel3.Controls.Add(Me.btnDown)
        Me.Panel3.Location = New System.Drawing.Point(612, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 506)
        Me.Panel3.TabIndex = 763
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn5.FlatAppearance.BorderSize = 2
        Me.btn5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn5.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btn5.ForeColor = System.Drawing.Color.Transparent
        Me.btn5.Location = New System.Drawing.Point(0, 79)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(85, 40)
        Me.btn5.TabIndex = 854
        Me.btn5.Text = "Extras"
        Me.btn5.UseVisualStyleBackColor = False
        Me.btn5.Visible = False
        '
        'lnkDeleteMap
        '
        Me.lnkDeleteMap.AutoSize = True
        Me.lnkDeleteMap.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lnkDeleteMap.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.lnkDeleteMap.Location = New System.Drawing.Point(5, 445)
        Me.lnkDeleteMap.Name = "lnkDeleteMap"
        Me.lnkDeleteMap.Size = New System.Drawing.Size(80, 19)
        Me.lnkDeleteMap.TabIndex = 853
        Me.lnkDeleteMap.TabStop = True
        Me.lnkDeleteMap.Text = "Delete Map"
        Me.lnkDeleteMap.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(170, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(76, 79)
        Me.btnClose.TabIndex = 840
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(-2, 349)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 34)
        Me.Label3.TabIndex = 762
        Me.Label3.Text = "<< drag to here in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "order to hide ta" & _
            "ble!"
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn4.FlatAppearance.BorderSize = 2
        Me.btn4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn4.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btn4.ForeColor = System.Drawing.Color.Transparent
        Me.btn4.Location = New System.Drawing.Point(84, 40)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(85, 40)
        Me.btn4.TabIndex = 849
        Me.btn4.Text = "Downstairs"
        Me.btn4.UseVisualStyleBackColor = False
        '
        'lnkSaveAs
        '
        Me.lnkSaveAs.AutoSize = True
        Me.lnkSaveAs.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSaveAs.LinkColor = System.Drawing.Color.White
        Me.lnkSaveAs.Location = New System.Drawing.Point(131, 444)
        Me.lnkSaveAs.Name = "lnkSaveAs"
        Me.lnkSaveAs.Size = New System.Drawing.Size(106, 21)
        Me.lnkSaveAs.TabIndex = 764
        Me.lnkSaveAs.TabStop = True
        Me.lnkSaveAs.Text = "Save map as..."
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn3.FlatAppearance.BorderSize = 2
        Me.btn3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn3.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btn3.ForeColor = System.Drawing.Color.Transparent
        Me.btn3.Location = New System.Drawing.Point(0, 40)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(85, 40)
        Me.btn3.TabIndex = 848
        Me.btn3.Text = "Upstairs"
        Me.btn3.UseVisualStyleBackColor = False
        '
        'cboMaps
        '
        Me.cboMaps.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.cboMaps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMaps.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaps.ForeColor = System.Drawing.Color.White
        Me.cboMaps.FormattingEnabled = True
        Me.cboMaps.Location = New System.Drawing.Point(9, 417)
        Me.cboMaps.Name = "cboMaps"
        Me.cboMaps.Size = New System.Drawing.Size(228, 25)
        Me.cboMaps.TabIndex = 852
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn2.FlatAppearance.BorderSize = 2
        Me.btn2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn2.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btn2.ForeColor = System.Drawing.Color.Transparent
        Me.btn2.Location = New System.Drawing.Point(84, 0)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(85, 40)
        Me.btn2.TabIndex = 847
        Me.btn2.Text = "Outside"
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn1.FlatAppearance.BorderSize = 2
        Me.btn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn1.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btn1.ForeColor = System.Drawing.Color.Transparent
        Me.btn1.Location = New System.Drawing.Point(0, 0)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(85, 40)
        Me.btn1.TabIndex = 846
        Me.btn1.Text = "Inside"
        Me.btn1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(6, 397)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 17)
        Me.Label2.TabIndex = 851
        Me.Label2.Text = "Load map from list.."
        '
        'btnReset
        '
        Me.btnReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReset.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnReset.FlatAppearance.BorderSize = 2
        Me.btnReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReset.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.btnReset.ForeColor = System.Drawing.Color.Transparent
        Me.btnReset.Location = New System.Drawing.Point(0, 476)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(250, 31)
        Me.btnReset.TabIndex = 760
        Me.btnReset.Text = "Reset Tables"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnUp
        '
        Me.btnUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnUp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUp.FlatAppearance.BorderSize = 2
        Me.btnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUp.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnUp.ForeColor = System.Drawing.Color.Transparent
        Me.btnUp.Location = New System.Drawing.Point(84, 123)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(80, 55)
        Me.btnUp.TabIndex = 758
        Me.btnUp.Text = "Move Up"
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'btnRight
        '
        Me.btnRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRight.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRight.FlatAppearance.BorderSize = 2
        Me.btnRight.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnRight.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRight.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnRight.ForeColor = System.Drawing.Color.Transparent
        Me.btnRight.Location = New System.Drawing.Point(138, 180)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(80, 55)
        Me.btnRight.TabIndex = 756
        Me.btnRight.Text = "Move Right"
        Me.btnRight.UseVisualStyleBackColor = False
        '
        'btnLeft
        '
        Me.btnLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnLeft.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnLeft.FlatAppearance.BorderSize = 2
        Me.btnLeft.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnLeft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeft.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnLeft.ForeColor = System.Drawing.Color.Transparent
        Me.btnLeft.Location = New System.Drawing.Point(40, 180)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(80, 55)
        Me.btnLeft.TabIndex = 757
        Me.btnLeft.Text = "Move Left"
        Me.btnLeft.UseVisualStyleBackColor = False
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDown.FlatAppearance.BorderSize = 2
        Me.btnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.btnDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnDown.Location = New System.Drawing.Point(84, 237)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(80, 55)
        Me.btnDown.TabIndex = 759
        Me.btnDown.Text = "Move Down"
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'tbl1
        '
        Me.tbl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl1.FlatAppearance.BorderSize = 0
        Me.tbl1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl1.ForeColor = System.Drawing.Color.Transparent
        Me.tbl1.Location = New System.Drawing.Point(2, 2)
        Me.tbl1.Name = "tbl1"
        Me.tbl1.Size = New System.Drawing.Size(60, 49)
        Me.tbl1.TabIndex = 10
        Me.tbl1.Text = " 1"
        Me.tbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl1.UseVisualStyleBackColor = False
        '
        'tbl2
        '
        Me.tbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl2.FlatAppearance.BorderSize = 0
        Me.tbl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl2.ForeColor = System.Drawing.Color.Transparent
        Me.tbl2.Location = New System.Drawing.Point(2, 52)
        Me.tbl2.Name = "tbl2"
        Me.tbl2.Size = New System.Drawing.Size(60, 49)
        Me.tbl2.TabIndex = 12
        Me.tbl2.Text = " 2"
        Me.tbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl2.UseVisualStyleBackColor = False
        '
        'tbl3
        '
        Me.tbl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl3.FlatAppearance.BorderSize = 0
        Me.tbl3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl3.ForeColor = System.Drawing.Color.Transparent
        Me.tbl3.Location = New System.Drawing.Point(2, 102)
        Me.tbl3.Name = "tbl3"
        Me.tbl3.Size = New System.Drawing.Size(60, 49)
        Me.tbl3.TabIndex = 13
        Me.tbl3.Text = " 3"
        Me.tbl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl3.UseVisualStyleBackColor = False
        '
        'tbl50
        '
        Me.tbl50.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl50.FlatAppearance.BorderSize = 0
        Me.tbl50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl50.ForeColor = System.Drawing.Color.Transparent
        Me.tbl50.Location = New System.Drawing.Point(246, 452)
        Me.tbl50.Name = "tbl50"
        Me.tbl50.Size = New System.Drawing.Size(60, 49)
        Me.tbl50.TabIndex = 745
        Me.tbl50.Text = " 50"
        Me.tbl50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl50.UseVisualStyleBackColor = False
        '
        'tbl4
        '
        Me.tbl4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl4.FlatAppearance.BorderSize = 0
        Me.tbl4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl4.ForeColor = System.Drawing.Color.Transparent
        Me.tbl4.Location = New System.Drawing.Point(2, 152)
        Me.tbl4.Name = "tbl4"
        Me.tbl4.Size = New System.Drawing.Size(60, 49)
        Me.tbl4.TabIndex = 14
        Me.tbl4.Text = " 4"
        Me.tbl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl4.UseVisualStyleBackColor = False
        '
        'tbl49
        '
        Me.tbl49.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl49.FlatAppearance.BorderSize = 0
        Me.tbl49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl49.ForeColor = System.Drawing.Color.Transparent
        Me.tbl49.Location = New System.Drawing.Point(246, 402)
        Me.tbl49.Name = "tbl49"
        Me.tbl49.Size = New System.Drawing.Size(60, 49)
        Me.tbl49.TabIndex = 744
        Me.tbl49.Text = " 49"
        Me.tbl49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl49.UseVisualStyleBackColor = False
        '
        'tbl5
        '
        Me.tbl5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl5.FlatAppearance.BorderSize = 0
        Me.tbl5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl5.ForeColor = System.Drawing.Color.Transparent
        Me.tbl5.Location = New System.Drawing.Point(2, 202)
        Me.tbl5.Name = "tbl5"
        Me.tbl5.Size = New System.Drawing.Size(60, 49)
        Me.tbl5.TabIndex = 15
        Me.tbl5.Text = " 5"
        Me.tbl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl5.UseVisualStyleBackColor = False
        '
        'tbl48
        '
        Me.tbl48.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl48.FlatAppearance.BorderSize = 0
        Me.tbl48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl48.ForeColor = System.Drawing.Color.Transparent
        Me.tbl48.Location = New System.Drawing.Point(246, 352)
        Me.tbl48.Name = "tbl48"
        Me.tbl48.Size = New System.Drawing.Size(60, 49)
        Me.tbl48.TabIndex = 743
        Me.tbl48.Text = " 48"
        Me.tbl48.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl48.UseVisualStyleBackColor = False
        '
        'tbl6
        '
        Me.tbl6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl6.FlatAppearance.BorderSize = 0
        Me.tbl6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl6.ForeColor = System.Drawing.Color.Transparent
        Me.tbl6.Location = New System.Drawing.Point(2, 252)
        Me.tbl6.Name = "tbl6"
        Me.tbl6.Size = New System.Drawing.Size(60, 49)
        Me.tbl6.TabIndex = 16
        Me.tbl6.Text = " 6"
        Me.tbl6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl6.UseVisualStyleBackColor = False
        '
        'tbl47
        '
        Me.tbl47.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl47.FlatAppearance.BorderSize = 0
        Me.tbl47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl47.ForeColor = System.Drawing.Color.Transparent
        Me.tbl47.Location = New System.Drawing.Point(246, 302)
        Me.tbl47.Name = "tbl47"
        Me.tbl47.Size = New System.Drawing.Size(60, 49)
        Me.tbl47.TabIndex = 742
        Me.tbl47.Text = " 47"
        Me.tbl47.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl47.UseVisualStyleBackColor = False
        '
        'tbl7
        '
        Me.tbl7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl7.FlatAppearance.BorderSize = 0
        Me.tbl7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl7.ForeColor = System.Drawing.Color.Transparent
        Me.tbl7.Location = New System.Drawing.Point(2, 302)
        Me.tbl7.Name = "tbl7"
        Me.tbl7.Size = New System.Drawing.Size(60, 49)
        Me.tbl7.TabIndex = 17
        Me.tbl7.Text = " 7"
        Me.tbl7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl7.UseVisualStyleBackColor = False
        '
        'tbl46
        '
        Me.tbl46.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl46.FlatAppearance.BorderSize = 0
        Me.tbl46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl46.ForeColor = System.Drawing.Color.Transparent
        Me.tbl46.Location = New System.Drawing.Point(246, 252)
        Me.tbl46.Name = "tbl46"
        Me.tbl46.Size = New System.Drawing.Size(60, 49)
        Me.tbl46.TabIndex = 741
        Me.tbl46.Text = " 46"
        Me.tbl46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl46.UseVisualStyleBackColor = False
        '
        'tbl8
        '
        Me.tbl8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl8.FlatAppearance.BorderSize = 0
        Me.tbl8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl8.ForeColor = System.Drawing.Color.Transparent
        Me.tbl8.Location = New System.Drawing.Point(2, 352)
        Me.tbl8.Name = "tbl8"
        Me.tbl8.Size = New System.Drawing.Size(60, 49)
        Me.tbl8.TabIndex = 18
        Me.tbl8.Text = " 8"
        Me.tbl8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl8.UseVisualStyleBackColor = False
        '
        'tbl45
        '
        Me.tbl45.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl45.FlatAppearance.BorderSize = 0
        Me.tbl45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl45.ForeColor = System.Drawing.Color.Transparent
        Me.tbl45.Location = New System.Drawing.Point(246, 202)
        Me.tbl45.Name = "tbl45"
        Me.tbl45.Size = New System.Drawing.Size(60, 49)
        Me.tbl45.TabIndex = 740
        Me.tbl45.Text = " 45"
        Me.tbl45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl45.UseVisualStyleBackColor = False
        '
        'tbl9
        '
        Me.tbl9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl9.FlatAppearance.BorderSize = 0
        Me.tbl9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl9.ForeColor = System.Drawing.Color.Transparent
        Me.tbl9.Location = New System.Drawing.Point(2, 402)
        Me.tbl9.Name = "tbl9"
        Me.tbl9.Size = New System.Drawing.Size(60, 49)
        Me.tbl9.TabIndex = 19
        Me.tbl9.Text = " 9"
        Me.tbl9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl9.UseVisualStyleBackColor = False
        '
        'tbl44
        '
        Me.tbl44.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl44.FlatAppearance.BorderSize = 0
        Me.tbl44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl44.ForeColor = System.Drawing.Color.Transparent
        Me.tbl44.Location = New System.Drawing.Point(246, 152)
        Me.tbl44.Name = "tbl44"
        Me.tbl44.Size = New System.Drawing.Size(60, 49)
        Me.tbl44.TabIndex = 739
        Me.tbl44.Text = " 44"
        Me.tbl44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl44.UseVisualStyleBackColor = False
        '
        'tbl10
        '
        Me.tbl10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl10.FlatAppearance.BorderSize = 0
        Me.tbl10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl10.ForeColor = System.Drawing.Color.Transparent
        Me.tbl10.Location = New System.Drawing.Point(2, 452)
        Me.tbl10.Name = "tbl10"
        Me.tbl10.Size = New System.Drawing.Size(60, 49)
        Me.tbl10.TabIndex = 20
        Me.tbl10.Text = " 10"
        Me.tbl10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl10.UseVisualStyleBackColor = False
        '
        'tbl43
        '
        Me.tbl43.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl43.FlatAppearance.BorderSize = 0
        Me.tbl43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl43.ForeColor = System.Drawing.Color.Transparent
        Me.tbl43.Location = New System.Drawing.Point(246, 102)
        Me.tbl43.Name = "tbl43"
        Me.tbl43.Size = New System.Drawing.Size(60, 49)
        Me.tbl43.TabIndex = 738
        Me.tbl43.Text = " 43"
        Me.tbl43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl43.UseVisualStyleBackColor = False
        '
        'tbl11
        '
        Me.tbl11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl11.FlatAppearance.BorderSize = 0
        Me.tbl11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl11.ForeColor = System.Drawing.Color.Transparent
        Me.tbl11.Location = New System.Drawing.Point(63, 2)
        Me.tbl11.Name = "tbl11"
        Me.tbl11.Size = New System.Drawing.Size(60, 49)
        Me.tbl11.TabIndex = 21
        Me.tbl11.Text = " 11"
        Me.tbl11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl11.UseVisualStyleBackColor = False
        '
        'tbl42
        '
        Me.tbl42.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl42.FlatAppearance.BorderSize = 0
        Me.tbl42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl42.ForeColor = System.Drawing.Color.Transparent
        Me.tbl42.Location = New System.Drawing.Point(246, 52)
        Me.tbl42.Name = "tbl42"
        Me.tbl42.Size = New System.Drawing.Size(60, 49)
        Me.tbl42.TabIndex = 737
        Me.tbl42.Text = " 42"
        Me.tbl42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl42.UseVisualStyleBackColor = False
        '
        'tbl12
        '
        Me.tbl12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl12.FlatAppearance.BorderSize = 0
        Me.tbl12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl12.ForeColor = System.Drawing.Color.Transparent
        Me.tbl12.Location = New System.Drawing.Point(63, 52)
        Me.tbl12.Name = "tbl12"
        Me.tbl12.Size = New System.Drawing.Size(60, 49)
        Me.tbl12.TabIndex = 22
        Me.tbl12.Text = " 12"
        Me.tbl12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl12.UseVisualStyleBackColor = False
        '
        'tbl41
        '
        Me.tbl41.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl41.FlatAppearance.BorderSize = 0
        Me.tbl41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl41.ForeColor = System.Drawing.Color.Transparent
        Me.tbl41.Location = New System.Drawing.Point(246, 2)
        Me.tbl41.Name = "tbl41"
        Me.tbl41.Size = New System.Drawing.Size(60, 49)
        Me.tbl41.TabIndex = 736
        Me.tbl41.Text = " 41"
        Me.tbl41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl41.UseVisualStyleBackColor = False
        '
        'tbl13
        '
        Me.tbl13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl13.FlatAppearance.BorderSize = 0
        Me.tbl13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl13.ForeColor = System.Drawing.Color.Transparent
        Me.tbl13.Location = New System.Drawing.Point(63, 102)
        Me.tbl13.Name = "tbl13"
        Me.tbl13.Size = New System.Drawing.Size(60, 49)
        Me.tbl13.TabIndex = 23
        Me.tbl13.Text = " 13"
        Me.tbl13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl13.UseVisualStyleBackColor = False
        '
        'tbl40
        '
        Me.tbl40.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl40.FlatAppearance.BorderSize = 0
        Me.tbl40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl40.ForeColor = System.Drawing.Color.Transparent
        Me.tbl40.Location = New System.Drawing.Point(185, 452)
        Me.tbl40.Name = "tbl40"
        Me.tbl40.Size = New System.Drawing.Size(60, 49)
        Me.tbl40.TabIndex = 60
        Me.tbl40.Text = " 40"
        Me.tbl40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl40.UseVisualStyleBackColor = False
        '
        'tbl14
        '
        Me.tbl14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl14.FlatAppearance.BorderSize = 0
        Me.tbl14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl14.ForeColor = System.Drawing.Color.Transparent
        Me.tbl14.Location = New System.Drawing.Point(63, 152)
        Me.tbl14.Name = "tbl14"
        Me.tbl14.Size = New System.Drawing.Size(60, 49)
        Me.tbl14.TabIndex = 24
        Me.tbl14.Text = " 14"
        Me.tbl14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl14.UseVisualStyleBackColor = False
        '
        'tbl39
        '
        Me.tbl39.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl39.FlatAppearance.BorderSize = 0
        Me.tbl39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl39.ForeColor = System.Drawing.Color.Transparent
        Me.tbl39.Location = New System.Drawing.Point(185, 402)
        Me.tbl39.Name = "tbl39"
        Me.tbl39.Size = New System.Drawing.Size(60, 49)
        Me.tbl39.TabIndex = 59
        Me.tbl39.Text = " 39"
        Me.tbl39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl39.UseVisualStyleBackColor = False
        '
        'tbl15
        '
        Me.tbl15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl15.FlatAppearance.BorderSize = 0
        Me.tbl15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl15.ForeColor = System.Drawing.Color.Transparent
        Me.tbl15.Location = New System.Drawing.Point(63, 202)
        Me.tbl15.Name = "tbl15"
        Me.tbl15.Size = New System.Drawing.Size(60, 49)
        Me.tbl15.TabIndex = 25
        Me.tbl15.Text = " 15"
        Me.tbl15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl15.UseVisualStyleBackColor = False
        '
        'tbl38
        '
        Me.tbl38.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl38.FlatAppearance.BorderSize = 0
        Me.tbl38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl38.ForeColor = System.Drawing.Color.Transparent
        Me.tbl38.Location = New System.Drawing.Point(185, 352)
        Me.tbl38.Name = "tbl38"
        Me.tbl38.Size = New System.Drawing.Size(60, 49)
        Me.tbl38.TabIndex = 58
        Me.tbl38.Text = " 38"
        Me.tbl38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl38.UseVisualStyleBackColor = False
        '
        'tbl16
        '
        Me.tbl16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl16.FlatAppearance.BorderSize = 0
        Me.tbl16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl16.ForeColor = System.Drawing.Color.Transparent
        Me.tbl16.Location = New System.Drawing.Point(63, 252)
        Me.tbl16.Name = "tbl16"
        Me.tbl16.Size = New System.Drawing.Size(60, 49)
        Me.tbl16.TabIndex = 26
        Me.tbl16.Text = " 16"
        Me.tbl16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl16.UseVisualStyleBackColor = False
        '
        'tbl37
        '
        Me.tbl37.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl37.FlatAppearance.BorderSize = 0
        Me.tbl37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl37.ForeColor = System.Drawing.Color.Transparent
        Me.tbl37.Location = New System.Drawing.Point(185, 302)
        Me.tbl37.Name = "tbl37"
        Me.tbl37.Size = New System.Drawing.Size(60, 49)
        Me.tbl37.TabIndex = 57
        Me.tbl37.Text = " 37"
        Me.tbl37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl37.UseVisualStyleBackColor = False
        '
        'tbl17
        '
        Me.tbl17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl17.FlatAppearance.BorderSize = 0
        Me.tbl17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl17.ForeColor = System.Drawing.Color.Transparent
        Me.tbl17.Location = New System.Drawing.Point(63, 302)
        Me.tbl17.Name = "tbl17"
        Me.tbl17.Size = New System.Drawing.Size(60, 49)
        Me.tbl17.TabIndex = 27
        Me.tbl17.Text = " 17"
        Me.tbl17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl17.UseVisualStyleBackColor = False
        '
        'tbl36
        '
        Me.tbl36.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl36.FlatAppearance.BorderSize = 0
        Me.tbl36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl36.ForeColor = System.Drawing.Color.Transparent
        Me.tbl36.Location = New System.Drawing.Point(185, 252)
        Me.tbl36.Name = "tbl36"
        Me.tbl36.Size = New System.Drawing.Size(60, 49)
        Me.tbl36.TabIndex = 56
        Me.tbl36.Text = " 36"
        Me.tbl36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl36.UseVisualStyleBackColor = False
        '
        'tbl18
        '
        Me.tbl18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl18.FlatAppearance.BorderSize = 0
        Me.tbl18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl18.ForeColor = System.Drawing.Color.Transparent
        Me.tbl18.Location = New System.Drawing.Point(63, 352)
        Me.tbl18.Name = "tbl18"
        Me.tbl18.Size = New System.Drawing.Size(60, 49)
        Me.tbl18.TabIndex = 28
        Me.tbl18.Text = " 18"
        Me.tbl18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl18.UseVisualStyleBackColor = False
        '
        'tbl35
        '
        Me.tbl35.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl35.FlatAppearance.BorderSize = 0
        Me.tbl35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl35.ForeColor = System.Drawing.Color.Transparent
        Me.tbl35.Location = New System.Drawing.Point(185, 202)
        Me.tbl35.Name = "tbl35"
        Me.tbl35.Size = New System.Drawing.Size(60, 49)
        Me.tbl35.TabIndex = 55
        Me.tbl35.Text = " 35"
        Me.tbl35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl35.UseVisualStyleBackColor = False
        '
        'tbl19
        '
        Me.tbl19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl19.FlatAppearance.BorderSize = 0
        Me.tbl19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl19.ForeColor = System.Drawing.Color.Transparent
        Me.tbl19.Location = New System.Drawing.Point(63, 402)
        Me.tbl19.Name = "tbl19"
        Me.tbl19.Size = New System.Drawing.Size(60, 49)
        Me.tbl19.TabIndex = 29
        Me.tbl19.Text = " 19"
        Me.tbl19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl19.UseVisualStyleBackColor = False
        '
        'tbl34
        '
        Me.tbl34.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl34.FlatAppearance.BorderSize = 0
        Me.tbl34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl34.ForeColor = System.Drawing.Color.Transparent
        Me.tbl34.Location = New System.Drawing.Point(185, 152)
        Me.tbl34.Name = "tbl34"
        Me.tbl34.Size = New System.Drawing.Size(60, 49)
        Me.tbl34.TabIndex = 54
        Me.tbl34.Text = "34"
        Me.tbl34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl34.UseVisualStyleBackColor = False
        '
        'tbl20
        '
        Me.tbl20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl20.FlatAppearance.BorderSize = 0
        Me.tbl20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl20.ForeColor = System.Drawing.Color.Transparent
        Me.tbl20.Location = New System.Drawing.Point(63, 452)
        Me.tbl20.Name = "tbl20"
        Me.tbl20.Size = New System.Drawing.Size(60, 49)
        Me.tbl20.TabIndex = 30
        Me.tbl20.Text = " 20"
        Me.tbl20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl20.UseVisualStyleBackColor = False
        '
        'tbl33
        '
        Me.tbl33.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl33.FlatAppearance.BorderSize = 0
        Me.tbl33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl33.ForeColor = System.Drawing.Color.Transparent
        Me.tbl33.Location = New System.Drawing.Point(185, 102)
        Me.tbl33.Name = "tbl33"
        Me.tbl33.Size = New System.Drawing.Size(60, 49)
        Me.tbl33.TabIndex = 53
        Me.tbl33.Text = "33"
        Me.tbl33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl33.UseVisualStyleBackColor = False
        '
        'tbl21
        '
        Me.tbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl21.FlatAppearance.BorderSize = 0
        Me.tbl21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl21.ForeColor = System.Drawing.Color.Transparent
        Me.tbl21.Location = New System.Drawing.Point(124, 2)
        Me.tbl21.Name = "tbl21"
        Me.tbl21.Size = New System.Drawing.Size(60, 49)
        Me.tbl21.TabIndex = 31
        Me.tbl21.Text = " 21"
        Me.tbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl21.UseVisualStyleBackColor = False
        '
        'tbl32
        '
        Me.tbl32.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl32.FlatAppearance.BorderSize = 0
        Me.tbl32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl32.ForeColor = System.Drawing.Color.Transparent
        Me.tbl32.Location = New System.Drawing.Point(185, 52)
        Me.tbl32.Name = "tbl32"
        Me.tbl32.Size = New System.Drawing.Size(60, 49)
        Me.tbl32.TabIndex = 52
        Me.tbl32.Text = " 32"
        Me.tbl32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl32.UseVisualStyleBackColor = False
        '
        'tbl22
        '
        Me.tbl22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl22.FlatAppearance.BorderSize = 0
        Me.tbl22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl22.ForeColor = System.Drawing.Color.Transparent
        Me.tbl22.Location = New System.Drawing.Point(124, 52)
        Me.tbl22.Name = "tbl22"
        Me.tbl22.Size = New System.Drawing.Size(60, 49)
        Me.tbl22.TabIndex = 32
        Me.tbl22.Text = " 22"
        Me.tbl22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl22.UseVisualStyleBackColor = False
        '
        'tbl31
        '
        Me.tbl31.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl31.FlatAppearance.BorderSize = 0
        Me.tbl31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl31.ForeColor = System.Drawing.Color.Transparent
        Me.tbl31.Location = New System.Drawing.Point(185, 2)
        Me.tbl31.Name = "tbl31"
        Me.tbl31.Size = New System.Drawing.Size(60, 49)
        Me.tbl31.TabIndex = 51
        Me.tbl31.Text = " 31"
        Me.tbl31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl31.UseVisualStyleBackColor = False
        '
        'tbl23
        '
        Me.tbl23.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl23.FlatAppearance.BorderSize = 0
        Me.tbl23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl23.ForeColor = System.Drawing.Color.Transparent
        Me.tbl23.Location = New System.Drawing.Point(124, 102)
        Me.tbl23.Name = "tbl23"
        Me.tbl23.Size = New System.Drawing.Size(60, 49)
        Me.tbl23.TabIndex = 33
        Me.tbl23.Text = " 23"
        Me.tbl23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl23.UseVisualStyleBackColor = False
        '
        'tbl24
        '
        Me.tbl24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl24.FlatAppearance.BorderSize = 0
        Me.tbl24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl24.ForeColor = System.Drawing.Color.Transparent
        Me.tbl24.Location = New System.Drawing.Point(124, 152)
        Me.tbl24.Name = "tbl24"
        Me.tbl24.Size = New System.Drawing.Size(60, 49)
        Me.tbl24.TabIndex = 34
        Me.tbl24.Text = " 24"
        Me.tbl24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl24.UseVisualStyleBackColor = False
        '
        'tbl25
        '
        Me.tbl25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl25.FlatAppearance.BorderSize = 0
        Me.tbl25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl25.ForeColor = System.Drawing.Color.Transparent
        Me.tbl25.Location = New System.Drawing.Point(124, 202)
        Me.tbl25.Name = "tbl25"
        Me.tbl25.Size = New System.Drawing.Size(60, 49)
        Me.tbl25.TabIndex = 35
        Me.tbl25.Text = " 25"
        Me.tbl25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl25.UseVisualStyleBackColor = False
        '
        'tbl26
        '
        Me.tbl26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl26.FlatAppearance.BorderSize = 0
        Me.tbl26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl26.ForeColor = System.Drawing.Color.Transparent
        Me.tbl26.Location = New System.Drawing.Point(124, 252)
        Me.tbl26.Name = "tbl26"
        Me.tbl26.Size = New System.Drawing.Size(60, 49)
        Me.tbl26.TabIndex = 36
        Me.tbl26.Text = " 26"
        Me.tbl26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl26.UseVisualStyleBackColor = False
        '
        'tbl27
        '
        Me.tbl27.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl27.FlatAppearance.BorderSize = 0
        Me.tbl27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl27.ForeColor = System.Drawing.Color.Transparent
        Me.tbl27.Location = New System.Drawing.Point(124, 302)
        Me.tbl27.Name = "tbl27"
        Me.tbl27.Size = New System.Drawing.Size(60, 49)
        Me.tbl27.TabIndex = 37
        Me.tbl27.Text = " 27"
        Me.tbl27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl27.UseVisualStyleBackColor = False
        '
        'tbl28
        '
        Me.tbl28.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl28.FlatAppearance.BorderSize = 0
        Me.tbl28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl28.ForeColor = System.Drawing.Color.Transparent
        Me.tbl28.Location = New System.Drawing.Point(124, 352)
        Me.tbl28.Name = "tbl28"
        Me.tbl28.Size = New System.Drawing.Size(60, 49)
        Me.tbl28.TabIndex = 38
        Me.tbl28.Text = " 28"
        Me.tbl28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl28.UseVisualStyleBackColor = False
        '
        'tbl29
        '
        Me.tbl29.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl29.FlatAppearance.BorderSize = 0
        Me.tbl29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl29.ForeColor = System.Drawing.Color.Transparent
        Me.tbl29.Location = New System.Drawing.Point(124, 402)
        Me.tbl29.Name = "tbl29"
        Me.tbl29.Size = New System.Drawing.Size(60, 49)
        Me.tbl29.TabIndex = 39
        Me.tbl29.Text = " 29"
        Me.tbl29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl29.UseVisualStyleBackColor = False
        '
        'tbl30
        '
        Me.tbl30.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tbl30.FlatAppearance.BorderSize = 0
        Me.tbl30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl30.ForeColor = System.Drawing.Color.Transparent
        Me.tbl30.Location = New System.Drawing.Point(124, 452)
        Me.tbl30.Name = "tbl30"
        Me.tbl30.Size = New System.Drawing.Size(60, 49)
        Me.tbl30.TabIndex = 40
        Me.tbl30.Text = " 30"
        Me.tbl30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl30.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Panel2.Controls.Add(Me.tbl121)
        Me.Panel2.Controls.Add(Me.tbl145)
        Me.Panel2.Controls.Add(Me.tbl120)
        Me.Panel2.Controls.Add(Me.tbl134)
        Me.Panel2.Controls.Add(Me.tbl108)
        Me.Panel2.Controls.Add(Me.tbl122)
        Me.Panel2.Controls.Add(Me.tbl109)
        Me.Panel2.Controls.Add(Me.tbl133)
        Me.Panel2.Controls.Add(Me.tbl119)
        Me.Panel2.Controls.Add(Me.tbl146)
        Me.Panel2.Controls.Add(Me.tbl123)
        Me.Panel2.Controls.Add(Me.tbl118)
        Me.Panel2.Controls.Add(Me.tbl144)
        Me.Panel2.Controls.Add(Me.tbl135)
        Me.Panel2.Controls.Add(Me.tbl107)
        Me.Panel2.Controls.Add(Me.tbl124)
        Me.Panel2.Controls.Add(Me.tbl117)
        Me.Panel2.Controls.Add(Me.tbl110)
        Me.Panel2.Controls.Add(Me.tbl132)
        Me.Panel2.Controls.Add(Me.tbl147)
        Me.Panel2.Controls.Add(Me.tbl125)
        Me.Panel2.Controls.Add(Me.tbl111)
        Me.Panel2.Controls.Add(Me.tbl143)
        Me.Panel2.Controls.Add(Me.tbl136)
        Me.Panel2.Controls.Add(Me.tbl106)
        Me.Panel2.Controls.Add(Me.tbl126)
        Me.Panel2.Controls.Add(Me.tbl116)
        Me.Panel2.Controls.Add(Me.tbl105)
        Me.Panel2.Controls.Add(Me.tbl131)
        Me.Panel2.Controls.Add(Me.tbl148)
        Me.Panel2.Controls.Add(Me.tbl127)
        Me.Panel2.Controls.Add(Me.tbl104)
        Me.Panel2.Controls.Add(Me.tbl112)
        Me.Panel2.Controls.Add(Me.tbl142)
        Me.Panel2.Controls.Add(Me.tbl137)
        Me.Panel2.Controls.Add(Me.tbl128)
        Me.Panel2.Controls.Add(Me.tbl103)
        Me.Panel2.Controls.Add(Me.tbl115)
        Me.Panel2.Controls.Add(Me.tbl138)
        Me.Panel2.Controls.Add(Me.tbl149)
        Me.Panel2.Controls.Add(Me.tbl129)
        Me.Panel2.Controls.Add(Me.tbl102)
        Me.Panel2.Controls.Add(Me.tbl139)
        Me.Panel2.Controls.Add(Me.tbl113)
        Me.Panel2.Controls.Add(Me.tbl141)
        Me.Panel2.Controls.Add(Me.tbl101)
        Me.Panel2.Controls.Add(Me.tbl130)
        Me.Panel2.Controls.Add(Me.tbl114)
        Me.Panel2.Controls.Add(Me.tbl140)
        Me.Panel2.Controls.Add(Me.tbl150)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.tbl1)
        Me.Panel2.Controls.Add(Me.tbl2)
        Me.Panel2.Controls.Add(Me.tbl3)
        Me.Panel2.Controls.Add(Me.tbl50)
        Me.Panel2.Controls.Add(Me.tbl4)
        Me.Panel2.Controls.Add(Me.tbl49)
        Me.Panel2.Controls.Add(Me.tbl5)
        Me.Panel2.Controls.Add(Me.tbl48)
        Me.Panel2.Controls.Add(Me.tbl6)
        Me.Panel2.Controls.Add(Me.tbl47)
        Me.Panel2.Controls.Add(Me.tbl7)
        Me.Panel2.Controls.Add(Me.tbl46)
        Me.Panel2.Controls.Add(Me.tbl8)
        Me.Panel2.Controls.Add(Me.tbl45)
        Me.Panel2.Controls.Add(Me.tbl9)
        Me.Panel2.Controls.Add(Me.tbl44)
        Me.Panel2.Controls.Add(Me.tbl10)
        Me.Panel2.Controls.Add(Me.tbl43)
        Me.Panel2.Controls.Add(Me.tbl11)
        Me.Panel2.Controls.Add(Me.tbl42)
        Me.Panel2.Controls.Add(Me.tbl12)
        Me.Panel2.Controls.Add(Me.tbl41)
        Me.Panel2.Controls.Add(Me.tbl13)
        Me.Panel2.Controls.Add(Me.tbl40)
        Me.Panel2.Controls.Add(Me.tbl14)
        Me.Panel2.Controls.Add(Me.tbl39)
        Me.Panel2.Controls.Add(Me.tbl15)
        Me.Panel2.Controls.Add(Me.tbl38)
        Me.Panel2.Controls.Add(Me.tbl16)
        Me.Panel2.Controls.Add(Me.tbl37)
        Me.Panel2.Controls.Add(Me.tbl17)
        Me.Panel2.Controls.Add(Me.tbl36)
        Me.Panel2.Controls.Add(Me.tbl18)
        Me.Panel2.Controls.Add(Me.tbl35)
        Me.Panel2.Controls.Add(Me.tbl19)
        Me.Panel2.Controls.Add(Me.tbl34)
        Me.Panel2.Controls.Add(Me.tbl20)
        Me.Panel2.Controls.Add(Me.tbl33)
        Me.Panel2.Controls.Add(Me.tbl21)
        Me.Panel2.Controls.Add(Me.tbl32)
        Me.Panel2.Controls.Add(Me.tbl22)
        Me.Panel2.Controls.Add(Me.tbl31)
        Me.Panel2.Controls.Add(Me.tbl23)
        Me.Panel2.Controls.Add(Me.tbl24)
        Me.Panel2.Controls.Add(Me.tbl25)
        Me.Panel2.Controls.Add(Me.tbl26)
        Me.Panel2.Controls.Add(Me.tbl27)
        Me.Panel2.Controls.Add(Me.tbl28)
        Me.Panel2.Controls.Add(Me.tbl29)
        Me.Panel2.Controls.Add(Me.tbl30)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(861, 507)
        Me.Panel2.TabIndex = 752
        '
        'tbl121
        '
        Me.tbl121.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl121.FlatAppearance.BorderSize = 0
        Me.tbl121.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl121.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl121.ForeColor = System.Drawing.Color.Transparent
        Me.tbl121.Location = New System.Drawing.Point(430, 402)
        Me.tbl121.Name = "tbl121"
        Me.tbl121.Size = New System.Drawing.Size(60, 49)
        Me.tbl121.TabIndex = 1113
        Me.tbl121.Text = " 121"
        Me.tbl121.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl121.UseVisualStyleBackColor = False
        Me.tbl121.Visible = False
        '
        'tbl145
        '
        Me.tbl145.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl145.FlatAppearance.BorderSize = 0
        Me.tbl145.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl145.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl145.ForeColor = System.Drawing.Color.Transparent
        Me.tbl145.Location = New System.Drawing.Point(552, 402)
        Me.tbl145.Name = "tbl145"
        Me.tbl145.Size = New System.Drawing.Size(60, 49)
        Me.tbl145.TabIndex = 1115
        Me.tbl145.Text = " 145"
        Me.tbl145.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl145.UseVisualStyleBackColor = False
        Me.tbl145.Visible = False
        '
        'tbl120
        '
        Me.tbl120.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl120.FlatAppearance.BorderSize = 0
        Me.tbl120.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl120.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl120.ForeColor = System.Drawing.Color.Transparent
        Me.tbl120.Location = New System.Drawing.Point(369, 402)
        Me.tbl120.Name = "tbl120"
        Me.tbl120.Size = New System.Drawing.Size(60, 49)
        Me.tbl120.TabIndex = 1112
        Me.tbl120.Text = "169"
        Me.tbl120.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl120.UseVisualStyleBackColor = False
        Me.tbl120.Visible = False
        '
        'tbl134
        '
        Me.tbl134.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl134.FlatAppearance.BorderSize = 0
        Me.tbl134.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl134.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl134.ForeColor = System.Drawing.Color.Transparent
        Me.tbl134.Location = New System.Drawing.Point(491, 402)
        Me.tbl134.Name = "tbl134"
        Me.tbl134.Size = New System.Drawing.Size(60, 49)
        Me.tbl134.TabIndex = 1114
        Me.tbl134.Text = "134"
        Me.tbl134.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl134.UseVisualStyleBackColor = False
        Me.tbl134.Visible = False
        '
        'tbl108
        '
        Me.tbl108.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl108.FlatAppearance.BorderSize = 0
        Me.tbl108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl108.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl108.ForeColor = System.Drawing.Color.Transparent
        Me.tbl108.Location = New System.Drawing.Point(308, 402)
        Me.tbl108.Name = "tbl108"
        Me.tbl108.Size = New System.Drawing.Size(60, 49)
        Me.tbl108.TabIndex = 1111
        Me.tbl108.Text = "  158"
        Me.tbl108.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl108.UseVisualStyleBackColor = False
        Me.tbl108.Visible = False
        '
        'tbl122
        '
        Me.tbl122.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl122.FlatAppearance.BorderSize = 0
        Me.tbl122.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl122.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl122.ForeColor = System.Drawing.Color.Transparent
        Me.tbl122.Location = New System.Drawing.Point(430, 352)
        Me.tbl122.Name = "tbl122"
        Me.tbl122.Size = New System.Drawing.Size(60, 49)
        Me.tbl122.TabIndex = 1108
        Me.tbl122.Text = " 122"
        Me.tbl122.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl122.UseVisualStyleBackColor = False
        Me.tbl122.Visible = False
        '
        'tbl109
        '
        Me.tbl109.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl109.FlatAppearance.BorderSize = 0
        Me.tbl109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl109.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl109.ForeColor = System.Drawing.Color.Transparent
        Me.tbl109.Location = New System.Drawing.Point(308, 352)
        Me.tbl109.Name = "tbl109"
        Me.tbl109.Size = New System.Drawing.Size(60, 49)
        Me.tbl109.TabIndex = 1106
        Me.tbl109.Text = "  159"
        Me.tbl109.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl109.UseVisualStyleBackColor = False
        Me.tbl109.Visible = False
        '
        'tbl133
        '
        Me.tbl133.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl133.FlatAppearance.BorderSize = 0
        Me.tbl133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl133.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl133.ForeColor = System.Drawing.Color.Transparent
        Me.tbl133.Location = New System.Drawing.Point(491, 352)
        Me.tbl133.Name = "tbl133"
        Me.tbl133.Size = New System.Drawing.Size(60, 49)
        Me.tbl133.TabIndex = 1109
        Me.tbl133.Text = "133"
        Me.tbl133.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl133.UseVisualStyleBackColor = False
        Me.tbl133.Visible = False
        '
        'tbl119
        '
        Me.tbl119.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl119.FlatAppearance.BorderSize = 0
        Me.tbl119.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl119.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl119.ForeColor = System.Drawing.Color.Transparent
        Me.tbl119.Location = New System.Drawing.Point(369, 352)
        Me.tbl119.Name = "tbl119"
        Me.tbl119.Size = New System.Drawing.Size(60, 49)
        Me.tbl119.TabIndex = 1107
        Me.tbl119.Text = "168"
        Me.tbl119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl119.UseVisualStyleBackColor = False
        Me.tbl119.Visible = False
        '
        'tbl146
        '
        Me.tbl146.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl146.FlatAppearance.BorderSize = 0
        Me.tbl146.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl146.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl146.ForeColor = System.Drawing.Color.Transparent
        Me.tbl146.Location = New System.Drawing.Point(552, 352)
        Me.tbl146.Name = "tbl146"
        Me.tbl146.Size = New System.Drawing.Size(60, 49)
        Me.tbl146.TabIndex = 1110
        Me.tbl146.Text = " 146"
        Me.tbl146.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl146.UseVisualStyleBackColor = False
        Me.tbl146.Visible = False
        '
        'tbl123
        '
        Me.tbl123.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl123.FlatAppearance.BorderSize = 0
        Me.tbl123.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl123.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl123.ForeColor = System.Drawing.Color.Transparent
        Me.tbl123.Location = New System.Drawing.Point(430, 302)
        Me.tbl123.Name = "tbl123"
        Me.tbl123.Size = New System.Drawing.Size(60, 49)
        Me.tbl123.TabIndex = 1103
        Me.tbl123.Text = " 123"
        Me.tbl123.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl123.UseVisualStyleBackColor = False
        Me.tbl123.Visible = False
        '
        'tbl118
        '
        Me.tbl118.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl118.FlatAppearance.BorderSize = 0
        Me.tbl118.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl118.ForeColor = System.Drawing.Color.Transparent
        Me.tbl118.Location = New System.Drawing.Point(369, 302)
        Me.tbl118.Name = "tbl118"
        Me.tbl118.Size = New System.Drawing.Size(60, 49)
        Me.tbl118.TabIndex = 1102
        Me.tbl118.Text = "167"
        Me.tbl118.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl118.UseVisualStyleBackColor = False
        Me.tbl118.Visible = False
        '
        'tbl144
        '
        Me.tbl144.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl144.FlatAppearance.BorderSize = 0
        Me.tbl144.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl144.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl144.ForeColor = System.Drawing.Color.Transparent
        Me.tbl144.Location = New System.Drawing.Point(552, 302)
        Me.tbl144.Name = "tbl144"
        Me.tbl144.Size = New System.Drawing.Size(60, 49)
        Me.tbl144.TabIndex = 1105
        Me.tbl144.Text = " 144"
        Me.tbl144.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl144.UseVisualStyleBackColor = False
        Me.tbl144.Visible = False
        '
        'tbl135
        '
        Me.tbl135.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl135.FlatAppearance.BorderSize = 0
        Me.tbl135.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl135.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl135.ForeColor = System.Drawing.Color.Transparent
        Me.tbl135.Location = New System.Drawing.Point(491, 302)
        Me.tbl135.Name = "tbl135"
        Me.tbl135.Size = New System.Drawing.Size(60, 49)
        Me.tbl135.TabIndex = 1104
        Me.tbl135.Text = " 135"
        Me.tbl135.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl135.UseVisualStyleBackColor = False
        Me.tbl135.Visible = False
        '
        'tbl107
        '
        Me.tbl107.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl107.FlatAppearance.BorderSize = 0
        Me.tbl107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl107.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl107.ForeColor = System.Drawing.Color.Transparent
        Me.tbl107.Location = New System.Drawing.Point(308, 302)
        Me.tbl107.Name = "tbl107"
        Me.tbl107.Size = New System.Drawing.Size(60, 49)
        Me.tbl107.TabIndex = 1101
        Me.tbl107.Text = "  157"
        Me.tbl107.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl107.UseVisualStyleBackColor = False
        Me.tbl107.Visible = False
        '
        'tbl124
        '
        Me.tbl124.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl124.FlatAppearance.BorderSize = 0
        Me.tbl124.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl124.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl124.ForeColor = System.Drawing.Color.Transparent
        Me.tbl124.Location = New System.Drawing.Point(430, 452)
        Me.tbl124.Name = "tbl124"
        Me.tbl124.Size = New System.Drawing.Size(60, 49)
        Me.tbl124.TabIndex = 1098
        Me.tbl124.Text = " 124"
        Me.tbl124.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl124.UseVisualStyleBackColor = False
        Me.tbl124.Visible = False
        '
        'tbl117
        '
        Me.tbl117.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl117.FlatAppearance.BorderSize = 0
        Me.tbl117.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl117.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl117.ForeColor = System.Drawing.Color.Transparent
        Me.tbl117.Location = New System.Drawing.Point(369, 452)
        Me.tbl117.Name = "tbl117"
        Me.tbl117.Size = New System.Drawing.Size(60, 49)
        Me.tbl117.TabIndex = 1097
        Me.tbl117.Text = "170"
        Me.tbl117.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl117.UseVisualStyleBackColor = False
        Me.tbl117.Visible = False
        '
        'tbl110
        '
        Me.tbl110.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl110.FlatAppearance.BorderSize = 0
        Me.tbl110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl110.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl110.ForeColor = System.Drawing.Color.Transparent
        Me.tbl110.Location = New System.Drawing.Point(308, 452)
        Me.tbl110.Name = "tbl110"
        Me.tbl110.Size = New System.Drawing.Size(60, 49)
        Me.tbl110.TabIndex = 1096
        Me.tbl110.Text = " 160"
        Me.tbl110.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl110.UseVisualStyleBackColor = False
        Me.tbl110.Visible = False
        '
        'tbl132
        '
        Me.tbl132.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl132.FlatAppearance.BorderSize = 0
        Me.tbl132.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl132.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl132.ForeColor = System.Drawing.Color.Transparent
        Me.tbl132.Location = New System.Drawing.Point(491, 452)
        Me.tbl132.Name = "tbl132"
        Me.tbl132.Size = New System.Drawing.Size(60, 49)
        Me.tbl132.TabIndex = 1099
        Me.tbl132.Text = " 132"
        Me.tbl132.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl132.UseVisualStyleBackColor = False
        Me.tbl132.Visible = False
        '
        'tbl147
        '
        Me.tbl147.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl147.FlatAppearance.BorderSize = 0
        Me.tbl147.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl147.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl147.ForeColor = System.Drawing.Color.Transparent
        Me.tbl147.Location = New System.Drawing.Point(552, 452)
        Me.tbl147.Name = "tbl147"
        Me.tbl147.Size = New System.Drawing.Size(60, 49)
        Me.tbl147.TabIndex = 1100
        Me.tbl147.Text = " 147"
        Me.tbl147.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl147.UseVisualStyleBackColor = False
        Me.tbl147.Visible = False
        '
        'tbl125
        '
        Me.tbl125.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl125.FlatAppearance.BorderSize = 0
        Me.tbl125.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl125.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl125.ForeColor = System.Drawing.Color.Transparent
        Me.tbl125.Location = New System.Drawing.Point(430, 252)
        Me.tbl125.Name = "tbl125"
        Me.tbl125.Size = New System.Drawing.Size(60, 49)
        Me.tbl125.TabIndex = 1093
        Me.tbl125.Text = " 125"
        Me.tbl125.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl125.UseVisualStyleBackColor = False
        Me.tbl125.Visible = False
        '
        'tbl111
        '
        Me.tbl111.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl111.FlatAppearance.BorderSize = 0
        Me.tbl111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl111.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl111.ForeColor = System.Drawing.Color.Transparent
        Me.tbl111.Location = New System.Drawing.Point(369, 252)
        Me.tbl111.Name = "tbl111"
        Me.tbl111.Size = New System.Drawing.Size(60, 49)
        Me.tbl111.TabIndex = 1092
        Me.tbl111.Text = "166"
        Me.tbl111.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl111.UseVisualStyleBackColor = False
        Me.tbl111.Visible = False
        '
        'tbl143
        '
        Me.tbl143.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl143.FlatAppearance.BorderSize = 0
        Me.tbl143.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl143.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl143.ForeColor = System.Drawing.Color.Transparent
        Me.tbl143.Location = New System.Drawing.Point(552, 252)
        Me.tbl143.Name = "tbl143"
        Me.tbl143.Size = New System.Drawing.Size(60, 49)
        Me.tbl143.TabIndex = 1095
        Me.tbl143.Text = " 143"
        Me.tbl143.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl143.UseVisualStyleBackColor = False
        Me.tbl143.Visible = False
        '
        'tbl136
        '
        Me.tbl136.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl136.FlatAppearance.BorderSize = 0
        Me.tbl136.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl136.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl136.ForeColor = System.Drawing.Color.Transparent
        Me.tbl136.Location = New System.Drawing.Point(491, 252)
        Me.tbl136.Name = "tbl136"
        Me.tbl136.Size = New System.Drawing.Size(60, 49)
        Me.tbl136.TabIndex = 1094
        Me.tbl136.Text = " 136"
        Me.tbl136.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl136.UseVisualStyleBackColor = False
        Me.tbl136.Visible = False
        '
        'tbl106
        '
        Me.tbl106.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl106.FlatAppearance.BorderSize = 0
        Me.tbl106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl106.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl106.ForeColor = System.Drawing.Color.Transparent
        Me.tbl106.Location = New System.Drawing.Point(308, 252)
        Me.tbl106.Name = "tbl106"
        Me.tbl106.Size = New System.Drawing.Size(60, 49)
        Me.tbl106.TabIndex = 1091
        Me.tbl106.Text = "  156"
        Me.tbl106.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl106.UseVisualStyleBackColor = False
        Me.tbl106.Visible = False
        '
        'tbl126
        '
        Me.tbl126.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl126.FlatAppearance.BorderSize = 0
        Me.tbl126.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl126.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl126.ForeColor = System.Drawing.Color.Transparent
        Me.tbl126.Location = New System.Drawing.Point(430, 202)
        Me.tbl126.Name = "tbl126"
        Me.tbl126.Size = New System.Drawing.Size(60, 49)
        Me.tbl126.TabIndex = 1088
        Me.tbl126.Text = " 126"
        Me.tbl126.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl126.UseVisualStyleBackColor = False
        Me.tbl126.Visible = False
        '
        'tbl116
        '
        Me.tbl116.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl116.FlatAppearance.BorderSize = 0
        Me.tbl116.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl116.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl116.ForeColor = System.Drawing.Color.Transparent
        Me.tbl116.Location = New System.Drawing.Point(369, 202)
        Me.tbl116.Name = "tbl116"
        Me.tbl116.Size = New System.Drawing.Size(60, 49)
        Me.tbl116.TabIndex = 1087
        Me.tbl116.Text = "165"
        Me.tbl116.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl116.UseVisualStyleBackColor = False
        Me.tbl116.Visible = False
        '
        'tbl105
        '
        Me.tbl105.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl105.FlatAppearance.BorderSize = 0
        Me.tbl105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl105.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl105.ForeColor = System.Drawing.Color.Transparent
        Me.tbl105.Location = New System.Drawing.Point(308, 202)
        Me.tbl105.Name = "tbl105"
        Me.tbl105.Size = New System.Drawing.Size(60, 49)
        Me.tbl105.TabIndex = 1086
        Me.tbl105.Text = "  155"
        Me.tbl105.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl105.UseVisualStyleBackColor = False
        Me.tbl105.Visible = False
        '
        'tbl131
        '
        Me.tbl131.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl131.FlatAppearance.BorderSize = 0
        Me.tbl131.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl131.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl131.ForeColor = System.Drawing.Color.Transparent
        Me.tbl131.Location = New System.Drawing.Point(491, 202)
        Me.tbl131.Name = "tbl131"
        Me.tbl131.Size = New System.Drawing.Size(60, 49)
        Me.tbl131.TabIndex = 1089
        Me.tbl131.Text = " 131"
        Me.tbl131.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl131.UseVisualStyleBackColor = False
        Me.tbl131.Visible = False
        '
        'tbl148
        '
        Me.tbl148.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl148.FlatAppearance.BorderSize = 0
        Me.tbl148.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl148.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl148.ForeColor = System.Drawing.Color.Transparent
        Me.tbl148.Location = New System.Drawing.Point(552, 202)
        Me.tbl148.Name = "tbl148"
        Me.tbl148.Size = New System.Drawing.Size(60, 49)
        Me.tbl148.TabIndex = 1090
        Me.tbl148.Text = " 148"
        Me.tbl148.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl148.UseVisualStyleBackColor = False
        Me.tbl148.Visible = False
        '
        'tbl127
        '
        Me.tbl127.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl127.FlatAppearance.BorderSize = 0
        Me.tbl127.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl127.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl127.ForeColor = System.Drawing.Color.Transparent
        Me.tbl127.Location = New System.Drawing.Point(430, 152)
        Me.tbl127.Name = "tbl127"
        Me.tbl127.Size = New System.Drawing.Size(60, 49)
        Me.tbl127.TabIndex = 1083
        Me.tbl127.Text = " 127"
        Me.tbl127.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl127.UseVisualStyleBackColor = False
        Me.tbl127.Visible = False
        '
        'tbl104
        '
        Me.tbl104.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl104.FlatAppearance.BorderSize = 0
        Me.tbl104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl104.ForeColor = System.Drawing.Color.Transparent
        Me.tbl104.Location = New System.Drawing.Point(308, 152)
        Me.tbl104.Name = "tbl104"
        Me.tbl104.Size = New System.Drawing.Size(60, 49)
        Me.tbl104.TabIndex = 1081
        Me.tbl104.Text = "  154"
        Me.tbl104.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl104.UseVisualStyleBackColor = False
        Me.tbl104.Visible = False
        '
        'tbl112
        '
        Me.tbl112.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl112.FlatAppearance.BorderSize = 0
        Me.tbl112.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl112.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl112.ForeColor = System.Drawing.Color.Transparent
        Me.tbl112.Location = New System.Drawing.Point(369, 152)
        Me.tbl112.Name = "tbl112"
        Me.tbl112.Size = New System.Drawing.Size(60, 49)
        Me.tbl112.TabIndex = 1082
        Me.tbl112.Text = "164"
        Me.tbl112.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl112.UseVisualStyleBackColor = False
        Me.tbl112.Visible = False
        '
        'tbl142
        '
        Me.tbl142.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl142.FlatAppearance.BorderSize = 0
        Me.tbl142.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl142.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl142.ForeColor = System.Drawing.Color.Transparent
        Me.tbl142.Location = New System.Drawing.Point(552, 152)
        Me.tbl142.Name = "tbl142"
        Me.tbl142.Size = New System.Drawing.Size(60, 49)
        Me.tbl142.TabIndex = 1085
        Me.tbl142.Text = " 142"
        Me.tbl142.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl142.UseVisualStyleBackColor = False
        Me.tbl142.Visible = False
        '
        'tbl137
        '
        Me.tbl137.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl137.FlatAppearance.BorderSize = 0
        Me.tbl137.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl137.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl137.ForeColor = System.Drawing.Color.Transparent
        Me.tbl137.Location = New System.Drawing.Point(491, 152)
        Me.tbl137.Name = "tbl137"
        Me.tbl137.Size = New System.Drawing.Size(60, 49)
        Me.tbl137.TabIndex = 1084
        Me.tbl137.Text = " 137"
        Me.tbl137.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl137.UseVisualStyleBackColor = False
        Me.tbl137.Visible = False
        '
        'tbl128
        '
        Me.tbl128.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl128.FlatAppearance.BorderSize = 0
        Me.tbl128.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl128.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl128.ForeColor = System.Drawing.Color.Transparent
        Me.tbl128.Location = New System.Drawing.Point(430, 102)
        Me.tbl128.Name = "tbl128"
        Me.tbl128.Size = New System.Drawing.Size(60, 49)
        Me.tbl128.TabIndex = 1078
        Me.tbl128.Text = " 128"
        Me.tbl128.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl128.UseVisualStyleBackColor = False
        Me.tbl128.Visible = False
        '
        'tbl103
        '
        Me.tbl103.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl103.FlatAppearance.BorderSize = 0
        Me.tbl103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl103.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl103.ForeColor = System.Drawing.Color.Transparent
        Me.tbl103.Location = New System.Drawing.Point(308, 102)
        Me.tbl103.Name = "tbl103"
        Me.tbl103.Size = New System.Drawing.Size(60, 49)
        Me.tbl103.TabIndex = 1076
        Me.tbl103.Text = " 153"
        Me.tbl103.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl103.UseVisualStyleBackColor = False
        Me.tbl103.Visible = False
        '
        'tbl115
        '
        Me.tbl115.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl115.FlatAppearance.BorderSize = 0
        Me.tbl115.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl115.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl115.ForeColor = System.Drawing.Color.Transparent
        Me.tbl115.Location = New System.Drawing.Point(369, 102)
        Me.tbl115.Name = "tbl115"
        Me.tbl115.Size = New System.Drawing.Size(60, 49)
        Me.tbl115.TabIndex = 1077
        Me.tbl115.Text = "163"
        Me.tbl115.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl115.UseVisualStyleBackColor = False
        Me.tbl115.Visible = False
        '
        'tbl138
        '
        Me.tbl138.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl138.FlatAppearance.BorderSize = 0
        Me.tbl138.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl138.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl138.ForeColor = System.Drawing.Color.Transparent
        Me.tbl138.Location = New System.Drawing.Point(491, 102)
        Me.tbl138.Name = "tbl138"
        Me.tbl138.Size = New System.Drawing.Size(60, 49)
        Me.tbl138.TabIndex = 1079
        Me.tbl138.Text = " 138"
        Me.tbl138.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl138.UseVisualStyleBackColor = False
        Me.tbl138.Visible = False
        '
        'tbl149
        '
        Me.tbl149.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl149.FlatAppearance.BorderSize = 0
        Me.tbl149.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl149.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl149.ForeColor = System.Drawing.Color.Transparent
        Me.tbl149.Location = New System.Drawing.Point(552, 102)
        Me.tbl149.Name = "tbl149"
        Me.tbl149.Size = New System.Drawing.Size(60, 49)
        Me.tbl149.TabIndex = 1080
        Me.tbl149.Text = " 149"
        Me.tbl149.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl149.UseVisualStyleBackColor = False
        Me.tbl149.Visible = False
        '
        'tbl129
        '
        Me.tbl129.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl129.FlatAppearance.BorderSize = 0
        Me.tbl129.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl129.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl129.ForeColor = System.Drawing.Color.Transparent
        Me.tbl129.Location = New System.Drawing.Point(430, 52)
        Me.tbl129.Name = "tbl129"
        Me.tbl129.Size = New System.Drawing.Size(60, 49)
        Me.tbl129.TabIndex = 1073
        Me.tbl129.Text = " 129"
        Me.tbl129.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl129.UseVisualStyleBackColor = False
        Me.tbl129.Visible = False
        '
        'tbl102
        '
        Me.tbl102.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl102.FlatAppearance.BorderSize = 0
        Me.tbl102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl102.ForeColor = System.Drawing.Color.Transparent
        Me.tbl102.Location = New System.Drawing.Point(308, 52)
        Me.tbl102.Name = "tbl102"
        Me.tbl102.Size = New System.Drawing.Size(60, 49)
        Me.tbl102.TabIndex = 1071
        Me.tbl102.Text = "  152"
        Me.tbl102.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl102.UseVisualStyleBackColor = False
        Me.tbl102.Visible = False
        '
        'tbl139
        '
        Me.tbl139.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl139.FlatAppearance.BorderSize = 0
        Me.tbl139.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl139.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl139.ForeColor = System.Drawing.Color.Transparent
        Me.tbl139.Location = New System.Drawing.Point(491, 52)
        Me.tbl139.Name = "tbl139"
        Me.tbl139.Size = New System.Drawing.Size(60, 49)
        Me.tbl139.TabIndex = 1074
        Me.tbl139.Text = " 139"
        Me.tbl139.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl139.UseVisualStyleBackColor = False
        Me.tbl139.Visible = False
        '
        'tbl113
        '
        Me.tbl113.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl113.FlatAppearance.BorderSize = 0
        Me.tbl113.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl113.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl113.ForeColor = System.Drawing.Color.Transparent
        Me.tbl113.Location = New System.Drawing.Point(369, 52)
        Me.tbl113.Name = "tbl113"
        Me.tbl113.Size = New System.Drawing.Size(60, 49)
        Me.tbl113.TabIndex = 1072
        Me.tbl113.Text = "162"
        Me.tbl113.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl113.UseVisualStyleBackColor = False
        Me.tbl113.Visible = False
        '
        'tbl141
        '
        Me.tbl141.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl141.FlatAppearance.BorderSize = 0
        Me.tbl141.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl141.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl141.ForeColor = System.Drawing.Color.Transparent
        Me.tbl141.Location = New System.Drawing.Point(552, 52)
        Me.tbl141.Name = "tbl141"
        Me.tbl141.Size = New System.Drawing.Size(60, 49)
        Me.tbl141.TabIndex = 1075
        Me.tbl141.Text = " 141"
        Me.tbl141.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl141.UseVisualStyleBackColor = False
        Me.tbl141.Visible = False
        '
        'tbl101
        '
        Me.tbl101.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl101.FlatAppearance.BorderSize = 0
        Me.tbl101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl101.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl101.ForeColor = System.Drawing.Color.Transparent
        Me.tbl101.Location = New System.Drawing.Point(308, 2)
        Me.tbl101.Name = "tbl101"
        Me.tbl101.Size = New System.Drawing.Size(60, 49)
        Me.tbl101.TabIndex = 1066
        Me.tbl101.Text = " 151"
        Me.tbl101.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl101.UseVisualStyleBackColor = False
        Me.tbl101.Visible = False
        '
        'tbl130
        '
        Me.tbl130.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl130.FlatAppearance.BorderSize = 0
        Me.tbl130.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl130.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl130.ForeColor = System.Drawing.Color.Transparent
        Me.tbl130.Location = New System.Drawing.Point(430, 2)
        Me.tbl130.Name = "tbl130"
        Me.tbl130.Size = New System.Drawing.Size(60, 49)
        Me.tbl130.TabIndex = 1068
        Me.tbl130.Text = " 130"
        Me.tbl130.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl130.UseVisualStyleBackColor = False
        Me.tbl130.Visible = False
        '
        'tbl114
        '
        Me.tbl114.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl114.FlatAppearance.BorderSize = 0
        Me.tbl114.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl114.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl114.ForeColor = System.Drawing.Color.Transparent
        Me.tbl114.Location = New System.Drawing.Point(369, 2)
        Me.tbl114.Name = "tbl114"
        Me.tbl114.Size = New System.Drawing.Size(60, 49)
        Me.tbl114.TabIndex = 1067
        Me.tbl114.Text = "161"
        Me.tbl114.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl114.UseVisualStyleBackColor = False
        Me.tbl114.Visible = False
        '
        'tbl140
        '
        Me.tbl140.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl140.FlatAppearance.BorderSize = 0
        Me.tbl140.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl140.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl140.ForeColor = System.Drawing.Color.Transparent
        Me.tbl140.Location = New System.Drawing.Point(491, 2)
        Me.tbl140.Name = "tbl140"
        Me.tbl140.Size = New System.Drawing.Size(60, 49)
        Me.tbl140.TabIndex = 1069
        Me.tbl140.Text = " 140"
        Me.tbl140.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl140.UseVisualStyleBackColor = False
        Me.tbl140.Visible = False
        '
        'tbl150
        '
        Me.tbl150.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl150.FlatAppearance.BorderSize = 0
        Me.tbl150.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbl150.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbl150.ForeColor = System.Drawing.Color.Transparent
        Me.tbl150.Location = New System.Drawing.Point(552, 2)
        Me.tbl150.Name = "tbl150"
        Me.tbl150.Size = New System.Drawing.Size(60, 49)
        Me.tbl150.TabIndex = 1070
        Me.tbl150.Text = " 150"
        Me.tbl150.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tbl150.UseVisualStyleBackColor = False
        Me.tbl150.Visible = False
        '
        'frmFloorMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(861, 508)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmFloorMap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Floor Map Setup"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
