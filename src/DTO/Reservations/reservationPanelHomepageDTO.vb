' Holds the values for one reservation entry: table, time, covers, name and notes as text, plus
' the Integers t_starting, t_end, t_isdue, t_bookingID and t_isArrived. Each field has one
' property that stores and returns the value unchanged. t_starting and t_end are not checked
' against each other, and the two status fields accept any Integer. The layout matches
' reservationPanelDTO, except that t_notes takes the place of that class's t_phone.
Namespace DTO.Reservations
Public Class reservationPanelHomepageDTO

#Region "Fields"
    Private t_table As String
    Private t_time As String
    Private t_covers As String
    Private t_name As String
    ''' <summary>
    ''' t_notes is the one member this class has that reservationPanelDTO lacks. It is stored as
    ''' given, with no length limit here.
    ''' </summary>
    Private t_notes As String
    ''' <summary>
    ''' No ordering is enforced. For example, a start of 30 and an end of 15 are both kept
    ''' unchanged.
    ''' </summary>
    Private t_starting As Integer
    Private t_end As Integer
    ''' <summary>
    ''' These are Integers rather than Booleans, so any value, not just 0 or 1, is stored as given.
    ''' </summary>
    Private t_isdue As Integer
    Private t_bookingID As Integer
    Private t_isArrived As Integer
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every String as Nothing and every Integer as 0, and values are then set through the
    ''' properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As Integer)

    End Sub
#End Region

#Region "Properties"
    Public Property t_tableProperty() As String
        Get
            Return t_table
        End Get
        Set(ByVal Value As String)
            t_table = Value
        End Set
    End Property
    Public Property t_timeProperty() As String
        Get
            Return t_time
        End Get
        Set(ByVal Value As String)
            t_time = Value
        End Set
    End Property
    Public Property t_coversProperty() As String
        Get
            Return t_covers
        End Get
        Set(ByVal Value As String)
            t_covers = Value
        End Set
    End Property
    Public Property t_nameProperty() As String
        Get
            Return t_name
        End Get
        Set(ByVal Value As String)
            t_name = Value
        End Set
    End Property
    Public Property t_notesProperty() As String
        Get
            Return t_notes
        End Get
        Set(ByVal Value As String)
            t_notes = Value
        End Set
    End Property
    Public Property t_endProperty() As Integer
        Get
            Return t_end
        End Get
        Set(ByVal Value As Integer)
            t_end = Value
        End Set
    End Property
    Public Property t_startingProperty() As Integer
        Get
            Return t_starting
        End Get
        Set(ByVal Value As Integer)
            t_starting = Value
        End Set
    End Property
    Public Property t_isdueProperty() As Integer
        Get
            Return t_isdue
        End Get
        Set(ByVal Value As Integer)
            t_isdue = Value
        End Set
    End Property
    Public Property t_bookingIDProperty() As Integer
        Get
            Return t_bookingID
        End Get
        Set(ByVal Value As Integer)
            t_bookingID = Value
        End Set
    End Property
    Public Property t_isArrivedProperty() As Integer
        Get
            Return t_isArrived
        End Get
        Set(ByVal Value As Integer)
            t_isArrived = Value
        End Set
    End Property
#End Region

End Class
End Namespace
