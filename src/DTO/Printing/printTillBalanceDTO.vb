Namespace DTO.Printing
''' <summary>
''' Text parts of a till balance report. Every field is a String, including counts and money, stored
''' exactly as the caller formatted it.
''' </summary>
Public Class printTillBalanceDTO

#Region "Fields"
    ''' <summary>
    ''' The header fields mirror those in the other printing DTOs and stay Nothing until their
    ''' properties are set.
    ''' </summary>
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    ''' <summary>
    ''' transactions is text. A count such as "12" has to be parsed by any caller that does
    ''' arithmetic with it, and nothing here confirms that it holds digits.
    ''' </summary>
    Private transactions As String
    ''' <summary>
    ''' sessionOpened is stored as text without date parsing, so its format is whatever the caller
    ''' chose when setting it.
    ''' </summary>
    Private sessionOpened As String
    Private reportString As String
    ''' <summary>
    ''' A single paymentType field means one instance describes one payment type. There is no
    ''' collection of types here.
    ''' </summary>
    Private paymentType As String
    ''' <summary>
    ''' expected, t_total and cashDrawer are independent values. Any difference between them must be
    ''' worked out by the caller before they are set.
    ''' </summary>
    Private expected As String
    Private t_total As String
    Private cashDrawer As String
    ''' <summary>
    ''' Covers are a String here but an Integer in onlineBookingDTO, so copying between the two
    ''' needs a conversion.
    ''' </summary>
    Private covers As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' All fields, covers included, stay Nothing until their properties are set.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal cashDrawer As String, ByVal t_total As String, ByVal expected As String, _
                          ByVal paymentType As String, ByVal reportString As String, _
                          ByVal sessionOpened As String, ByVal transactions As String, _
                          ByVal t_phone As String, ByVal t_address As String, ByVal t_abn As String, _
                          ByVal t_businessName As String)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' To copy an Integer covers value of 4 from onlineBookingDTO, convert it to "4" with CStr or
    ''' ToString before setting this property. Going the other way, CInt("4") gives 4, but CInt on
    ''' non-numeric text throws.
    ''' </summary>
    Public Property coversProperty() As String
        Get
            Return covers
        End Get
        Set(ByVal Value As String)
            covers = Value
        End Set
    End Property
    ''' <summary>
    ''' If expected is set to "100.00" and the cash drawer to "95.00", reading the properties back
    ''' gives exactly those two strings. No "5.00" is stored or derived anywhere in this class.
    ''' </summary>
    Public Property ExpectedProperty() As String
        Get
            Return expected
        End Get
        Set(ByVal Value As String)
            expected = Value
        End Set
    End Property
    Public Property PaymentTypeProperty() As String
        Get
            Return paymentType
        End Get
        Set(ByVal Value As String)
            paymentType = Value
        End Set
    End Property
    Public Property ReportStringProperty() As String
        Get
            Return reportString
        End Get
        Set(ByVal Value As String)
            reportString = Value
        End Set
    End Property
    Public Property SessionOpenedProperty() As String
        Get
            Return sessionOpened
        End Get
        Set(ByVal Value As String)
            sessionOpened = Value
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
    ''' t_totalProperty is read back exactly as set, and it is independent of the transaction count
    ''' and of any other field.
    ''' </summary>
    Public Property t_totalProperty() As String
        Get
            Return t_total
        End Get
        Set(ByVal Value As String)
            t_total = Value
        End Set
    End Property
    Public Property TransactionsProperty() As String
        Get
            Return transactions
        End Get
        Set(ByVal Value As String)
            transactions = Value
        End Set
    End Property
    ''' <summary>
    ''' This is the last property. Like the others, it reads back Nothing until it is assigned.
    ''' </summary>
    Public Property CashDrawerProperty() As String
        Get
            Return cashDrawer
        End Get
        Set(ByVal Value As String)
            cashDrawer = Value
        End Set
    End Property
#End Region
End Class
End Namespace
