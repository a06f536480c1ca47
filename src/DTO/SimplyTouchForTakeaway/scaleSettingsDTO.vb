Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds a port name and a baud rate as plain fields; t_baudRateProperty takes any Integer,
''' including 0 or negative values, and t_portProperty keeps the text as given, so whoever opens the
''' port must check them.
''' </summary>
Public Class scaleSettingsDTO

#Region "Fields"
    Private isActive As Integer
    Private t_port As String
    Private t_baudRate As Integer
#End Region

#Region "Properties"
    Public Property isActiveProperty() As Integer
        Get
            Return isActive
        End Get
        Set(ByVal Value As Integer)
            isActive = Value
        End Set
    End Property
    Public Property t_portProperty() As String
        Get
            Return t_port
        End Get
        Set(ByVal Value As String)
            t_port = Value
        End Set
    End Property
    Public Property t_baudRateProperty() As Integer
        Get
            Return t_baudRate
        End Get
        Set(ByVal Value As Integer)
            t_baudRate = Value
        End Set
    End Property
#End Region
End Class
End Namespace
