Namespace DTO.Printing
''' <summary>
''' Text parts of a payment-type report. Each value is stored as given, with no parsing or
''' validation, so every figure is whatever text the caller formatted.
''' </summary>
Public Class printPaymentTypeReportDTO

#Region "Fields"
    ''' <summary>
    ''' t_businessName, t_abn, t_address and t_phone have the same names and types in
    ''' printStaffDiscountDTO and printTillBalanceDTO, so copying a header from one report to
    ''' another means assigning each property in turn. Each stays Nothing until it is set.
    ''' </summary>
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    Private createdBy As String
    ''' <summary>
    ''' No member here builds printingString from the other fields. It holds only what the caller
    ''' assigns, and it does not change when the parts it may describe change.
    ''' </summary>
    Private printingString As String
    ''' <summary>
    ''' t_product and t_value hold a single product and value pair, and the class has no collection.
    ''' One instance therefore carries one row plus the two totals.
    ''' </summary>
    Private t_product As String
    Private t_value As String
    Private t_product_total As String
    Private t_value_total As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Starts with every field Nothing. Fill it through the properties.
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

    ''' <summary>
    ''' Like every property in this class, the getter returns the field as it was stored and the
    ''' setter assigns without checks. Setting Nothing or an empty string is accepted and read back
    ''' unchanged.
    ''' </summary>
    Public Property CreatedByProperty() As String
        Get
            Return createdBy
        End Get
        Set(ByVal Value As String)
            createdBy = Value
        End Set
    End Property
    ''' <summary>
    ''' If this is read before it is set, it returns Nothing. VB's &amp; operator treats that as an
    ''' empty string, but calling a string member such as Length on it throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Property PrintingStringProperty() As String
        Get
            Return printingString
        End Get
        Set(ByVal Value As String)
            printingString = Value
        End Set
    End Property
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
    Public Property t_phoneProperty() As String
        Get
            Return t_phone
        End Get
        Set(ByVal Value As String)
            t_phone = Value
        End Set
    End Property
    ''' <summary>
    ''' t_product_total and t_value_total are not computed from the row values here. The caller has
    ''' to keep them in step with the rows.
    ''' </summary>
    Public Property t_product_totalProperty() As String
        Get
            Return t_product_total
        End Get
        Set(ByVal Value As String)
            t_product_total = Value
        End Set
    End Property
    ''' <summary>
    ''' t_productProperty and t_valueProperty are separate setters, so nothing pairs a value with
    ''' its product. Setting one leaves the other holding whatever was assigned before.
    ''' </summary>
    Public Property t_productProperty() As String
        Get
            Return t_product
        End Get
        Set(ByVal Value As String)
            t_product = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting t_value_totalProperty does not touch t_valueProperty, and setting t_valueProperty
    ''' does not touch the total. For example, after setting the value to "10.00", the total still
    ''' reads whatever was last assigned to it, or Nothing.
    ''' </summary>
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
#End Region
End Class
End Namespace
