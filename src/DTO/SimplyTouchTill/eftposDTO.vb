Namespace DTO.SimplyTouchTill
Public Class eftposDTO

#Region "Fields"
    Private isProcessed As Integer
    ''' <summary>
    ''' paymentTotal is a Double, a binary floating-point type, so amounts such as 0.1 are not held
    ''' exactly and a sum of several payments can differ from the decimal total by a tiny fraction;
    ''' compare with rounding rather than =.
    ''' </summary>
    Private paymentTotal As Double
    Private paymentType As String
#End Region

#Region "Properties"
    Public Property isProcessedProperty() As Integer
        Get
            Return isProcessed
        End Get
        Set(ByVal Value As Integer)
            isProcessed = Value
        End Set
    End Property
    Public Property paymentTotalProperty() As Double
        Get
            Return paymentTotal
        End Get
        Set(ByVal Value As Double)
            paymentTotal = Value
        End Set
    End Property
    Public Property paymentTypeProperty() As String
        Get
            Return paymentType
        End Get
        Set(ByVal Value As String)
            paymentType = Value
        End Set
    End Property
#End Region
End Class
End Namespace
