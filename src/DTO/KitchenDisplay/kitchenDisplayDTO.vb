Namespace DTO.KitchenDisplay
''' <summary>
''' Carries one order's display data. The order ID is an Integer, while the date, items, staff name
''' and table name are plain Strings stored as given.
''' </summary>
Public Class kitchenDisplayDTO

#Region "Fields"
    ''' <summary>
    ''' Text rather than a Date, so no parsing or formatting is applied when it is set or read.
    ''' </summary>
    Private dateSent As String
    Private orderID As Integer
    ''' <summary>
    ''' All items sit in one String, and nothing here splits them into lines.
    ''' </summary>
    Private orderItems As String
    Private staffName As String
    Private tableName As String
#End Region

#Region "Properties"
    Public Property dateSentProperty() As String
        Get
            Return dateSent
        End Get
        Set(ByVal Value As String)
            dateSent = Value
        End Set
    End Property
    Public Property orderIDProperty() As Integer
        Get
            Return orderID
        End Get
        Set(ByVal Value As Integer)
            orderID = Value
        End Set
    End Property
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
