Namespace DTO.Customer
''' <summary>
''' Bound to dgSearchResults: 24 columns (0 to 23), of which 0 (customer ID), 1, 2, 14 and 15 are
''' shown (frmMain.CustomerSearchPanel.vb clearSearchDG).
''' </summary>
Public Class customerDTO

#Region "Fields"
    ''' <summary>
    ''' Declared first, so counting properties from 0 this key is property 0, the customer ID column
    ''' in the summary. It reads 0 until assigned, which cannot be told apart from a real ID of 0.
    ''' </summary>
    Private t_customerID As Integer
    ''' <summary>
    ''' Name and surname back properties 1 and 2, two of the shown columns. As String fields with no
    ''' initializer, they hold Nothing until set.
    ''' </summary>
    Private t_name As String
    Private t_surname As String
    Private t_company As String
    Private t_salut As String
    Private t_email As String
    ''' <summary>
    ''' The address lines are not declared in line order. t_add2_1 and t_add3_1 are properties 6 and
    ''' 7, while t_add1_1 comes later as property 14.
    ''' </summary>
    Private t_add2_1 As String
    Private t_add3_1 As String
    ''' <summary>
    ''' City, postcode, region and country are properties 8 to 11. All four are free Strings with no
    ''' format check.
    ''' </summary>
    Private t_city_1 As String
    Private t_postcode_1 As String
    Private t_region_1 As String
    Private t_country_1 As String
    ''' <summary>
    ''' Day and month are separate Integers at properties 12 and 13, with t_year apart at 17. Since
    ''' no Date is built here, values such as day 31 with month 2 are accepted, and unset parts read
    ''' 0.
    ''' </summary>
    Private t_day As Integer
    Private t_month As Integer
    ''' <summary>
    ''' Property 14, one of the shown columns named in the summary.
    ''' </summary>
    Private t_add1_1 As String
    ''' <summary>
    ''' Property 15 is the last shown column. t_mobile (16) and t_fax (22) are separate Strings.
    ''' </summary>
    Private t_phone As String
    Private t_mobile As String
    Private t_year As Integer
    ''' <summary>
    ''' t_show is an Integer with no range check, and this class gives its values no meaning.
    ''' </summary>
    Private t_show As Integer
    ''' <summary>
    ''' The loyalty ID is an Integer, but the discount next to it is held as text, so nothing here
    ''' converts it to a number.
    ''' </summary>
    Private t_loyaltyID As Integer
    Private t_loyaltyDiscount As String
    ''' <summary>
    ''' t_account is an Integer and reads 0 until set.
    ''' </summary>
    Private t_account As Integer
    Private t_fax As String
    ''' <summary>
    ''' Property 23, the final column of the 24 in the summary.
    ''' </summary>
    Private t_notes As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' Each property below returns its field or stores Value unchanged, with no validation,
    ''' trimming or change notification. The order of these declarations sets the 0 to 23 positions
    ''' used above.
    ''' </summary>
    Public Property t_customerIDProperty() As Integer
        Get
            Return t_customerID
        End Get
        Set(ByVal Value As Integer)
            t_customerID = Value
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
    Public Property t_surnameProperty() As String
        Get
            Return t_surname
        End Get
        Set(ByVal Value As String)
            t_surname = Value
        End Set
    End Property
    Public Property t_companyProperty() As String
        Get
            Return t_company
        End Get
        Set(ByVal Value As String)
            t_company = Value
        End Set
    End Property
    Public Property t_salutProperty() As String
        Get
            Return t_salut
        End Get
        Set(ByVal Value As String)
            t_salut = Value
        End Set
    End Property
    Public Property t_emailProperty() As String
        Get
            Return t_email
        End Get
        Set(ByVal Value As String)
            t_email = Value
        End Set
    End Property
    Public Property t_add2_1Property() As String
        Get
            Return t_add2_1
        End Get
        Set(ByVal Value As String)
            t_add2_1 = Value
        End Set
    End Property
    Public Property t_add3_1Property() As String
        Get
            Return t_add3_1
        End Get
        Set(ByVal Value As String)
            t_add3_1 = Value
        End Set
    End Property
    Public Property t_city_1Property() As String
        Get
            Return t_city_1
        End Get
        Set(ByVal Value As String)
            t_city_1 = Value
        End Set
    End Property
    Public Property t_postcode_1Property() As String
        Get
            Return t_postcode_1
        End Get
        Set(ByVal Value As String)
            t_postcode_1 = Value
        End Set
    End Property
    Public Property t_region_1Property() As String
        Get
            Return t_region_1
        End Get
        Set(ByVal Value As String)
            t_region_1 = Value
        End Set
    End Property
    Public Property t_country_1Property() As String
        Get
            Return t_country_1
        End Get
        Set(ByVal Value As String)
            t_country_1 = Value
        End Set
    End Property
    Public Property t_dayProperty() As Integer
        Get
            Return t_day
        End Get
        Set(ByVal Value As Integer)
            t_day = Value
        End Set
    End Property
    Public Property t_monthProperty() As Integer
        Get
            Return t_month
        End Get
        Set(ByVal Value As Integer)
            t_month = Value
        End Set
    End Property
    Public Property t_add1_1Property() As String
        Get
            Return t_add1_1
        End Get
        Set(ByVal Value As String)
            t_add1_1 = Value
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
    Public Property t_mobileProperty() As String
        Get
            Return t_mobile
        End Get
        Set(ByVal Value As String)
            t_mobile = Value
        End Set
    End Property
    Public Property t_yearProperty() As Integer
        Get
            Return t_year
        End Get
        Set(ByVal Value As Integer)
            t_year = Value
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
    Public Property t_loyaltyIDProperty() As Integer
        Get
            Return t_loyaltyID
        End Get
        Set(ByVal Value As Integer)
            t_loyaltyID = Value
        End Set
    End Property
    Public Property t_loyaltyDiscountProperty() As String
        Get
            Return t_loyaltyDiscount
        End Get
        Set(ByVal Value As String)
            t_loyaltyDiscount = Value
        End Set
    End Property
    Public Property t_accountProperty() As Integer
        Get
            Return t_account
        End Get
        Set(ByVal Value As Integer)
            t_account = Value
        End Set
    End Property
    Public Property t_faxProperty() As String
        Get
            Return t_fax
        End Get
        Set(ByVal Value As String)
            t_fax = Value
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
#End Region
End Class
End Namespace
