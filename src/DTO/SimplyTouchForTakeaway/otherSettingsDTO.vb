Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Plain storage for a mix of settings: the Integer properties and the four page strings each map
''' straight to their own field, with no validation on set.
''' </summary>
Public Class otherSettingsDTO

#Region "Fields"
    Private t_font As Integer
    Private t_orderOrTakeaway As Integer
    ''' <summary>
    ''' t_page_1 to t_page_4 are four separate strings rather than an array, so code that walks the
    ''' pages has to name each property; each starts as Nothing until set.
    ''' </summary>
    Private t_page_1 As String
    Private t_page_2 As String
    Private t_page_3 As String
    Private t_page_4 As String
    Private t_restType As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' Setting t_fontProperty stores the number only; nothing here turns it into a font or checks
    ''' that it is a usable size.
    ''' </summary>
    Public Property t_fontProperty() As Integer
        Get
            Return t_font
        End Get
        Set(ByVal Value As Integer)
            t_font = Value
        End Set
    End Property
    Public Property t_orderOrTakeawayProperty() As Integer
        Get
            Return t_orderOrTakeaway
        End Get
        Set(ByVal Value As Integer)
            t_orderOrTakeaway = Value
        End Set
    End Property
    Public Property t_page_1Property() As String
        Get
            Return t_page_1
        End Get
        Set(ByVal Value As String)
            t_page_1 = Value
        End Set
    End Property
    Public Property t_page_2Property() As String
        Get
            Return t_page_2
        End Get
        Set(ByVal Value As String)
            t_page_2 = Value
        End Set
    End Property
    Public Property t_page_3Property() As String
        Get
            Return t_page_3
        End Get
        Set(ByVal Value As String)
            t_page_3 = Value
        End Set
    End Property
    Public Property t_page_4Property() As String
        Get
            Return t_page_4
        End Get
        Set(ByVal Value As String)
            t_page_4 = Value
        End Set
    End Property
    Public Property t_restTypeProperty() As Integer
        Get
            Return t_restType
        End Get
        Set(ByVal Value As Integer)
            t_restType = Value
        End Set
    End Property
#End Region
End Class
End Namespace
