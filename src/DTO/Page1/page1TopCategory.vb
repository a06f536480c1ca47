Namespace DTO.Page1
''' <summary>
''' Holds a category name, an Integer quantity and a sales value held as text.
''' </summary>
Public Class page1TopCategory

#Region "Fields"
    Private t_category As String
    ''' <summary>
    ''' t_qty is an Integer, so fractional quantities cannot be stored here.
    ''' </summary>
    Private t_qty As Integer
    ''' <summary>
    ''' Because t_sales is a String, sorting these objects by it compares text, which places "100"
    ''' before "20".
    ''' </summary>
    Private t_sales As String
#End Region

#Region "Properties"
    Public Property t_categoryProperty() As String
        Get
            Return t_category
        End Get
        Set(ByVal Value As String)
            t_category = Value
        End Set
    End Property
    Public Property t_qtyProperty() As Integer
        Get
            Return t_qty
        End Get
        Set(ByVal Value As Integer)
            t_qty = Value
        End Set
    End Property
    Public Property t_salesProperty() As String
        Get
            Return t_sales
        End Get
        Set(ByVal Value As String)
            t_sales = Value
        End Set
    End Property
#End Region
End Class
End Namespace
