Namespace DTO.Product
''' <summary>
''' Holds three values with no validation or derived state; each property only reads or writes its
''' own private field, so a new instance has Nothing strings and a zero cost until set.
''' </summary>
Public Class customProducts

#Region "Fields"
    ''' <summary>
    ''' productID is a String here, unlike the Integer t_productID of productDTO, so copying an ID
    ''' between the two needs a conversion that fails on non-numeric text.
    ''' </summary>
    Private productID As String
    Private t_itemCost As Double
    Private t_item As String
#End Region

#Region "Properties"
    Public Property productIDProperty() As String
        Get
            Return productID
        End Get
        Set(ByVal Value As String)
            productID = Value
        End Set
    End Property
    Public Property t_itemCostProperty() As Double
        Get
            Return t_itemCost
        End Get
        Set(ByVal Value As Double)
            t_itemCost = Value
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
#End Region
End Class
End Namespace
