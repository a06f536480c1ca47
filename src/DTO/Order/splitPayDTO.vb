Namespace DTO.Order
''' <summary>
''' Both values are Strings, so an amount such as "12.50" stays text; callers must convert it before
''' any sum, and an unset value reads as Nothing.
''' </summary>
Public Class splitPayDTO

#Region "Fields"
    Private t_amount As String
    Private t_paidBy As String
#End Region

#Region "Properties"
    Public Property t_amountProperty() As String
        Get
            Return t_amount
        End Get
        Set(ByVal Value As String)
            t_amount = Value
        End Set
    End Property
    Public Property t_paidByProperty() As String
        Get
            Return t_paidBy
        End Get
        Set(ByVal Value As String)
            t_paidBy = Value
        End Set
    End Property
#End Region
End Class
End Namespace
