Namespace DTO.Customer
''' <summary>
''' Holds the voucher amount and ID as Strings and t_used as an Integer. The setters store values as
''' given, so no number parsing of the amount happens here.
''' </summary>
Public Class voucherToUseDTO

#Region "Fields"
    ''' <summary>
    ''' Reads 0 until set, and the class defines no allowed values for it.
    ''' </summary>
    Private t_used As Integer
    Private t_voucherAmount As String
    Private t_voucherID As String
    ''' <summary>
    ''' Unlike the other fields it has no t_ prefix, but it is stored and returned the same way.
    ''' </summary>
    Private tableName As String
#End Region

#Region "Properties"
    Public Property t_usedProperty() As Integer
        Get
            Return t_used
        End Get
        Set(ByVal Value As Integer)
            t_used = Value
        End Set
    End Property
    Public Property t_voucherAmountProperty() As String
        Get
            Return t_voucherAmount
        End Get
        Set(ByVal Value As String)
            t_voucherAmount = Value
        End Set
    End Property
    Public Property t_voucherIDProperty() As String
        Get
            Return t_voucherID
        End Get
        Set(ByVal Value As String)
            t_voucherID = Value
        End Set
    End Property
    Public Property tableNameProperty() As String
        Get
            Return tableName
        End Get
        Set(ByVal Value As String)
            tableName = Value
        End Set
    End Property
#End Region
End Class
End Namespace
