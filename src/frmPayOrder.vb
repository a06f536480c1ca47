' Declares the fields and disposal logic of a Windows Forms payment dialog that is split across
' partial class files. Dispose releases the designer's component container before the base form
' cleans up. The WithEvents fields hold the form's buttons, labels, text boxes, combo box and
' panel. Shared fields keep order totals and a payment list at class level, while the instance
' fields hold entry and payment state for one open form. The constructor must call
' InitializeComponent before any control field is used.
Imports JALRATIX.DTO.Order
Imports Tyro.Integ

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPayOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone. The container is Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field wires every Handles clause written for that control, and
    ''' reassigning it moves those handlers to the new object. Until InitializeComponent sets them,
    ''' these fields are Nothing.
    ''' </summary>
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOrderTotal As System.Windows.Forms.Label
    Friend WithEvents lblRemaining As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btn_Dot As System.Windows.Forms.Button
    Friend WithEvents btn_0 As System.Windows.Forms.Button
    Friend WithEvents btn_3 As System.Windows.Forms.Button
    Friend WithEvents btn_2 As System.Windows.Forms.Button
    Friend WithEvents btn_1 As System.Windows.Forms.Button
    Friend WithEvents btn_6 As System.Windows.Forms.Button
    Friend WithEvents btn_5 As System.Windows.Forms.Button
    Friend WithEvents btn_4 As System.Windows.Forms.Button
    Friend WithEvents btn_9 As System.Windows.Forms.Button
    Friend WithEvents btn_8 As System.Windows.Forms.Button
    Friend WithEvents btn_7 As System.Windows.Forms.Button
    Friend WithEvents txtAmountEntered As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblChange As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblOrderID As System.Windows.Forms.Label
    Friend WithEvents btnDiscount As System.Windows.Forms.Button
    Friend WithEvents btnTips As System.Windows.Forms.Button
    Friend WithEvents lblTips As System.Windows.Forms.Label
    Friend WithEvents lblTipsTotal As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lbl3Percent As System.Windows.Forms.Label
    Friend WithEvents btn50Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btn20Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btn10Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btn5Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btnCash As System.Windows.Forms.Button
    Friend WithEvents btnEftpos As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnVisa As System.Windows.Forms.Button
    Friend WithEvents btnMastercard As System.Windows.Forms.Button
    Friend WithEvents btnAmex As System.Windows.Forms.Button
    Friend WithEvents btnPayPal As System.Windows.Forms.Button
    Friend WithEvents btnMenulog As System.Windows.Forms.Button
    Friend WithEvents btnUber As System.Windows.Forms.Button
    Friend WithEvents lblDriver_delivery As System.Windows.Forms.Label
    Friend WithEvents cboStaff_delivery As System.Windows.Forms.ComboBox
    Friend WithEvents btnUpdateDriver As System.Windows.Forms.Button
    Friend WithEvents btnBartercard As System.Windows.Forms.Button
    Friend WithEvents btnEatsApp As System.Windows.Forms.Button
    Friend WithEvents btnMultipay As System.Windows.Forms.Button
    Friend WithEvents btnJCB As System.Windows.Forms.Button
    Friend WithEvents btnDiners As System.Windows.Forms.Button

  ''' <summary>
  ''' Each form instance creates its own helper object as soon as it is constructed.
  ''' </summary>
  Dim mainFunctions As New Common.mainFunctions

  ''' <summary>
  ''' Shared fields belong to the class, not to a form instance. Every open instance reads and
  ''' overwrites the same values, and the values outlive a closed form.
  ''' </summary>
  Public Shared orderTotal As Double
  Public Shared orderRemaining As Double
  ''' <summary>
  ''' There is no initializer, so the list is Nothing until some code assigns it.
  ''' </summary>
  Public Shared listOfOrders As List(Of paymentRestaurantDTO)
  Public Shared changeFromSplit As Double

  ''' <summary>
  ''' Field initializers run on each construction before the constructor body, so a new form starts
  ''' these counters at 0.
  ''' </summary>
  Dim doCreateOrder As Integer = 0

  ''' <summary>
  ''' The terminal adapter and POS information start as Nothing, so code must assign them before any
  ''' member is called on them.
  ''' </summary>
  Dim YY_adapter As TerminalAdapter
  Dim YY_posInfo As Tyro.Integ.Domain.POSInformation
  Dim YYEFTPOSOrderTotal As Double


  Dim YYdoCreateOrder As Integer = 0

  Dim theLabel As String = ""
  Dim AmountEntered As Double
  Dim DotEntered As Integer = 0


  Dim paymentMethod As String = ""
  Dim totalAmountPaid As Double = 0

  Dim t_paid As Double

  'to check if the order is completed fully
  Dim orderComplete As Integer = 0

  Dim isMultiPay As Integer = 0


  ''' <summary>
  ''' Without an initializer, showOnly still defaults to 0 like the Integer flags above.
  ''' </summary>
  Dim showOnly As Integer

  ''' <summary>
  ''' InitializeComponent creates and lays out the controls, so it must run before any control field
  ''' is read.
  ''' </summary>
  Public Sub New()
      InitializeComponent()
  End Sub

End Class
