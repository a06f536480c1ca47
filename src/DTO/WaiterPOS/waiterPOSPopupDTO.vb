Namespace DTO.WaiterPOS
''' <summary>
''' Pairs an ID with an item, an item extra, and a type given both as a number and as description
''' text.
''' </summary>
Public Class waiterPOSPopupDTO

#Region "Fields"
    Private ID As Integer
    Private t_itemExtra As String
    Private t_item As String
    Private t_typeDescription As String
    ''' <summary>
    ''' t_type and t_typeDescription are stored separately and never kept in step here, so setting
    ''' one leaves the other as it was; a caller that changes the type must set both.
    ''' </summary>
    Private t_type As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' The ID field defaults to 0 until set, so a row that was never filled reads as ID 0 rather
    ''' than failing.
    ''' </summary>
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property t_itemExtraProperty() As String
        Get
            Return t_itemExtra
        End Get
        Set(ByVal Value As String)
            t_itemExtra = Value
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
    Public Property t_typeDescriptionProperty() As String
        Get
            Return t_typeDescription
        End Get
        Set(ByVal Value As String)
            t_typeDescription = Value
        End Set
    End Property
    Public Property t_typeProperty() As Integer
        Get
            Return t_type
        End Get
        Set(ByVal Value As Integer)
            t_type = Value
        End Set
    End Property
#End Region
End Class
End Namespace
