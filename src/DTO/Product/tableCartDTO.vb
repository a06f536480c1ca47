Namespace DTO.Product
''' <summary>
''' Carries one cart line for an order with quantity, amounts, tax, printer markers and a total; no
''' property computes anything, so t_amta, t_tax, t_amtaIncGST and t_total are not kept in step with
''' one another, and the caller must set them together.
''' </summary>
Public Class tableCartDTO

#Region "Fields"
    Private t_product As String
    ''' <summary>
    ''' t_qana, t_amta, t_copr and t_tax are Doubles that start at 0; Double sums can drift, as 0.1
    ''' + 0.2 gives 0.30000000000000004, so rounding before display or comparison matters.
    ''' </summary>
    Private t_qana As Double
    Private t_orderID As Integer
    Private t_amta As Double
    Private t_copr As Double
    ''' <summary>
    ''' t_dsca is text, unlike the Double amounts beside it.
    ''' </summary>
    Private t_dsca As String
    Private t_tax As Double
    ''' <summary>
    ''' t_amtaIncGST and t_total are Strings while t_amta and t_tax are Doubles, so a total built
    ''' from them needs a parse, and a blank or Nothing string fails a strict Double.Parse.
    ''' </summary>
    Private t_amtaIncGST As String
    ''' <summary>
    ''' t_sendToPrinter is spelled with "send", unlike the two T_sentToPrinter fields below; code
    ''' that matches names as text must use each spelling as it stands.
    ''' </summary>
    Private t_sendToPrinter As Integer
    ''' <summary>
    ''' These two markers are Integers here but Strings in productDTO, so values moving between the
    ''' classes need a conversion.
    ''' </summary>
    Private T_sentToPrinterBar As Integer
    Private T_sentToPrinterPizza As Integer
    ''' <summary>
    ''' t_printerA to t_printerE are five separate Integers, each 0 until set, with no rule tying
    ''' any of them to another.
    ''' </summary>
    Private t_printerA As Integer
    Private t_printerB As Integer
    Private t_printerC As Integer
    Private t_printerD As Integer
    Private t_printerE As Integer
    Private t_total As String
#End Region

#Region "Properties"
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
    Public Property t_orderIDProperty() As Integer
        Get
            Return t_orderID
        End Get
        Set(ByVal Value As Integer)
            t_orderID = Value
        End Set
    End Property
    Public Property t_amtaProperty() As Double
        Get
            Return t_amta
        End Get
        Set(ByVal Value As Double)
            t_amta = Value
        End Set
    End Property
    Public Property t_coprProperty() As Double
        Get
            Return t_copr
        End Get
        Set(ByVal Value As Double)
            t_copr = Value
        End Set
    End Property
    Public Property t_dscaProperty() As String
        Get
            Return t_dsca
        End Get
        Set(ByVal Value As String)
            t_dsca = Value
        End Set
    End Property
    Public Property t_taxProperty() As Double
        Get
            Return t_tax
        End Get
        Set(ByVal Value As Double)
            t_tax = Value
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
    Public Property t_sendToPrinterProperty() As Integer
        Get
            Return t_sendToPrinter
        End Get
        Set(ByVal Value As Integer)
            t_sendToPrinter = Value
        End Set
    End Property
    Public Property T_sentToPrinterBarProperty() As Integer
        Get
            Return T_sentToPrinterBar
        End Get
        Set(ByVal Value As Integer)
            T_sentToPrinterBar = Value
        End Set
    End Property
    Public Property T_sentToPrinterPizzaProperty() As Integer
        Get
            Return T_sentToPrinterPizza
        End Get
        Set(ByVal Value As Integer)
            T_sentToPrinterPizza = Value
        End Set
    End Property
    Public Property t_printerAProperty() As Integer
        Get
            Return t_printerA
        End Get
        Set(ByVal Value As Integer)
            t_printerA = Value
        End Set
    End Property
    Public Property t_printerBProperty() As Integer
        Get
            Return t_printerB
        End Get
        Set(ByVal Value As Integer)
            t_printerB = Value
        End Set
    End Property
    Public Property t_printerCProperty() As Integer
        Get
            Return t_printerC
        End Get
        Set(ByVal Value As Integer)
            t_printerC = Value
        End Set
    End Property
    Public Property t_printerDProperty() As Integer
        Get
            Return t_printerD
        End Get
        Set(ByVal Value As Integer)
            t_printerD = Value
        End Set
    End Property
    Public Property t_printerEProperty() As Integer
        Get
            Return t_printerE
        End Get
        Set(ByVal Value As Integer)
            t_printerE = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored text unchanged; it is never recalculated from t_amta or t_qana.
    ''' </summary>
    Public Property t_totalProperty() As String
        Get
            Return t_total
        End Get
        Set(ByVal Value As String)
            t_total = Value
        End Set
    End Property
#End Region
End Class
End Namespace
