Namespace DTO.Product
''' <summary>
''' Holds one promotion row with no checks, so callers must handle an unset t_date, which reads as
''' Date.MinValue (1 January 0001), and a t_every of 0 or below.
''' </summary>
Public Class promotionDTO

#Region "Fields"
    Private ID As Integer
    Private t_category As String
    ''' <summary>
    ''' Date also carries a time part, so two values on the same day compare unequal when their
    ''' times differ.
    ''' </summary>
    Private t_date As Date
    Private t_every As Integer
    Private t_show As Integer
#End Region

#Region "Properties"
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property t_categoryProperty() As String
        Get
            Return t_category
        End Get
        Set(ByVal Value As String)
            t_category = Value
        End Set
    End Property
    Public Property t_dateProperty() As Date
        Get
            Return t_date
        End Get
        Set(ByVal Value As Date)
            t_date = Value
        End Set
    End Property
    Public Property t_everyProperty() As Integer
        Get
            Return t_every
        End Get
        Set(ByVal Value As Integer)
            t_every = Value
        End Set
    End Property
    Public Property t_showProperty() As Integer
        Get
            Return t_show
        End Get
        Set(ByVal Value As Integer)
            t_show = Value
        End Set
    End Property
#End Region
End Class
End Namespace
