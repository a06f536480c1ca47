Namespace DTO.Order
''' <summary>
''' Holds one Double amount and six String values, each returned exactly as assigned; no text here
''' is parsed or checked.
''' </summary>
Public Class tyroDTO

#Region "Fields"
    ''' <summary>
    ''' This is the only numeric field; 0 is both its default and a storable amount, so a zero
    ''' cannot show whether a value was set.
    ''' </summary>
    Private t_amount As Double
    Private t_auth_code As String
    Private t_card_type As String
    ''' <summary>
    ''' Identifiers are kept as text, so leading zeros and letters survive that an Integer would
    ''' drop.
    ''' </summary>
    Private t_gen_trans_id As String
    ''' <summary>
    ''' t_result and t_status are separate and unlinked; code that decides an outcome reads
    ''' whichever one the caller filled, and either may be Nothing.
    ''' </summary>
    Private t_result As String
    Private t_status As String
    Private t_trans_ref As String
#End Region

#Region "Properties"
    Public Property t_amountProperty() As Double
        Get
            Return t_amount
        End Get
        Set(ByVal Value As Double)
            t_amount = Value
        End Set
    End Property
    Public Property t_auth_codeProperty() As String
        Get
            Return t_auth_code
        End Get
        Set(ByVal Value As String)
            t_auth_code = Value
        End Set
    End Property
    Public Property t_card_typeProperty() As String
        Get
            Return t_card_type
        End Get
        Set(ByVal Value As String)
            t_card_type = Value
        End Set
    End Property
    Public Property t_gen_trans_idProperty() As String
        Get
            Return t_gen_trans_id
        End Get
        Set(ByVal Value As String)
            t_gen_trans_id = Value
        End Set
    End Property
    Public Property t_resultProperty() As String
        Get
            Return t_result
        End Get
        Set(ByVal Value As String)
            t_result = Value
        End Set
    End Property
    Public Property t_statusProperty() As String
        Get
            Return t_status
        End Get
        Set(ByVal Value As String)
            t_status = Value
        End Set
    End Property
    Public Property t_trans_refProperty() As String
        Get
            Return t_trans_ref
        End Get
        Set(ByVal Value As String)
            t_trans_ref = Value
        End Set
    End Property
#End Region
End Class
End Namespace
