<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pcEftpos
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
        Me.AxCsdEft1 = New AxCSDEFTLib.AxCsdEft
        Me.SuspendLayout()
        '
        'AxCsdEft1
        '
        Me.AxCsdEft1.Enabled = True
        Me.AxCsdEft1.Location = New System.Drawing.Point(12, 12)
        Me.AxCsdEft1.Name = "AxCsdEft1"
        Me.AxCsdEft1.Size = New System.Drawing.Size(32, 32)
        Me.AxCsdEft1.TabIndex = 0
        '
        'pcEftpos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(56, 56)
        Me.Controls.Add(Me.AxCsdEft1)
        Me.Name = "pcEftpos"
        Me.ShowInTaskbar = False
        Me.Text = "PC EFTPOS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxCsdEft1 As AxCSDEFTLib.AxCsdEft
End Class
