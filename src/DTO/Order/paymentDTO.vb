Namespace DTO.Order
''' <summary>
''' Each value is stored exactly as set, and nothing checks paid against any total or requires
''' t_orderID before use.
''' </summary>
Public Class paymentDTO

#Region "Fields"
    Private paid As Double
    ''' <summary>
    ''' A Date is a value type, so this always holds a date; until it is set it equals
    ''' Date.MinValue, which is also what Nothing converts to for a Date.
    ''' </summary>
    Private t_datePaid As Date
    Private t_ID As Integer
    Private t_orderID As Integer
    ''' <summary>
    ''' This is free text with no list of allowed values, so any comparison against it depends on
    ''' the exact spelling and case the caller stored.
    ''' </summary>
    Private t_paymentMethod As String
#End Region

#Region "Properties"
    Public Property paidProperty() As Double
        Get
            Return paid
        End Get
        Set(ByVal Value As Double)
            paid = Value
        End Set
    End Property
    Public Property t_datePaidProperty() As Date
        Get
            Return t_datePaid
        End Get
        Set(ByVal Value As Date)
            t_datePaid = Value
        End Set
    End Property
    Public Property t_IDProperty() As Integer
        Get
            Return t_ID
        End Get
        Set(ByVal Value As Integer)
            t_ID = Value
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
    Public Property t_paymentMethodProperty() As String
        Get
            Return t_paymentMethod
        End Get
        Set(ByVal Value As String)
            t_paymentMethod = Value
        End Set
    End Property
#End Region
End Class
End Namespace
