Namespace DTO.SimplyTouchTill
Public Class tillDTO

#Region "Fields"
    ''' <summary>
    ''' t_date is kept as a String, not a Date, so no parsing or format check happens on set;
    ''' sorting or comparing these values compares text, where "10/01" sorts before "9/01".
    ''' </summary>
    Private t_date As String
    Private t_orderID As Integer
    Private t_paymentID As Integer
#End Region

#Region "Properties"
    Public Property t_dateProperty() As String
        Get
            Return t_date
        End Get
        Set(ByVal Value As String)
            t_date = Value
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
    Public Property t_paymentIDProperty() As Integer
        Get
            Return t_paymentID
        End Get
        Set(ByVal Value As Integer)
            t_paymentID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
