Namespace DTO.Printing
''' <summary>
''' Holds six String values returned exactly as assigned, with amounts, IDs and dates already in
''' text form.
''' </summary>
Public Class printCustomerLoyaltyReportDTO

#Region "Fields"
    Private _Action As String
    ''' <summary>
    ''' Amount is not parsed here, so summing records needs a conversion first, since "5" + "7" on
    ''' Strings gives "57".
    ''' </summary>
    Private _Amount As String
    Private _Customer As String
    ''' <summary>
    ''' Keeping Customer_ID as text preserves leading zeros, and sorting by it is textual.
    ''' </summary>
    Private _Customer_ID As String
    ''' <summary>
    ''' Date is a reserved word in VB, hence the trailing underscore on Date_; the leading
    ''' underscore on the field keeps it distinct from the property, because VB names ignore case.
    ''' </summary>
    Private _Date_ As String
    Private _Invoice As String
#End Region

#Region "Properties"
    Public Property Action() As String
        Get
            Return _Action
        End Get
        Set(ByVal Value As String)
            _Action = Value
        End Set
    End Property
    Public Property Amount() As String
        Get
            Return _Amount
        End Get
        Set(ByVal Value As String)
            _Amount = Value
        End Set
    End Property
    Public Property Customer() As String
        Get
            Return _Customer
        End Get
        Set(ByVal Value As String)
            _Customer = Value
        End Set
    End Property
    Public Property Customer_ID() As String
        Get
            Return _Customer_ID
        End Get
        Set(ByVal Value As String)
            _Customer_ID = Value
        End Set
    End Property
    Public Property Date_() As String
        Get
            Return _Date_
        End Get
        Set(ByVal Value As String)
            _Date_ = Value
        End Set
    End Property
    Public Property Invoice() As String
        Get
            Return _Invoice
        End Get
        Set(ByVal Value As String)
            _Invoice = Value
        End Set
    End Property
#End Region
End Class
End Namespace
