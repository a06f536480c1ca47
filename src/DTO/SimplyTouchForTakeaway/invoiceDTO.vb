Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Holds four text values for an invoice header; each property stores its value unchanged with no
''' trimming or format check, so spacing or punctuation in t_phone or t_abn reaches readers exactly
''' as set.
''' </summary>
Public Class invoiceDTO

#Region "Fields"
    ''' <summary>
    ''' t_abn is a String, so leading zeros and embedded spaces survive, which a numeric type would
    ''' drop.
    ''' </summary>
    Private t_abn As String
    Private t_address As String
    Private t_businessName As String
    Private t_phone As String
#End Region

#Region "Properties"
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
#End Region
End Class
End Namespace
