Namespace DTO.Product
''' <summary>
''' Holds five values stored as assigned, with cost kept as text and colour and show kept as
''' Integers.
''' </summary>
Public Class appendDTO

#Region "Fields"
    Private ID As Integer
    ''' <summary>
    ''' This is an Integer, not a Color; 0 is the default and can also be stored.
    ''' </summary>
    Private t_color As Integer
    ''' <summary>
    ''' t_cost is a String, so a value such as "1.50" must be converted before any price arithmetic.
    ''' </summary>
    Private t_cost As String
    Private t_item As String
    ''' <summary>
    ''' This is an Integer rather than a Boolean: any value can be stored, and this class treats
    ''' none as special.
    ''' </summary>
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
    Public Property t_colorProperty() As Integer
        Get
            Return t_color
        End Get
        Set(ByVal Value As Integer)
            t_color = Value
        End Set
    End Property
    Public Property t_costProperty() As String
        Get
            Return t_cost
        End Get
        Set(ByVal Value As String)
            t_cost = Value
        End Set
    End Property
    Public Property t_itemProperty() As String
        Get
            Return t_item
        End Get
        Set(ByVal Value As String)
            t_item = Value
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
