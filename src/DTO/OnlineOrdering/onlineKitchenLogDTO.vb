Namespace DTO.OnlineOrdering
''' <summary>
''' Groups an online order's ID, ETA, first name, product, extras, quantity, notes, date and print
''' fields. Only t_isPrinted and t_printerID are Integers; the rest are Strings.
''' </summary>
Public Class onlineKitchenLogDTO

#Region "Fields"
    ''' <summary>
    ''' This ID is a String, unlike the Integer order IDs in orderDTO and kitchenDisplayDTO, so
    ''' matching against those needs a conversion first.
    ''' </summary>
    Private onlineOrderID As String
    ''' <summary>
    ''' The ETA and t_onlineDate are text, so no time arithmetic or parsing happens here.
    ''' </summary>
    Private t_eta As String
    Private t_firstname As String
    ''' <summary>
    ''' An Integer with no restriction to 0 and 1; it reads 0 until set.
    ''' </summary>
    Private t_isPrinted As Integer
    Private t_notes As String
    Private t_onlineDate As String
    ''' <summary>
    ''' An unset printer ID reads 0, which cannot be told apart from one explicitly set to 0.
    ''' </summary>
    Private t_printerID As Integer
    Private t_productExtras As String
    Private t_product As String
    ''' <summary>
    ''' The quantity is text, so a value such as "2" must be converted before any arithmetic, and
    ''' non-numeric text would then fail to convert.
    ''' </summary>
    Private t_qty As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' Each property returns or stores its field unchanged.
    ''' </summary>
    Public Property onlineOrderIDProperty() As String
        Get
            Return onlineOrderID
        End Get
        Set(ByVal Value As String)
            onlineOrderID = Value
        End Set
    End Property
    Public Property t_etaProperty() As String
        Get
            Return t_eta
        End Get
        Set(ByVal Value As String)
            t_eta = Value
        End Set
    End Property
    Public Property t_firstnameProperty() As String
        Get
            Return t_firstname
        End Get
        Set(ByVal Value As String)
            t_firstname = Value
        End Set
    End Property
    Public Property t_isPrintedProperty() As Integer
        Get
            Return t_isPrinted
        End Get
        Set(ByVal Value As Integer)
            t_isPrinted = Value
        End Set
    End Property
    Public Property t_notesProperty() As String
        Get
            Return t_notes
        End Get
        Set(ByVal Value As String)
            t_notes = Value
        End Set
    End Property
    Public Property t_onlineDateProperty() As String
        Get
            Return t_onlineDate
        End Get
        Set(ByVal Value As String)
            t_onlineDate = Value
        End Set
    End Property
    Public Property t_printerIDProperty() As Integer
        Get
            Return t_printerID
        End Get
        Set(ByVal Value As Integer)
            t_printerID = Value
        End Set
    End Property
    Public Property t_productExtrasProperty() As String
        Get
            Return t_productExtras
        End Get
        Set(ByVal Value As String)
            t_productExtras = Value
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
    Public Property t_qtyProperty() As String
        Get
            Return t_qty
        End Get
        Set(ByVal Value As String)
            t_qty = Value
        End Set
    End Property
#End Region
End Class
End Namespace
