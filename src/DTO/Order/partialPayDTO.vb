Namespace DTO.Order
''' <summary>
''' Holds two Integers with no rule between them; both start at 0, so an unset t_paidBy reads the
''' same as a stored 0.
''' </summary>
Public Class partialPayDTO

#Region "Fields"
    Private t_ID As Integer
    Private t_paidBy As Integer
#End Region

#Region "Properties"
    Public Property t_IDProperty() As Integer
        Get
            Return t_ID
        End Get
        Set(ByVal Value As Integer)
            t_ID = Value
        End Set
    End Property
    Public Property t_paidByProperty() As Integer
        Get
            Return t_paidBy
        End Get
        Set(ByVal Value As Integer)
            t_paidBy = Value
        End Set
    End Property
#End Region
End Class
End Namespace
