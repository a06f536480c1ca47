' Holds one reservation's contact details: an Integer reservationID and text name, contact, email
' and covers, each read and written through its own property with no checks. A new instance has
' reservationID 0 and every String as Nothing.
Namespace DTO.Reservations
Public Class reservationContactDTO

#Region "Fields"
Private reservationID As Integer
Private t_name As String
Private t_contact As String
Private t_email As String
''' <summary>
''' Covers are held as text, so a non-numeric value is stored without complaint.
''' </summary>
Private t_covers As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves reservationID at 0 and the strings as Nothing, and values are then set through the
    ''' properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As Integer)

    End Sub
#End Region

#Region "Properties"
    Public Property reservationIDProperty() As Integer
        Get
            Return reservationID
        End Get
        Set(ByVal Value As Integer)
            reservationID = Value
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
    Public Property t_contactProperty() As String
        Get
            Return t_contact
        End Get
        Set(ByVal Value As String)
            t_contact = Value
        End Set
    End Property
    Public Property t_emailProperty() As String
        Get
            Return t_email
        End Get
        Set(ByVal Value As String)
            t_email = Value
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
#End Region

End Class
End Namespace
