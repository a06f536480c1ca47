Namespace DTO.Product
''' <summary>
''' Pairs a product name with a Double total; both properties pass straight to their fields, and
''' Total starts at 0 until set.
''' </summary>
Public Class productWeightDTO

#Region "Fields"
    Private _Product As String
    Private _Total As Double
#End Region

#Region "Properties"
    Public Property Product() As String
        Get
            Return _Product
        End Get
        Set(ByVal Value As String)
            _Product = Value
        End Set
    End Property
    Public Property Total() As Double
        Get
            Return _Total
        End Get
        Set(ByVal Value As Double)
            _Total = Value
        End Set
    End Property
#End Region
End Class
End Namespace
