' Partial designer form class holding floor-map state: a selected-button index, a DAO object built
' with the form, a spare Button, integer coordinates with a Boolean flag, and four WithEvents
' table buttons.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form

    Private buttonSelected As Integer = 0
    ''' <summary>
    ''' As a field initializer, this runs for each form instance before the constructor body calls
    ''' InitializeComponent.
    ''' </summary>
    Private optionDAO As JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl = New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
    Dim theButton As Button = New Button
    Dim ptX1, ptY1 As Integer
    Dim drag1 As Boolean
    Dim levelSelected As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is still disposed if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbl130 As System.Windows.Forms.Button
    Friend WithEvents tbl114 As System.Windows.Forms.Button
    Friend WithEvents tbl140 As System.Windows.Forms.Button
    Friend WithEvents tbl150 As System.Windows.Forms.Button
End Class
