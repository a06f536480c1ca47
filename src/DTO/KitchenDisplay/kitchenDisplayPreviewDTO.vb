Namespace DTO.KitchenDisplay
''' <summary>
''' Unlike kitchenDisplayDTO, this class holds a Date rather than a date string, adds an Integer
''' t_monitor and has no order ID.
''' </summary>
Public Class kitchenDisplayPreviewDTO

#Region "Fields"
    ''' <summary>
    ''' Reads Date.MinValue until a caller sets it; the class does not fill in the current time.
    ''' </summary>
    Private dateNow As Date
    Private orderItems As String
    Private staffName As String
    ''' <summary>
    ''' An Integer that reads 0 when unset, with no range check.
    ''' </summary>
    Private t_monitor As Integer
    Private tableName As String
#End Region

#Region "Properties"
    Public Property dateNowProperty() As Date
        Get
            Return dateNow
        End Get
        Set(ByVal Value As Date)
            dateNow = Value
        End Set
    End Property
    ''' <summary>
    ''' Items, staff and table are Strings returned exactly as stored.
    ''' </summary>
    Public Property orderItemsProperty() As String
        Get
            Return orderItems
        End Get
        Set(ByVal Value As String)
            orderItems = Value
        End Set
    End Property
    Public Property staffNameProperty() As String
        Get
            Return staffName
        End Get
        Set(ByVal Value As String)
            staffName = Value
        End Set
    End Property
    Public Property t_monitorProperty() As Integer
        Get
            Return t_monitor
        End Get
        Set(ByVal Value As Integer)
            t_monitor = Value
        End Set
    End Property
    Public Property tableNameProperty() As String
        Get
            Return tableName
        End Get
        Set(ByVal Value As String)
            tableName = Value
        End Set
    End Property
#End Region
End Class
End Namespace
