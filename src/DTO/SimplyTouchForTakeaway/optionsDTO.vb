Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds one set of option values as plain storage: each property below reads and writes its own
''' field directly, with no checks, conversions or defaults beyond the language's, so a caller gets
''' back exactly what it set.
''' </summary>
Public Class optionsDTO

#Region "Fields"
    ''' <summary>
    ''' Integer fields start at 0 until a caller sets them, so an options object that was never
    ''' filled reads as all zeros rather than failing.
    ''' </summary>
    Private alwaysPrint As Integer
    Private customerDisplay As Integer
    Private isPCEftpos As Integer
    Private isTyro As Integer
    Private outOfStockReminder As Integer
    Private reLogout As Integer
    Private staffDiscountNote As Integer
    Private stockReminder As Integer
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string; VB's = operator treats Nothing and
    ''' "" as equal, but calling a String method such as Trim on an unset value throws a
    ''' NullReferenceException.
    ''' </summary>
    Private T_cashDrawer As String
    Private t_printerA As String
    Private t_printerB As String
    Private t_printerC As String
    Private t_printerD As String
    Private t_printerE As String
    Private T_printerName As String
    Private T_sentToPrinterBar As String
    Private T_sentToPrinterPizza As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' The setter accepts any Integer, negative ones included; nothing here limits the value to a
    ''' range, so any meaning given to particular numbers rests on the code that reads it.
    ''' </summary>
    Public Property alwaysPrintProperty() As Integer
        Get
            Return alwaysPrint
        End Get
        Set(ByVal Value As Integer)
            alwaysPrint = Value
        End Set
    End Property
    Public Property customerDisplayProperty() As Integer
        Get
            Return customerDisplay
        End Get
        Set(ByVal Value As Integer)
            customerDisplay = Value
        End Set
    End Property
    Public Property isPCEftposProperty() As Integer
        Get
            Return isPCEftpos
        End Get
        Set(ByVal Value As Integer)
            isPCEftpos = Value
        End Set
    End Property
    Public Property isTyroProperty() As Integer
        Get
            Return isTyro
        End Get
        Set(ByVal Value As Integer)
            isTyro = Value
        End Set
    End Property
    Public Property outOfStockReminderProperty() As Integer
        Get
            Return outOfStockReminder
        End Get
        Set(ByVal Value As Integer)
            outOfStockReminder = Value
        End Set
    End Property
    Public Property reLogoutProperty() As Integer
        Get
            Return reLogout
        End Get
        Set(ByVal Value As Integer)
            reLogout = Value
        End Set
    End Property
    Public Property staffDiscountNoteProperty() As Integer
        Get
            Return staffDiscountNote
        End Get
        Set(ByVal Value As Integer)
            staffDiscountNote = Value
        End Set
    End Property
    Public Property stockReminderProperty() As Integer
        Get
            Return stockReminder
        End Get
        Set(ByVal Value As Integer)
            stockReminder = Value
        End Set
    End Property
    ''' <summary>
    ''' The String properties keep whatever text they are given, including Nothing and text with
    ''' surrounding spaces; no trimming, lookup or check that the named device exists happens here.
    ''' </summary>
    Public Property T_cashDrawerProperty() As String
        Get
            Return T_cashDrawer
        End Get
        Set(ByVal Value As String)
            T_cashDrawer = Value
        End Set
    End Property
    ''' <summary>
    ''' The five t_printerA to t_printerE properties are independent of one another: setting one
    ''' leaves the others unchanged, and this class gives none of them a fallback to T_printerName
    ''' when it is empty.
    ''' </summary>
    Public Property t_printerAProperty() As String
        Get
            Return t_printerA
        End Get
        Set(ByVal Value As String)
            t_printerA = Value
        End Set
    End Property
    Public Property t_printerBProperty() As String
        Get
            Return t_printerB
        End Get
        Set(ByVal Value As String)
            t_printerB = Value
        End Set
    End Property
    Public Property t_printerCProperty() As String
        Get
            Return t_printerC
        End Get
        Set(ByVal Value As String)
            t_printerC = Value
        End Set
    End Property
    Public Property t_printerDProperty() As String
        Get
            Return t_printerD
        End Get
        Set(ByVal Value As String)
            t_printerD = Value
        End Set
    End Property
    Public Property t_printerEProperty() As String
        Get
            Return t_printerE
        End Get
        Set(ByVal Value As String)
            t_printerE = Value
        End Set
    End Property
    Public Property T_printerNameProperty() As String
        Get
            Return T_printerName
        End Get
        Set(ByVal Value As String)
            T_printerName = Value
        End Set
    End Property
    Public Property T_sentToPrinterBarProperty() As String
        Get
            Return T_sentToPrinterBar
        End Get
        Set(ByVal Value As String)
            T_sentToPrinterBar = Value
        End Set
    End Property
    Public Property T_sentToPrinterPizzaProperty() As String
        Get
            Return T_sentToPrinterPizza
        End Get
        Set(ByVal Value As String)
            T_sentToPrinterPizza = Value
        End Set
    End Property
#End Region
End Class
End Namespace
