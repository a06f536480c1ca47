Namespace DTO.Printing
''' <summary>
''' Text parts of a staff-discount report. Values are stored exactly as set, with no parsing or
''' checks.
''' </summary>
Public Class printStaffDiscountDTO

#Region "Fields"
    ''' <summary>
    ''' These header fields share their names and String type with the other printing DTOs. Each
    ''' reads back Nothing until its property is set, because nothing here supplies a default or
    ''' blank value.
    ''' </summary>
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    Private createdBy As String
    Private printingString As String
    ''' <summary>
    ''' t_name, t_inv, t_discount and t_note describe one row, and the class has no collection. One
    ''' instance carries a single row alongside the separate t_discount_total.
    ''' </summary>
    Private t_name As String
    Private t_inv As String
    Private t_discount As String
    Private t_note As String
    ''' <summary>
    ''' Not summed from t_discount here. The caller sets the total separately and keeps it in step
    ''' with the rows.
    ''' </summary>
    Private t_discount_total As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its default. Callers fill the report through the properties.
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
    ''' The getter returns the stored string as it is and the setter assigns it without checks. This
    ''' pattern holds for every property in this class, so Nothing and empty strings pass through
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
    ''' Nothing here fills PrintingStringProperty from the other fields. A caller that needs
    ''' printable text must assign it and keep it matching the parts it describes.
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
    Public Property t_nameProperty() As String
        Get
            Return t_name
        End Get
        Set(ByVal Value As String)
            t_name = Value
        End Set
    End Property
    Public Property t_invProperty() As String
        Get
            Return t_inv
        End Get
        Set(ByVal Value As String)
            t_inv = Value
        End Set
    End Property
    ''' <summary>
    ''' Because this is a String, both "5.00" and "$5" are accepted as they are. Any total the
    ''' caller works out for t_discount_totalProperty means parsing each row's text first, and text
    ''' that cannot be parsed will fail at that step, not here.
    ''' </summary>
    Public Property t_discountProperty() As String
        Get
            Return t_discount
        End Get
        Set(ByVal Value As String)
            t_discount = Value
        End Set
    End Property
    Public Property t_noteProperty() As String
        Get
            Return t_note
        End Get
        Set(ByVal Value As String)
            t_note = Value
        End Set
    End Property
    ''' <summary>
    ''' On an instance where this was never set, it reads back Nothing, not "0". Printing code that
    ''' shows a zero total has to supply that text itself.
    ''' </summary>
    Public Property t_discount_totalProperty() As String
        Get
            Return t_discount_total
        End Get
        Set(ByVal Value As String)
            t_discount_total = Value
        End Set
    End Property
#End Region
End Class
End Namespace
