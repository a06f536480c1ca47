Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds a day, a from and until pair and an active marker as Integers; nothing checks that t_from
''' is below t_until, so t_from 10 with t_until 5 is stored as given and its meaning is left to
''' readers.
''' </summary>
Public Class happyHourDTO

#Region "Fields"
    Private t_day As Integer
    Private t_from As Integer
    Private t_until As Integer
    ''' <summary>
    ''' t_active is an Integer, not a Boolean, so any value other than 0 or 1 is accepted too.
    ''' </summary>
    Private t_active As Integer
#End Region

#Region "Properties"
    Public Property t_dayProperty() As Integer
        Get
            Return t_day
        End Get
        Set(ByVal Value As Integer)
            t_day = Value
        End Set
    End Property
    Public Property t_fromProperty() As Integer
        Get
            Return t_from
        End Get
        Set(ByVal Value As Integer)
            t_from = Value
        End Set
    End Property
    Public Property t_untilProperty() As Integer
        Get
            Return t_until
        End Get
        Set(ByVal Value As Integer)
            t_until = Value
        End Set
    End Property
    Public Property t_activeProperty() As Integer
        Get
            Return t_active
        End Get
        Set(ByVal Value As Integer)
            t_active = Value
        End Set
    End Property
#End Region
End Class
End Namespace
