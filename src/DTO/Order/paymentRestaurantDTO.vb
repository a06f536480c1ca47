Namespace DTO.Order
''' <summary>
''' Holds four independent values, and no property computes another from the rest.
''' </summary>
Public Class paymentRestaurantDTO

#Region "Fields"
    ''' <summary>
    ''' OrderID defaults to 0, which the class does not distinguish from an assigned 0.
    ''' </summary>
    Private OrderID As Integer
    ''' <summary>
    ''' This is stored, not derived: for an orderTotal of 50 with 20 paid, the caller must set 30
    ''' here, because nothing in this class subtracts.
    ''' </summary>
    Private OrderRemaining As Double
    Private orderTotal As Double
    ''' <summary>
    ''' Returns Nothing until a table name is assigned.
    ''' </summary>
    Private TableName As String
#End Region

#Region "Properties"
    Public Property OrderIDProperty() As Integer
        Get
            Return OrderID
        End Get
        Set(ByVal Value As Integer)
            OrderID = Value
        End Set
    End Property
    Public Property OrderRemainingProperty() As Double
        Get
            Return OrderRemaining
        End Get
        Set(ByVal Value As Double)
            OrderRemaining = Value
        End Set
    End Property
    Public Property orderTotalProperty() As Double
        Get
            Return orderTotal
        End Get
        Set(ByVal Value As Double)
            orderTotal = Value
        End Set
    End Property
    Public Property TableNameProperty() As String
        Get
            Return TableName
        End Get
        Set(ByVal Value As String)
            TableName = Value
        End Set
    End Property
#End Region
End Class
End Namespace
