Namespace DTO.SimplyTouchForTakeaway
Public Class scaleSettingsDTO

#Region "Fields"
    Private isActive As Integer
#End Region

#Region "Properties"
    Public Property isActiveProperty() As Integer
        Get
            Return isActive
        End Get
        Set(ByVal Value As Integer)
            isActive = Value
        End Set
    End Property
#End Region
End Class
End Namespace
