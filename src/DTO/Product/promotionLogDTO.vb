Namespace DTO.Product
''' <summary>
''' Links a customer ID and a promotion ID with an item name; both IDs default to 0, and nothing
''' here checks them against any other data.
''' </summary>
Public Class promotionLogDTO

#Region "Fields"
    Private t_customerID As Integer
    ''' <summary>
    ''' t_item is free text, so the same item spelled two ways is kept as two different values.
    ''' </summary>
    Private t_item As String
    Private t_promotionID As Integer
#End Region

#Region "Properties"
    Public Property t_customerIDProperty() As Integer
        Get
            Return t_customerID
        End Get
        Set(ByVal Value As Integer)
            t_customerID = Value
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
    Public Property t_promotionIDProperty() As Integer
        Get
            Return t_promotionID
        End Get
        Set(ByVal Value As Integer)
            t_promotionID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
