<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddReservation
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
        Me.lblTable = New System.Windows.Forms.Label
        Me.numTable = New System.Windows.Forms.NumericUpDown
        Me.lblDate = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.lblTime = New System.Windows.Forms.Label
        Me.cmbTime = New System.Windows.Forms.ComboBox
        Me.lblDuration = New System.Windows.Forms.Label
        Me.numDuration = New System.Windows.Forms.NumericUpDown
        Me.lblCovers = New System.Windows.Forms.Label
        Me.numCovers = New System.Windows.Forms.NumericUpDown
        Me.lblName = New System.Windows.Forms.Label
        Me.t_name = New System.Windows.Forms.TextBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.t_contact = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.t_notes = New System.Windows.Forms.TextBox
        Me.lblError = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.numTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCovers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTable
        '
        Me.lblTable.ForeColor = System.Drawing.Color.White
        Me.lblTable.Location = New System.Drawing.Point(12, 14)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(110, 26)
        Me.lblTable.TabIndex = 0
        Me.lblTable.Text = "Table"
        '
        'numTable
        '
        Me.numTable.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTable.Location = New System.Drawing.Point(130, 12)
        Me.numTable.Name = "numTable"
        Me.numTable.Size = New System.Drawing.Size(90, 33)
        Me.numTable.TabIndex = 1
        Me.numTable.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTable.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblDate
        '
        Me.lblDate.ForeColor = System.Drawing.Color.White
        Me.lblDate.Location = New System.Drawing.Point(12, 56)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(110, 26)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Location = New System.Drawing.Point(130, 52)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(260, 33)
        Me.dtpDate.TabIndex = 3
        '
        'lblTime
        '
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(12, 98)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(110, 26)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "Time"
        '
        'cmbTime
        '
        Me.cmbTime.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime.Location = New System.Drawing.Point(130, 94)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.Size = New System.Drawing.Size(110, 33)
        Me.cmbTime.TabIndex = 5
        Me.cmbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblDuration
        '
        Me.lblDuration.ForeColor = System.Drawing.Color.White
        Me.lblDuration.Location = New System.Drawing.Point(250, 98)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(70, 26)
        Me.lblDuration.TabIndex = 6
        Me.lblDuration.Text = "Hours"
        '
        'numDuration
        '
        Me.numDuration.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numDuration.Location = New System.Drawing.Point(320, 94)
        Me.numDuration.Name = "numDuration"
        Me.numDuration.Size = New System.Drawing.Size(70, 33)
        Me.numDuration.TabIndex = 7
        Me.numDuration.DecimalPlaces = 1
        Me.numDuration.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numDuration.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numDuration.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'lblCovers
        '
        Me.lblCovers.ForeColor = System.Drawing.Color.White
        Me.lblCovers.Location = New System.Drawing.Point(12, 140)
        Me.lblCovers.Name = "lblCovers"
        Me.lblCovers.Size = New System.Drawing.Size(110, 26)
        Me.lblCovers.TabIndex = 8
        Me.lblCovers.Text = "Guests"
        '
        'numCovers
        '
        Me.numCovers.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCovers.Location = New System.Drawing.Point(130, 136)
        Me.numCovers.Name = "numCovers"
        Me.numCovers.Size = New System.Drawing.Size(90, 33)
        Me.numCovers.TabIndex = 9
        Me.numCovers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCovers.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'lblName
        '
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(12, 182)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(110, 26)
        Me.lblName.TabIndex = 10
        Me.lblName.Text = "Name"
        '
        't_name
        '
        Me.t_name.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_name.Location = New System.Drawing.Point(130, 178)
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(260, 33)
        Me.t_name.TabIndex = 11
        '
        'lblContact
        '
        Me.lblContact.ForeColor = System.Drawing.Color.White
        Me.lblContact.Location = New System.Drawing.Point(12, 224)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(110, 26)
        Me.lblContact.TabIndex = 12
        Me.lblContact.Text = "Phone"
        '
        't_contact
        '
        Me.t_contact.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_contact.Location = New System.Drawing.Point(130, 220)
        Me.t_contact.Name = "t_contact"
        Me.t_contact.Size = New System.Drawing.Size(260, 33)
        Me.t_contact.TabIndex = 13
        '
        'lblNotes
        '
        Me.lblNotes.ForeColor = System.Drawing.Color.White
        Me.lblNotes.Location = New System.Drawing.Point(12, 266)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(110, 26)
        Me.lblNotes.TabIndex = 14
        Me.lblNotes.Text = "Notes"
        '
        't_notes
        '
        Me.t_notes.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_notes.Location = New System.Drawing.Point(130, 262)
        Me.t_notes.Name = "t_notes"
        Me.t_notes.Size = New System.Drawing.Size(260, 33)
        Me.t_notes.TabIndex = 15
        '
        'lblError
        '
        Me.lblError.ForeColor = System.Drawing.Color.White
        Me.lblError.Location = New System.Drawing.Point(12, 304)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(378, 26)
        Me.lblError.TabIndex = 16
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(130, 338)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 44)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "&Save"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(265, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(125, 44)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "&Cancel"
        '
        'frmAddReservation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32), CType(CType(51, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(404, 394)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.numTable)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.cmbTime)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.numDuration)
        Me.Controls.Add(Me.lblCovers)
        Me.Controls.Add(Me.numCovers)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.t_name)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.t_contact)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.t_notes)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.KeyPreview = True
        Me.Name = "frmAddReservation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Reservation"
        CType(Me.numTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCovers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTable As System.Windows.Forms.Label
    Friend WithEvents numTable As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents cmbTime As System.Windows.Forms.ComboBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents numDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCovers As System.Windows.Forms.Label
    Friend WithEvents numCovers As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents t_name As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents t_contact As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents t_notes As System.Windows.Forms.TextBox
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
