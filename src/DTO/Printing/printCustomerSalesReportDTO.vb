Namespace DTO.Printing
''' <summary>
''' Holds six String values kept as assigned, and none is derived from another.
''' </summary>
Public Class printCustomerSalesReportDTO

#Region "Fields"
    ''' <summary>
    ''' Email is not checked for format.
    ''' </summary>
    Private _Email As String
    ''' <summary>
    ''' Mobile and Phone are separate Strings, so leading zeros are kept and neither is copied into
    ''' the other.
    ''' </summary>
    Private _Mobile As String
    ''' <summary>
    ''' Name and Surname stay apart, and no full name is built here.
    ''' </summary>
    Private _Name As String
    Private _Phone As String
    Private _Surname As String
    ''' <summary>
    ''' Total is text, so sorting by it is textual ("100" before "20"), and arithmetic needs a
    ''' conversion first.
    ''' </summary>
    Private _Total As String
#End Region

#Region "Properties"
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal Value As String)
            _Email = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal Value As String)
            _Mobile = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return _Phone
        End Get
        Set(ByVal Value As String)
            _Phone = Value
        End Set
    End Property
    Public Property Surname() As String
        Get
            Return _Surname
        End Get
        Set(ByVal Value As String)
            _Surname = Value
        End Set
    End Property
    Public Property Total() As String
        Get
            Return _Total
        End Get
        Set(ByVal Value As String)
            _Total = Value
        End Set
    End Property
#End Region
End Class
End Namespace
