Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds a level, a style and an X, Y position, all Integers starting at 0; no property clamps or
''' validates, so negative coordinates are kept as given.
''' </summary>
Public Class floorMapDTO

#Region "Fields"
    Private t_level As Integer
    Private t_style As Integer
    ''' <summary>
    ''' theX and theY are set separately, so moving a position needs both setters, and a read
    ''' between the two calls sees a mixed position.
    ''' </summary>
    Private theX As Integer
    Private theY As Integer
#End Region

#Region "Properties"
    Public Property t_levelProperty() As Integer
        Get
            Return t_level
        End Get
        Set(ByVal Value As Integer)
            t_level = Value
        End Set
    End Property
    Public Property t_styleProperty() As Integer
        Get
            Return t_style
        End Get
        Set(ByVal Value As Integer)
            t_style = Value
        End Set
    End Property
    Public Property theXProperty() As Integer
        Get
            Return theX
        End Get
        Set(ByVal Value As Integer)
            theX = Value
        End Set
    End Property
    Public Property theYProperty() As Integer
        Get
            Return theY
        End Get
        Set(ByVal Value As Integer)
            theY = Value
        End Set
    End Property
#End Region
End Class
End Namespace
