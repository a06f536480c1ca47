' Holds one reservation entirely as text, including starting time, duration, covers and date, so
' every value is kept exactly as given with no parsing or checks. Each field has one property that
' stores and returns it unchanged. Most public names simply drop the t_ prefix, but Customer maps
' to t_name and Booking_Date maps to t_date. A new instance returns Nothing from every property.
Namespace DTO.Reservations
Public Class reservationReportDTO

#Region "Fields"
    Private t_table As String
    Private t_notes As String
    ''' <summary>
    ''' t_starting and t_duration are Strings here, whereas reservationPanelDTO keeps t_starting as
    ''' an Integer and reservationDTO keeps t_duration as a Double, so moving values between these
    ''' classes needs conversion.
    ''' </summary>
    Private t_starting As String
    Private t_duration As String
    Private t_name As String
    Private t_contact As String
    Private t_email As String
    Private t_covers As String
    Private t_staff As String
    Private t_date As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field as Nothing, and values are then set through the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As Integer)

    End Sub
#End Region

#Region "Properties"

    Public Property Staff() As String
        Get
            Return t_staff
        End Get
        Set(ByVal Value As String)
            t_staff = Value
        End Set
    End Property
    Public Property Table() As String
        Get
            Return t_table
        End Get
        Set(ByVal Value As String)
            t_table = Value
        End Set
    End Property
    ''' <summary>
    ''' This date is plain text, unlike the Date in reservationDTO's t_dateProperty, so it is never
    ''' validated as a date.
    ''' </summary>
    Public Property Booking_Date() As String
        Get
            Return t_date
        End Get
        Set(ByVal Value As String)
            t_date = Value
        End Set
    End Property
    Public Property Starting() As String
        Get
            Return t_starting
        End Get
        Set(ByVal Value As String)
            t_starting = Value
        End Set
    End Property
    Public Property Duration() As String
        Get
            Return t_duration
        End Get
        Set(ByVal Value As String)
            t_duration = Value
        End Set
    End Property
    ''' <summary>
    ''' Customer is the public name for the t_name field. No property here is called Name.
    ''' </summary>
    Public Property Customer() As String
        Get
            Return t_name
        End Get
        Set(ByVal Value As String)
            t_name = Value
        End Set
    End Property
    Public Property Contact() As String
        Get
            Return t_contact
        End Get
        Set(ByVal Value As String)
            t_contact = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return t_email
        End Get
        Set(ByVal Value As String)
            t_email = Value
        End Set
    End Property
    Public Property Covers() As String
        Get
            Return t_covers
        End Get
        Set(ByVal Value As String)
            t_covers = Value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return t_notes
        End Get
        Set(ByVal Value As String)
            t_notes = Value
        End Set
    End Property
#End Region

End Class
End Namespace
