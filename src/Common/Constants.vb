Imports JALRATIX.DTO.SimplyTouchForTakeaway

Namespace Common
''' <summary>
''' Settings and session state shared by the whole program. Startup (frmMain SetSettings, the
''' registry and the DAOs) overwrites these start values.
''' </summary>
Public Module Constants

    Public dbConnectionString As String = ""
    Public serverIP As String = ""
    Public isServer As Integer = 0
    Public softwareName As String = "Simply POS by Elrodex Front Office"
    ''' <summary>
    ''' A culture name for New CultureInfo(defaultCulture, False). frmMain_Load sets it from the
    ''' thread culture; en-AU is also its fallback there.
    ''' </summary>
    Public defaultCulture As String = "en-AU"
    Public screenSize As Integer = 0
    Public cartHeight As Integer = 0

    Public invoiceDTO As New invoiceDTO
    Public optionsDTO As New optionsDTO
    Public happyHour As New List(Of happyHourDTO)

    Public restType As Integer = 0
    Public isAdmin As Integer = 0
    Public isShiftManager As Integer = 0
    Public isLoggedIn As Integer = 0
    Public isExpired As Integer = 0
    Public isTrial As Integer = 0
    Public isHoliday As Integer = 0
    Public isCarWash As Integer = 0
    Public isDeliveryEnabled As Integer = 0
    Public iTakeOut As Integer = 0
    Public reportPassword As String = ""

    ''' <summary>
    ''' The last payment saved by insertPayment, to spot the same payment entered twice.
    ''' </summary>
    Public lastOrderID As Integer = 0
    Public lastTotal As Double = 0

    ''' <summary>
    ''' One label and one display flag per printer slot: 0 main, 1 bar, 2 pizza, 3 to 7 printers
    ''' A to E (the registry values printer1 to printer3 and printerA to printerE, first written
    ''' empty). A flag of 0 means the slot prints on paper; other values mark a kitchen display.
    ''' </summary>
    Public printerNames As List(Of String) = Enumerable.Repeat("", 8).ToList()
    Public isPrinterDisplay As List(Of Integer) = Enumerable.Repeat(0, 8).ToList()

    ''' <summary>
    ''' Shop-wide wording and print settings. A class with Shared members, so it can be read as
    ''' Constants.otherSettings.x and imported by name (frmFloorMap.TableSelectedAndLoad.vb).
    ''' </summary>
    Public Class otherSettings
        Private Shared t_font As Integer = 12
        Private Shared t_orderOrTakeaway As Integer = 0
        Private Shared t_page_1 As String = ""
        Private Shared t_page_2 As String = ""
        Private Shared t_page_3 As String = ""
        Private Shared t_page_4 As String = ""
        Private Shared t_inside As String = "Inside"
        Private Shared t_outside As String = "Outside"
        Private Shared t_upstairs As String = "Upstairs"
        Private Shared t_downstairs As String = "Downstairs"

        ''' <summary>
        ''' The receipt font size; doPrint enlarges text by t_font - 12 points.
        ''' </summary>
        Public Shared Property t_fontProperty() As Integer
            Get
                Return t_font
            End Get
            Set(ByVal Value As Integer)
                t_font = Value
            End Set
        End Property
        ''' <summary>
        ''' 0 prints "ORDER NO" where the order notes say "TAKEAWAY".
        ''' </summary>
        Public Shared Property t_orderOrTakeawayProperty() As Integer
            Get
                Return t_orderOrTakeaway
            End Get
            Set(ByVal Value As Integer)
                t_orderOrTakeaway = Value
            End Set
        End Property
        Public Shared Property t_page_1Property() As String
            Get
                Return t_page_1
            End Get
            Set(ByVal Value As String)
                t_page_1 = Value
            End Set
        End Property
        Public Shared Property t_page_2Property() As String
            Get
                Return t_page_2
            End Get
            Set(ByVal Value As String)
                t_page_2 = Value
            End Set
        End Property
        Public Shared Property t_page_3Property() As String
            Get
                Return t_page_3
            End Get
            Set(ByVal Value As String)
                t_page_3 = Value
            End Set
        End Property
        Public Shared Property t_page_4Property() As String
            Get
                Return t_page_4
            End Get
            Set(ByVal Value As String)
                t_page_4 = Value
            End Set
        End Property
        Public Shared Property t_insideProperty() As String
            Get
                Return t_inside
            End Get
            Set(ByVal Value As String)
                t_inside = Value
            End Set
        End Property
        Public Shared Property t_outsideProperty() As String
            Get
                Return t_outside
            End Get
            Set(ByVal Value As String)
                t_outside = Value
            End Set
        End Property
        Public Shared Property t_upstairsProperty() As String
            Get
                Return t_upstairs
            End Get
            Set(ByVal Value As String)
                t_upstairs = Value
            End Set
        End Property
        Public Shared Property t_downstairsProperty() As String
            Get
                Return t_downstairs
            End Get
            Set(ByVal Value As String)
                t_downstairs = Value
            End Set
        End Property
    End Class

End Module
End Namespace
