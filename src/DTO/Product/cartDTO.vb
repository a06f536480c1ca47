Namespace DTO.Product
''' <summary>
''' Bound to dgCart: the property order is the column order that frmMain.FirstLoadGridStyles.vb and frmMain.PizzaToCartLine.vb
''' address by index (1 product, 5 quantity, 6 total shown; 7 tax, 8 1-based index, 9 category,
''' 10 product ID, 14 barcode, 15 picture, 16 ignore-stock read back). List properties get no
''' column, so 42 columns (0 to 41) need t_costPrice.
''' </summary>
Public Class cartDTO

#Region "Fields"
    ''' <summary>
    ''' Column 0 holds the numeric quantity, while t_qtyString at column 5 is set separately, so
    ''' changing this to 2 leaves the shown text as whatever was last assigned.
    ''' </summary>
    Private t_qty As Double
    Private t_product As String
    ''' <summary>
    ''' Columns 2 and 3, and both start as Nothing.
    ''' </summary>
    Private t_line1 As String
    Private t_line2 As String
    ''' <summary>
    ''' Column 4 is the text twin of t_sellingPrice at column 11, and neither setter updates the
    ''' other.
    ''' </summary>
    Private t_sellingPriceString As String
    Private t_qtyString As String
    ''' <summary>
    ''' The text in column 6 is not built from t_total at column 12, so both must be set to stay in
    ''' step.
    ''' </summary>
    Private t_totalString As String
    ''' <summary>
    ''' Column 7 is text, so a reader that takes tax back by index has to convert it before
    ''' arithmetic.
    ''' </summary>
    Private t_tax As String
    ''' <summary>
    ''' Column 8; nothing in this class renumbers lines, so after one is removed any gap stays until
    ''' the owning code resets these values.
    ''' </summary>
    Private t_index As Integer
    ''' <summary>
    ''' The text category in column 9 is unrelated to t_itemCategory, an Integer at column 13, and
    ''' setting one does not set the other.
    ''' </summary>
    Private t_category As String
    ''' <summary>
    ''' Column 10; 0 is the default and cannot be told apart from a stored 0.
    ''' </summary>
    Private t_productID As Integer
    ''' <summary>
    ''' Column 11 holds the numeric price behind the text at column 4.
    ''' </summary>
    Private t_sellingPrice As Double
    ''' <summary>
    ''' Column 12 is not computed: for t_qty 3 at t_sellingPrice 2.50 the caller must store 7.5
    ''' itself and decide whether t_pizza_extra_charges is included.
    ''' </summary>
    Private t_total As Double
    Private t_itemCategory As Integer
    ''' <summary>
    ''' Column 14; as a String it keeps leading zeros that a number would drop.
    ''' </summary>
    Private t_barcode As String
    ''' <summary>
    ''' Column 15, stored as text exactly as given.
    ''' </summary>
    Private t_picture As String
    ''' <summary>
    ''' Column 16 is read back by index, so this must stay the seventeenth scalar property; moving
    ''' it or adding a property above it breaks that read.
    ''' </summary>
    Private t_ignoreStock As Integer
    ''' <summary>
    ''' P1_ to P20_ take columns 17 to 36 in declaration order, so P1_ is column 17 and P20_ is
    ''' column 36; inserting a property among them shifts every later column.
    ''' </summary>
    Private P1_ As Integer
    Private P2_ As Integer
    Private P3_ As Integer
    Private P4_ As Integer
    Private P5_ As Integer
    Private P6_ As Integer
    Private P7_ As Integer
    Private P8_ As Integer
    Private P9_ As Integer
    Private P10_ As Integer
    Private P11_ As Integer
    Private P12_ As Integer
    Private P13_ As Integer
    Private P14_ As Integer
    Private P15_ As Integer
    Private P16_ As Integer
    Private P17_ As Integer
    Private P18_ As Integer
    Private P19_ As Integer
    Private P20_ As Integer
    ''' <summary>
    ''' Columns 37 and 38 hold the size and base text.
    ''' </summary>
    Private t_pizza_size As String
    Private t_pizza_Base As String
    ''' <summary>
    ''' Column 39; notes are stored verbatim.
    ''' </summary>
    Private t_pizza_notes As String
    ''' <summary>
    ''' Column 40 holds a Double that nothing here adds to anything, so any total that includes it
    ''' is computed by the caller.
    ''' </summary>
    Private t_pizza_extra_charges As Double
    ''' <summary>
    ''' Column 41 and the last scalar property; adding one after it creates column 42 without moving
    ''' any earlier index.
    ''' </summary>
    Private t_costPrice As Double
    ''' <summary>
    ''' Each list is created with the instance, so a new cart line starts with its own empty list
    ''' and Add works without a Nothing check.
    ''' </summary>
    Private t_pizza_toppings As New List(Of String)
    Private t_pizza_additional_toppings As New List(Of String)
    Private t_pizza_condiments As New List(Of String)
#End Region

#Region "Properties"
    ''' <summary>
    ''' Reordering these property declarations reorders the bound columns, and every index read
    ''' elsewhere moves with them; new scalar properties go after t_costPriceProperty to keep
    ''' indexes 0 to 41 fixed.
    ''' </summary>
    Public Property t_qtyProperty() As Double
        Get
            Return t_qty
        End Get
        Set(ByVal Value As Double)
            t_qty = Value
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
    Public Property t_sellingPriceStringProperty() As String
        Get
            Return t_sellingPriceString
        End Get
        Set(ByVal Value As String)
            t_sellingPriceString = Value
        End Set
    End Property
    Public Property t_qtyStringProperty() As String
        Get
            Return t_qtyString
        End Get
        Set(ByVal Value As String)
            t_qtyString = Value
        End Set
    End Property
    Public Property t_totalStringProperty() As String
        Get
            Return t_totalString
        End Get
        Set(ByVal Value As String)
            t_totalString = Value
        End Set
    End Property
    Public Property t_taxProperty() As String
        Get
            Return t_tax
        End Get
        Set(ByVal Value As String)
            t_tax = Value
        End Set
    End Property
    Public Property t_indexProperty() As Integer
        Get
            Return t_index
        End Get
        Set(ByVal Value As Integer)
            t_index = Value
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
    Public Property t_productIDProperty() As Integer
        Get
            Return t_productID
        End Get
        Set(ByVal Value As Integer)
            t_productID = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting the price does not recompute t_totalProperty or t_sellingPriceStringProperty.
    ''' </summary>
    Public Property t_sellingPriceProperty() As Double
        Get
            Return t_sellingPrice
        End Get
        Set(ByVal Value As Double)
            t_sellingPrice = Value
        End Set
    End Property
    Public Property t_totalProperty() As Double
        Get
            Return t_total
        End Get
        Set(ByVal Value As Double)
            t_total = Value
        End Set
    End Property
    Public Property t_itemCategoryProperty() As Integer
        Get
            Return t_itemCategory
        End Get
        Set(ByVal Value As Integer)
            t_itemCategory = Value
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
    Public Property t_pictureProperty() As String
        Get
            Return t_picture
        End Get
        Set(ByVal Value As String)
            t_picture = Value
        End Set
    End Property
    ''' <summary>
    ''' Its index of 16 is fixed by the sixteen scalar properties declared above it.
    ''' </summary>
    Public Property t_ignoreStockProperty() As Integer
        Get
            Return t_ignoreStock
        End Get
        Set(ByVal Value As Integer)
            t_ignoreStock = Value
        End Set
    End Property
    Public Property P1_Property() As Integer
        Get
            Return P1_
        End Get
        Set(ByVal Value As Integer)
            P1_ = Value
        End Set
    End Property
    Public Property P2_Property() As Integer
        Get
            Return P2_
        End Get
        Set(ByVal Value As Integer)
            P2_ = Value
        End Set
    End Property
    Public Property P3_Property() As Integer
        Get
            Return P3_
        End Get
        Set(ByVal Value As Integer)
            P3_ = Value
        End Set
    End Property
    Public Property P4_Property() As Integer
        Get
            Return P4_
        End Get
        Set(ByVal Value As Integer)
            P4_ = Value
        End Set
    End Property
    Public Property P5_Property() As Integer
        Get
            Return P5_
        End Get
        Set(ByVal Value As Integer)
            P5_ = Value
        End Set
    End Property
    Public Property P6_Property() As Integer
        Get
            Return P6_
        End Get
        Set(ByVal Value As Integer)
            P6_ = Value
        End Set
    End Property
    Public Property P7_Property() As Integer
        Get
            Return P7_
        End Get
        Set(ByVal Value As Integer)
            P7_ = Value
        End Set
    End Property
    Public Property P8_Property() As Integer
        Get
            Return P8_
        End Get
        Set(ByVal Value As Integer)
            P8_ = Value
        End Set
    End Property
    Public Property P9_Property() As Integer
        Get
            Return P9_
        End Get
        Set(ByVal Value As Integer)
            P9_ = Value
        End Set
    End Property
    Public Property P10_Property() As Integer
        Get
            Return P10_
        End Get
        Set(ByVal Value As Integer)
            P10_ = Value
        End Set
    End Property
    Public Property P11_Property() As Integer
        Get
            Return P11_
        End Get
        Set(ByVal Value As Integer)
            P11_ = Value
        End Set
    End Property
    Public Property P12_Property() As Integer
        Get
            Return P12_
        End Get
        Set(ByVal Value As Integer)
            P12_ = Value
        End Set
    End Property
    Public Property P13_Property() As Integer
        Get
            Return P13_
        End Get
        Set(ByVal Value As Integer)
            P13_ = Value
        End Set
    End Property
    Public Property P14_Property() As Integer
        Get
            Return P14_
        End Get
        Set(ByVal Value As Integer)
            P14_ = Value
        End Set
    End Property
    Public Property P15_Property() As Integer
        Get
            Return P15_
        End Get
        Set(ByVal Value As Integer)
            P15_ = Value
        End Set
    End Property
    Public Property P16_Property() As Integer
        Get
            Return P16_
        End Get
        Set(ByVal Value As Integer)
            P16_ = Value
        End Set
    End Property
    Public Property P17_Property() As Integer
        Get
            Return P17_
        End Get
        Set(ByVal Value As Integer)
            P17_ = Value
        End Set
    End Property
    Public Property P18_Property() As Integer
        Get
            Return P18_
        End Get
        Set(ByVal Value As Integer)
            P18_ = Value
        End Set
    End Property
    Public Property P19_Property() As Integer
        Get
            Return P19_
        End Get
        Set(ByVal Value As Integer)
            P19_ = Value
        End Set
    End Property
    Public Property P20_Property() As Integer
        Get
            Return P20_
        End Get
        Set(ByVal Value As Integer)
            P20_ = Value
        End Set
    End Property
    Public Property t_pizza_sizeProperty() As String
        Get
            Return t_pizza_size
        End Get
        Set(ByVal Value As String)
            t_pizza_size = Value
        End Set
    End Property
    Public Property t_pizza_BaseProperty() As String
        Get
            Return t_pizza_Base
        End Get
        Set(ByVal Value As String)
            t_pizza_Base = Value
        End Set
    End Property
    Public Property t_pizza_notesProperty() As String
        Get
            Return t_pizza_notes
        End Get
        Set(ByVal Value As String)
            t_pizza_notes = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this does not change t_totalProperty.
    ''' </summary>
    Public Property t_pizza_extra_chargesProperty() As Double
        Get
            Return t_pizza_extra_charges
        End Get
        Set(ByVal Value As Double)
            t_pizza_extra_charges = Value
        End Set
    End Property
    ''' <summary>
    ''' This is not derived from t_sellingPrice, so a cost above the selling price is stored as
    ''' given.
    ''' </summary>
    Public Property t_costPriceProperty() As Double
        Get
            Return t_costPrice
        End Get
        Set(ByVal Value As Double)
            t_costPrice = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, not a copy, so a caller's Add or Remove changes this line's toppings
    ''' directly.
    ''' </summary>
    Public Property t_pizza_toppingsProperty() As List(Of String)
        Get
            Return t_pizza_toppings
        End Get
        Set(ByVal Value As List(Of String))
            ' The setter keeps the caller's list itself, so two lines given one list share every
            ' later change, and assigning Nothing makes the getter return Nothing.
            t_pizza_toppings = Value
        End Set
    End Property
    ''' <summary>
    ''' This property has the same live-list behaviour as the toppings property.
    ''' </summary>
    Public Property t_pizza_additional_toppingsProperty() As List(Of String)
        Get
            Return t_pizza_additional_toppings
        End Get
        Set(ByVal Value As List(Of String))
            t_pizza_additional_toppings = Value
        End Set
    End Property
    ''' <summary>
    ''' Condiments follow the same rule: the getter hands out the stored list, and the setter
    ''' replaces it by reference.
    ''' </summary>
    Public Property t_pizza_condimentsProperty() As List(Of String)
        Get
            Return t_pizza_condiments
        End Get
        Set(ByVal Value As List(Of String))
            t_pizza_condiments = Value
        End Set
    End Property
#End Region
End Class
End Namespace
