' Holds a name, contact and email as text behind the properties Name, Contact and Email. Each
' stores and returns its value unchanged, and a new instance returns Nothing from all three.
Namespace DTO.Reservations
Public Class reservationPanelHomeDTO

#Region "Fields"
    Private t_name As String
    Private t_contact As String
    Private t_email As String
#End Region

#Region "Constructors"
    Public Sub New()

    End Sub

    Public Sub New(ByVal isProcessed As Integer)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Unlike most of the other reservation classes, these property names have no Property suffix,
    ''' so code that reads both kinds must use Name here and t_nameProperty there.
    ''' </summary>
    Public Property Name() As String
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
#End Region

End Class
End Namespace
