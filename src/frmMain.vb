' Holds the per-instance state of the main Windows form and builds and tears it down. Counters,
' labels and lists start at fixed values (mostly 0, 1, "" or empty lists) each time a form is
' created. The constructor runs InitializeComponent first and then keeps references to two of its
' text boxes. Dispose frees the component container and always hands on to the base Form.
Option Explicit On
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security
Imports System.Security.Cryptography

Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports JALRATIX.DAO.General

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Management
Imports System.Net.Sockets
Imports System.ServiceModel.Security

Imports JALRATIX.Common
Imports JALRATIX.DAO.Order
Imports JALRATIX.DAO.Product
Imports JALRATIX.DAO.Account
Imports JALRATIX.DAO.BackOffice
Imports JALRATIX.DTO.Product
Imports JALRATIX.DTO.Account
Imports JALRATIX.DTO.Order
Imports JALRATIX.DTO.Popups
Imports JALRATIX.DTO.Reservations
Imports SQLConnectionPool.States
Imports JALRATIX.DAO.OnlineOrdering
Imports JALRATIX.DTO.OnlineOrdering
Imports JALRATIX.DTO.HRM


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing unless assigned elsewhere, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private theLabel As String = ""
    Private DotEntered As Integer = 0
    Private firstLoad As Integer = 0
    ''' <summary>
    ''' Declared with no As clause, so under Option Explicit without Option Strict it is typed
    ''' Object and holds a boxed Integer 0.
    ''' </summary>
    Private barcodeFlag = 0
    Private doCreateOrder As Integer = 0
    Private sendOrderThenPay As Integer = 0
    Private theLabel_Login_New As String = ""
    ''' <summary>
    ''' Also typed Object for the same reason as barcodeFlag.
    ''' </summary>
    Private barcodeFlag_Login_New = 0
    Private isScreenResetDone As Integer = 0
    Private isSupportActivated As Integer = 0
    Public tableListDisplay As New List(Of tableCartDTO)
    Dim currentRegistry As String = String.Empty
    Dim businessNameToExtend As String = String.Empty
    Private attempts As Integer = 2
    ''' <summary>
    ''' These list fields get a new, empty instance per form, so two forms never share their
    ''' contents.
    ''' </summary>
    Private veryHeavyOpenOrderDTO As New List(Of JALRATIX.DTO.Order.openOrders)
    Private veryHeavyAllTables As New List(Of Integer)
    Private veryHeavyAllReservations As New List(Of reservationPanelHomepageDTO)
    Private supportReply As String = String.Empty
    Private serverNameForBackUp As String = ""
    Private eftposDTO As New List(Of JALRATIX.DTO.SimplyTouchTill.eftposDTO)
    Private processIndex As Integer = 0
    Private theNewOrderID As Integer = 0
    Private givenProperty As Double = 0
    Private nextAvailableID As Integer = 0
    Private theIndexForAppend As Integer = 0
    Private catPage As Integer = 1
    Private productPage As Integer = 1
    Private categoryClicked As Integer = 1
    Private productClicked As Integer = 0
    Private showChangePanel As Integer = 0
    Private tableCartAlreadySet As Integer = 0
    Private otherTable As Integer = 0
    Private defaultScreenAlreadySet As Integer = 0

    'Payment
    Private XXallPayments As New List(Of paymentDTO)
    ''' <summary>
    ''' The XX fields form their own payment group with a separate payment list, kept apart from the
    ''' YY group below.
    ''' </summary>
    Private XXisMulti As Integer = 0
    Private XXorderID As Integer = 0
    Private XXchangeFromSplit As Double = 0
    Private XXlistOfInvoices As String = ""

    'YY
    Private YYtheLabel As String = ""
    ''' <summary>
    ''' The YY fields mirror the main entry fields (label, dot count, payments, create flag, process
    ''' index) but hold separate values, so changing one set leaves the other untouched.
    ''' </summary>
    Private YYDotEntered As Integer = 0
    Private YYpaymentMethod As String = ""
    Private YYallPayments As New List(Of paymentDTO)
    Private YYdoCreateOrder As Integer = 0
    Private YYdoNotExit As Integer = 0
    Private YYprocessIndex As Integer = 0

    Private allpopups As New List(Of popupDTO)
    Private allClicks As New List(Of popupDTO)

    ''' <summary>
    ''' Distinct instances from allpopups and allClicks, so adding to those lists does not change
    ''' these ones.
    ''' </summary>
    Private initial_allpopups As New List(Of popupDTO)
    Private initial_allClicks As New List(Of popupDTO)
    Private initial_x_returnedCartDTO As New cartDTO

    Private isPopupVisible As Integer = 0

    ''' <summary>
    ''' Five separate lists of the same element type, each starting empty.
    ''' </summary>
    Private theMainDG As New List(Of splitTableCartDTO)
    Private theMainDG1 As New List(Of splitTableCartDTO)
    Private theMainDG2 As New List(Of splitTableCartDTO)
    Private theMainDG3 As New List(Of splitTableCartDTO)
    Private theMainDG4 As New List(Of splitTableCartDTO)

    Private splitPay As New List(Of splitPayDTO)

    Private theLabel_Login As String = ""
    Private AmountEntered_Login As Double = 0

    Private tapName As String = ""
    Private tapNumber As String = ""


    ''' <summary>
    ''' The field shares its name with its type; the As New clause names the type, so a fresh
    ''' instance is made per form.
    ''' </summary>
    Private mainFunctions As New mainFunctions()
    Dim str As String = String.Empty
    ''' <summary>
    ''' Holds Nothing until the constructor assigns it.
    ''' </summary>
    Dim txt As TextBox
    Dim onlineDAO As New JALRATIX.DAO.OnlineOrdering.onlineOrderingDAOImpl()

    Private levelSelectedAppend As Integer = 1


    Private theFullAmount As String = ""

    Private txtAddCustomer As TextBox

    Private note1 As String = String.Empty
    Private note2 As String = String.Empty
    Private note3 As String = String.Empty
    Private note4 As String = String.Empty

    Private allDTO_PrinterPreview As New List(Of JALRATIX.DTO.KitchenDisplay.kitchenDisplayPreviewDTO)

    Private DotEntered_Discount As Integer = 0
    Private theLabel_Discount As String = ""

    Private productDAO As New JALRATIX.DAO.Product.ProductDAOImpl
    Private orderDAO_Recall As New orderDAOImpl()
    Private comingFromRecall As Integer = 0
    Private recallLevel As Integer = 0

    Private comingFromTillExpenses As Integer = 0
    Private DotEntered_TillExpenses As Integer = 0
    Private theLabel_TillExpenses As String = ""
    Private comingFromTillReport As Integer = 0

    Private theLabel_i As String = ""
    Private DotEntered_i As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' Set only after InitializeComponent, so txt and txtAddCustomer refer to the control
        ' instances it builds rather than Nothing.
        txt = t_address1_delivery
        txtAddCustomer = t_no
    End Sub

    ''' <summary>
    ''' Tells the debugger to step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose (disposing True), not on
            ' finalizer cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base Form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
