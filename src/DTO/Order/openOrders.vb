Namespace DTO.Order
''' <summary>
''' Holds two order IDs, OrderID as a String and theOrderID as an Integer, along with table name,
''' print state and a minute count. The setters copy values as given, so nothing keeps the two IDs
''' in agreement.
''' </summary>
Public Class openOrders

#Region "Fields"
    ''' <summary>
    ''' Integer print state, 0 by default.
    ''' </summary>
    Private isPrinted As Integer
    ''' <summary>
    ''' A stored Integer, not computed from any date here; it stays 0 unless a caller sets it.
    ''' </summary>
    Private MinuteDifference As Integer
    Private OrderID As String
    Private TableName As String
    Private theOrderID As Integer
#End Region

#Region "Properties"
    Public Property isPrintedProperty() As Integer
        Get
            Return isPrinted
        End Get
        Set(ByVal Value As Integer)
            isPrinted = Value
        End Set
    End Property
    Public Property MinuteDifferenceProperty() As Integer
        Get
            Return MinuteDifference
        End Get
        Set(ByVal Value As Integer)
            MinuteDifference = Value
        End Set
    End Property
    Public Property OrderIDProperty() As String
        Get
            Return OrderID
        End Get
        Set(ByVal Value As String)
            OrderID = Value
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
    Public Property theOrderIDProperty() As Integer
        Get
            Return theOrderID
        End Get
        Set(ByVal Value As Integer)
            theOrderID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
