Namespace DTO.Order
''' <summary>
''' Combines a row ID and kitchen number with the order fields. It keeps both a Date (dateNow) and a
''' text date (dateSent), and nothing here keeps the two consistent.
''' </summary>
Public Class kitchenDisplayGetDTO

#Region "Fields"
    ''' <summary>
    ''' Reads Date.MinValue until set.
    ''' </summary>
    Private dateNow As Date
    Private dateSent As String
    ''' <summary>
    ''' The row ID, an Integer, is separate from the String orderID.
    ''' </summary>
    Private ID As Integer
    ''' <summary>
    ''' kitchenNumber reads 0 when never assigned.
    ''' </summary>
    Private kitchenNumber As Integer
    ''' <summary>
    ''' A String here but an Integer in kitchenDisplayDTO, so copying between them needs a
    ''' conversion. For example, "42" converts to 42, but non-numeric text fails to convert.
    ''' </summary>
    Private orderID As String
    ''' <summary>
    ''' Items, staff and table are Strings kept as given.
    ''' </summary>
    Private orderItems As String
    Private staffName As String
    Private tableName As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' The accessors return or store fields unchanged, with no validation.
    ''' </summary>
    Public Property dateNowProperty() As Date
        Get
            Return dateNow
        End Get
        Set(ByVal Value As Date)
            dateNow = Value
        End Set
    End Property
    Public Property dateSentProperty() As String
        Get
            Return dateSent
        End Get
        Set(ByVal Value As String)
            dateSent = Value
        End Set
    End Property
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property kitchenNumberProperty() As Integer
        Get
            Return kitchenNumber
        End Get
        Set(ByVal Value As Integer)
            kitchenNumber = Value
        End Set
    End Property
    Public Property orderIDProperty() As String
        Get
            Return orderID
        End Get
        Set(ByVal Value As String)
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
