Namespace DTO.Product
''' <summary>
''' Flat holder for one product's settings; every property is a plain pass-through to its private
''' field with no parsing, range check or cross-field rule, so keeping related values consistent,
''' such as the matching ExTax, IncTax and Tax entries, is left to whoever fills and reads the
''' object.
''' </summary>
Public Class productDTO

#Region "Fields"
    ''' <summary>
    ''' chkA through chkE are five independent String fields; nothing here ties them together or
    ''' limits them to particular values, so any text, including Nothing, is kept as given.
    ''' </summary>
    Private chkA As String
    Private chkB As String
    Private chkC As String
    Private chkD As String
    Private chkE As String
    ''' <summary>
    ''' doNotDiscount and isPizza are Strings, not Booleans, so callers must compare text, and a
    ''' test against one spelling, say "1", will not match another such as "True".
    ''' </summary>
    Private doNotDiscount As String
    Private isPizza As String
    Private t_barcode As String
    Private t_category As String
    ''' <summary>
    ''' The ExTax, IncTax and Tax values are all kept as text, so arithmetic needs a parse first;
    ''' "5.50" must become 5.5 before it can be added, and a blank or Nothing entry makes a strict
    ''' parse fail.
    ''' </summary>
    Private t_ExTax_c As String
    Private t_ExTax_h As String
    Private t_ExTax_s As String
    Private t_ExTax_takeouts As String
    Private t_half As String
    ''' <summary>
    ''' Integer, unlike the String flags around it, so it can be compared numerically; it starts at
    ''' 0 when never set.
    ''' </summary>
    Private t_ignoreStock As Integer
    Private t_IncTax_c As String
    ''' <summary>
    ''' t_IncTax_hh has no ExTax or Tax counterpart in this class, whereas the c, h, s and takeouts
    ''' suffixes each appear in all three groups.
    ''' </summary>
    Private t_IncTax_hh As String
    Private t_IncTax_h As String
    Private t_IncTax_s As String
    Private t_IncTax_takeouts As String
    Private t_itemCategory As String
    Private t_line1 As String
    Private t_line2 As String
    Private t_location As String
    ''' <summary>
    ''' t_notify, t_picture and t_popupID are unchecked Strings; an empty value and Nothing are both
    ''' possible and are not normalised to each other.
    ''' </summary>
    Private t_notify As String
    Private t_picture As String
    Private t_popupID As String
    Private t_product_long As String
    ''' <summary>
    ''' t_productID is the only Integer key in this class; t_product and t_product_long are separate
    ''' Strings, so changing one name leaves the other as it was.
    ''' </summary>
    Private t_productID As Integer
    Private t_product As String
    Private t_scale As String
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so T_sentToPrinterBar and t_sentToPrinter differ
    ''' only by their suffix, not by the capital T. All three sentToPrinter values are Strings here,
    ''' while tableCartDTO keeps its T_sentToPrinterBar and T_sentToPrinterPizza as Integers, so
    ''' copying between the classes needs a conversion.
    ''' </summary>
    Private T_sentToPrinterBar As String
    Private T_sentToPrinterPizza As String
    Private t_sentToPrinter As String
    ''' <summary>
    ''' t_show starts at 0 when the object is new, so a reader cannot tell from 0 alone whether it
    ''' was ever set.
    ''' </summary>
    Private t_show As Integer
    ''' <summary>
    ''' A Double, so fractional stock such as 2.5 is held exactly while values like 0.1 are only
    ''' approximated; nothing here stops it going negative.
    ''' </summary>
    Private t_stock As Double
    Private t_Tax_c As String
    Private t_Tax_h As String
    Private t_Tax_s As String
    Private t_Tax_takeouts As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' Like every property in this class, the getter returns the field unchanged and the setter
    ''' overwrites it without raising any change notice, so bound views will not refresh on their
    ''' own.
    ''' </summary>
    Public Property chkAProperty() As String
        Get
            Return chkA
        End Get
        Set(ByVal Value As String)
            chkA = Value
        End Set
    End Property
    Public Property chkBProperty() As String
        Get
            Return chkB
        End Get
        Set(ByVal Value As String)
            chkB = Value
        End Set
    End Property
    Public Property chkCProperty() As String
        Get
            Return chkC
        End Get
        Set(ByVal Value As String)
            chkC = Value
        End Set
    End Property
    Public Property chkDProperty() As String
        Get
            Return chkD
        End Get
        Set(ByVal Value As String)
            chkD = Value
        End Set
    End Property
    Public Property chkEProperty() As String
        Get
            Return chkE
        End Get
        Set(ByVal Value As String)
            chkE = Value
        End Set
    End Property
    Public Property doNotDiscountProperty() As String
        Get
            Return doNotDiscount
        End Get
        Set(ByVal Value As String)
            doNotDiscount = Value
        End Set
    End Property
    Public Property isPizzaProperty() As String
        Get
            Return isPizza
        End Get
        Set(ByVal Value As String)
            isPizza = Value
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
    Public Property t_categoryProperty() As String
        Get
            Return t_category
        End Get
        Set(ByVal Value As String)
            t_category = Value
        End Set
    End Property
    Public Property t_ExTax_cProperty() As String
        Get
            Return t_ExTax_c
        End Get
        Set(ByVal Value As String)
            t_ExTax_c = Value
        End Set
    End Property
    Public Property t_ExTax_hProperty() As String
        Get
            Return t_ExTax_h
        End Get
        Set(ByVal Value As String)
            t_ExTax_h = Value
        End Set
    End Property
    Public Property t_ExTax_sProperty() As String
        Get
            Return t_ExTax_s
        End Get
        Set(ByVal Value As String)
            t_ExTax_s = Value
        End Set
    End Property
    Public Property t_ExTax_takeoutsProperty() As String
        Get
            Return t_ExTax_takeouts
        End Get
        Set(ByVal Value As String)
            t_ExTax_takeouts = Value
        End Set
    End Property
    Public Property t_halfProperty() As String
        Get
            Return t_half
        End Get
        Set(ByVal Value As String)
            t_half = Value
        End Set
    End Property
    ''' <summary>
    ''' Compare this value as a number, since it is an Integer among mostly String flags.
    ''' </summary>
    Public Property t_ignoreStockProperty() As Integer
        Get
            Return t_ignoreStock
        End Get
        Set(ByVal Value As Integer)
            t_ignoreStock = Value
        End Set
    End Property
    Public Property t_IncTax_cProperty() As String
        Get
            Return t_IncTax_c
        End Get
        Set(ByVal Value As String)
            t_IncTax_c = Value
        End Set
    End Property
    Public Property t_IncTax_hhProperty() As String
        Get
            Return t_IncTax_hh
        End Get
        Set(ByVal Value As String)
            t_IncTax_hh = Value
        End Set
    End Property
    Public Property t_IncTax_hProperty() As String
        Get
            Return t_IncTax_h
        End Get
        Set(ByVal Value As String)
            t_IncTax_h = Value
        End Set
    End Property
    Public Property t_IncTax_sProperty() As String
        Get
            Return t_IncTax_s
        End Get
        Set(ByVal Value As String)
            t_IncTax_s = Value
        End Set
    End Property
    Public Property t_IncTax_takeoutsProperty() As String
        Get
            Return t_IncTax_takeouts
        End Get
        Set(ByVal Value As String)
            t_IncTax_takeouts = Value
        End Set
    End Property
    Public Property t_itemCategoryProperty() As String
        Get
            Return t_itemCategory
        End Get
        Set(ByVal Value As String)
            t_itemCategory = Value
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
    Public Property t_locationProperty() As String
        Get
            Return t_location
        End Get
        Set(ByVal Value As String)
            t_location = Value
        End Set
    End Property
    Public Property t_notifyProperty() As String
        Get
            Return t_notify
        End Get
        Set(ByVal Value As String)
            t_notify = Value
        End Set
    End Property
    Public Property t_pictureProperty() As String
        Get
            Return t_picture
        End Get
        Set(ByVal Value As String)
            t_picture = Value
        End Set
    End Property
    Public Property t_popupIDProperty() As String
        Get
            Return t_popupID
        End Get
        Set(ByVal Value As String)
            t_popupID = Value
        End Set
    End Property
    Public Property t_product_longProperty() As String
        Get
            Return t_product_long
        End Get
        Set(ByVal Value As String)
            t_product_long = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting the ID here does not touch t_product or t_barcode; the class keeps no link between
    ''' them.
    ''' </summary>
    Public Property t_productIDProperty() As Integer
        Get
            Return t_productID
        End Get
        Set(ByVal Value As Integer)
            t_productID = Value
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
    Public Property t_scaleProperty() As String
        Get
            Return t_scale
        End Get
        Set(ByVal Value As String)
            t_scale = Value
        End Set
    End Property
    Public Property T_sentToPrinterBarProperty() As String
        Get
            Return T_sentToPrinterBar
        End Get
        Set(ByVal Value As String)
            T_sentToPrinterBar = Value
        End Set
    End Property
    Public Property T_sentToPrinterPizzaProperty() As String
        Get
            Return T_sentToPrinterPizza
        End Get
        Set(ByVal Value As String)
            T_sentToPrinterPizza = Value
        End Set
    End Property
    Public Property t_sentToPrinterProperty() As String
        Get
            Return t_sentToPrinter
        End Get
        Set(ByVal Value As String)
            t_sentToPrinter = Value
        End Set
    End Property
    Public Property t_showProperty() As Integer
        Get
            Return t_show
        End Get
        Set(ByVal Value As Integer)
            t_show = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes t_stock with no rounding, so taking away 0.1 a hundred times from 10 may
    ''' not land exactly on 0.
    ''' </summary>
    Public Property t_stockProperty() As Double
        Get
            Return t_stock
        End Get
        Set(ByVal Value As Double)
            t_stock = Value
        End Set
    End Property
    Public Property t_Tax_cProperty() As String
        Get
            Return t_Tax_c
        End Get
        Set(ByVal Value As String)
            t_Tax_c = Value
        End Set
    End Property
    Public Property t_Tax_hProperty() As String
        Get
            Return t_Tax_h
        End Get
        Set(ByVal Value As String)
            t_Tax_h = Value
        End Set
    End Property
    Public Property t_Tax_sProperty() As String
        Get
            Return t_Tax_s
        End Get
        Set(ByVal Value As String)
            t_Tax_s = Value
        End Set
    End Property
    ''' <summary>
    ''' The t_Tax values, like the ExTax and IncTax ones, come back exactly as stored, so their
    ''' format is whatever the setter was given.
    ''' </summary>
    Public Property t_Tax_takeoutsProperty() As String
        Get
            Return t_Tax_takeouts
        End Get
        Set(ByVal Value As String)
            t_Tax_takeouts = Value
        End Set
    End Property
#End Region
End Class
End Namespace
