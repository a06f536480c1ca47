Namespace DTO.Product
''' <summary>
''' Carries four Strings, a barcode, two text lines and a product name, each set and read as is; all
''' start as Nothing, so readers should allow for unset lines.
''' </summary>
Public Class schoolProductDTO

#Region "Fields"
    Private t_barcode As String
    ''' <summary>
    ''' t_line1 and t_line2 are independent fields; setting one leaves the other unchanged, and
    ''' nothing joins them.
    ''' </summary>
    Private t_line1 As String
    Private t_line2 As String
    Private t_product As String
#End Region

#Region "Properties"
    Public Property t_barcodeProperty() As String
        Get
            Return t_barcode
        End Get
        Set(ByVal Value As String)
            t_barcode = Value
        End Set
    End Property
    Public Property t_line1Property() As String
        Get
            Return t_line1
        End Get
        Set(ByVal Value As String)
            t_line1 = Value
        End Set
    End Property
    Public Property t_line2Property() As String
        Get
            Return t_line2
        End Get
        Set(ByVal Value As String)
            t_line2 = Value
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
