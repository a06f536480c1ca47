' Holds one set of sales report values as plain mutable state. Each private field is exposed
' through one read/write property that stores and returns the value unchanged, with no checks. The
' fields come in pairs such as t_gst and t_gst_total or t_quantity and t_quantity_total, but each
' is set on its own, so nothing here keeps a total equal to any sum of its paired values. Every
' value is a String except t_profit, which is a Double. A new instance has every String as Nothing
' and t_profit as 0.
Namespace DTO.Printing
Public Class printSalesReportDTO

#Region "Fields"
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    Private createdBy As String
    ''' <summary>
    ''' printingString and createdBy are free text, stored and returned exactly as given.
    ''' </summary>
    Private printingString As String
    Private t_product As String
    Private t_category As String
    Private t_gst As String
    Private t_paid As String
    Private t_quantity As String
    ''' <summary>
    ''' This is the only numeric field in the class. It is held as a Double while t_profit_total is
    ''' a String, so a total built from profit values needs converting to text before it can be
    ''' stored there.
    ''' </summary>
    Private t_profit As Double
    Private t_value As String
    Private t_product_total As String
    Private t_gst_total As String
    Private t_paid_total As String
    Private t_quantity_total As String
    Private t_profit_total As String
    Private t_value_total As String
    ''' <summary>
    ''' t_discount, t_avgSale, t_perSale, t_avgProfit and t_perProfit are text like the rest. None
    ''' of them is computed here from t_paid, t_quantity or t_profit, so each keeps whatever was
    ''' last assigned.
    ''' </summary>
    Private t_discount As String
    Private t_avgSale As String
    Private t_perSale As String
    Private t_avgProfit As String
    Private t_perProfit As String

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every String as Nothing and t_profit as 0, and values are then set through the
    ''' properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal t_discount As String, ByVal t_value_total As String, ByVal t_profit_total As String, _
                             ByVal t_quantity_total As String, ByVal t_paid_total As String, ByVal t_gst_total As String, _
                             ByVal t_product_total As String, ByVal t_value As String, ByVal t_profit As String, _
                             ByVal t_quantity As String, ByVal t_paid As String, ByVal t_gst As String, _
                             ByVal t_product As String, ByVal printingString As String, ByVal createdBy As String, _
                             ByVal t_phone As String, ByVal t_address As String, ByVal t_abn As String, _
                             ByVal t_businessName As String)

    End Sub
#End Region

#Region "Properties"

    Public Property CreatedByProperty() As String
        Get
            Return createdBy
        End Get
        Set(ByVal Value As String)
            createdBy = Value
        End Set
    End Property
    Public Property PrintingStringProperty() As String
        Get
            Return printingString
        End Get
        Set(ByVal Value As String)
            printingString = Value
        End Set
    End Property
    ''' <summary>
    ''' From here the property names start with a lower-case t_, while the two above start with an
    ''' upper-case letter. VB names are case-insensitive, so the casing only affects how they read.
    ''' </summary>
    Public Property t_abnProperty() As String
        Get
            Return t_abn
        End Get
        Set(ByVal Value As String)
            t_abn = Value
        End Set
    End Property
    Public Property t_addressProperty() As String
        Get
            Return t_address
        End Get
        Set(ByVal Value As String)
            t_address = Value
        End Set
    End Property
    Public Property t_businessNameProperty() As String
        Get
            Return t_businessName
        End Get
        Set(ByVal Value As String)
            t_businessName = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting a _total property neither reads nor changes its paired per-item field, and the
    ''' reverse holds as well.
    ''' </summary>
    Public Property t_gst_totalProperty() As String
        Get
            Return t_gst_total
        End Get
        Set(ByVal Value As String)
            t_gst_total = Value
        End Set
    End Property
    Public Property t_gstProperty() As String
        Get
            Return t_gst
        End Get
        Set(ByVal Value As String)
            t_gst = Value
        End Set
    End Property
    Public Property t_paid_totalProperty() As String
        Get
            Return t_paid_total
        End Get
        Set(ByVal Value As String)
            t_paid_total = Value
        End Set
    End Property
    Public Property t_paidProperty() As String
        Get
            Return t_paid
        End Get
        Set(ByVal Value As String)
            t_paid = Value
        End Set
    End Property
    Public Property t_phoneProperty() As String
        Get
            Return t_phone
        End Get
        Set(ByVal Value As String)
            t_phone = Value
        End Set
    End Property
    Public Property t_product_totalProperty() As String
        Get
            Return t_product_total
        End Get
        Set(ByVal Value As String)
            t_product_total = Value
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
    Public Property t_categoryProperty() As String
        Get
            Return t_category
        End Get
        Set(ByVal Value As String)
            t_category = Value
        End Set
    End Property
    Public Property t_profit_totalProperty() As String
        Get
            Return t_profit_total
        End Get
        Set(ByVal Value As String)
            t_profit_total = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns a Double, unlike t_profit_totalProperty, which returns a String, so code that
    ''' compares or adds the two must convert one of them first.
    ''' </summary>
    Public Property t_profitProperty() As Double
        Get
            Return t_profit
        End Get
        Set(ByVal Value As Double)
            t_profit = Value
        End Set
    End Property
    Public Property t_quantity_totalProperty() As String
        Get
            Return t_quantity_total
        End Get
        Set(ByVal Value As String)
            t_quantity_total = Value
        End Set
    End Property
    Public Property t_quantityProperty() As String
        Get
            Return t_quantity
        End Get
        Set(ByVal Value As String)
            t_quantity = Value
        End Set
    End Property
    Public Property t_value_totalProperty() As String
        Get
            Return t_value_total
        End Get
        Set(ByVal Value As String)
            t_value_total = Value
        End Set
    End Property
    Public Property t_valueProperty() As String
        Get
            Return t_value
        End Get
        Set(ByVal Value As String)
            t_value = Value
        End Set
    End Property
    Public Property t_discountProperty() As String
        Get
            Return t_discount
        End Get
        Set(ByVal Value As String)
            t_discount = Value
        End Set
    End Property
    ''' <summary>
    ''' The average and per-sale figures are plain stored text, with no formula behind them in this
    ''' class.
    ''' </summary>
    Public Property t_avgSaleProperty() As String
        Get
            Return t_avgSale
        End Get
        Set(ByVal Value As String)
            t_avgSale = Value
        End Set
    End Property
    Public Property t_perSaleProperty() As String
        Get
            Return t_perSale
        End Get
        Set(ByVal Value As String)
            t_perSale = Value
        End Set
    End Property
    Public Property t_avgProfitProperty() As String
        Get
            Return t_avgProfit
        End Get
        Set(ByVal Value As String)
            t_avgProfit = Value
        End Set
    End Property
    Public Property t_perProfitProperty() As String
        Get
            Return t_perProfit
        End Get
        Set(ByVal Value As String)
            t_perProfit = Value
        End Set
    End Property
#End Region

End Class
End Namespace
