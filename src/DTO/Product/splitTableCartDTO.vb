Namespace DTO.Product
''' <summary>
''' Holds one cart line with a position, name, quantity, amount text and order-item key; the
''' properties only store values, so no total is derived from quantity and amount.
''' </summary>
Public Class splitTableCartDTO

#Region "Fields"
    ''' <summary>
    ''' t_index is not checked against anything, so duplicate or negative positions are stored as
    ''' given.
    ''' </summary>
    Private t_index As Integer
    Private t_product As String
    ''' <summary>
    ''' t_qana is a Double and allows quantities such as 0.5, while t_amtaIncGST is text and must be
    ''' parsed before any arithmetic, for example "12.50" to 12.5.
    ''' </summary>
    Private t_qana As Double
    Private t_amtaIncGST As String
    Private t_orderItemID As Integer
#End Region

#Region "Properties"
    Public Property t_indexProperty() As Integer
        Get
            Return t_index
        End Get
        Set(ByVal Value As Integer)
            t_index = Value
        End Set
    End Property
    Public Property t_productProperty() As String
        Get
            Return t_product
        End Get
        Set(ByVal Value As String)
            t_product = Value
        End Set
    End Property
    Public Property t_qanaProperty() As Double
        Get
            Return t_qana
        End Get
        Set(ByVal Value As Double)
            t_qana = Value
        End Set
    End Property
    Public Property t_amtaIncGSTProperty() As String
        Get
            Return t_amtaIncGST
        End Get
        Set(ByVal Value As String)
            t_amtaIncGST = Value
        End Set
    End Property
    Public Property t_orderItemIDProperty() As Integer
        Get
            Return t_orderItemID
        End Get
        Set(ByVal Value As Integer)
            t_orderItemID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
