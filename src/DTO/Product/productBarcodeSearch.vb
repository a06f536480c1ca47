Namespace DTO.Product
''' <summary>
''' Pairs a barcode and a product name with an Integer key; each property passes values straight
''' through, so empty or duplicate barcodes are stored as given.
''' </summary>
Public Class productBarcodeSearch

#Region "Fields"
    ''' <summary>
    ''' Defaults to 0 until set, so a 0 alone cannot tell an unset instance from one carrying key 0.
    ''' </summary>
    Private ID As Integer
    Private t_barcode As String
    Private t_product As String
#End Region

#Region "Properties"
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property t_barcodeProperty() As String
        Get
            Return t_barcode
        End Get
        Set(ByVal Value As String)
            t_barcode = Value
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
#End Region
End Class
End Namespace
