Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds one offer's isEnabled, expiry, message and value, all stored as given with no checks, so
''' isEnabled may hold any Integer, not only 0 or 1.
''' </summary>
Public Class docketOffersDTO

#Region "Fields"
    Private isEnabled As Integer
    ''' <summary>
    ''' t_expiry is an Integer, not a Date, so whatever unit it counts in is set by the code that
    ''' writes and reads it.
    ''' </summary>
    Private t_expiry As Integer
    Private t_message As String
    Private t_value As Double
#End Region

#Region "Properties"
    Public Property isEnabledProperty() As Integer
        Get
            Return isEnabled
        End Get
        Set(ByVal Value As Integer)
            isEnabled = Value
        End Set
    End Property
    Public Property t_expiryProperty() As Integer
        Get
            Return t_expiry
        End Get
        Set(ByVal Value As Integer)
            t_expiry = Value
        End Set
    End Property
    Public Property t_messageProperty() As String
        Get
            Return t_message
        End Get
        Set(ByVal Value As String)
            t_message = Value
        End Set
    End Property
    Public Property t_valueProperty() As Double
        Get
            Return t_value
        End Get
        Set(ByVal Value As Double)
            t_value = Value
        End Set
    End Property
#End Region
End Class
End Namespace
