Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' Carries a staff ID, a staff name and a reason as three separate fields; nothing ties
''' staffNameProperty to staffIDProperty, so a mismatched pair is stored as given, and the strings
''' read Nothing and the ID 0 until set.
''' </summary>
Public Class tillHistoryDTO

#Region "Fields"
    Private staffID As Integer
    Private staffName As String
    Private t_reason As String
#End Region

#Region "Properties"
    Public Property staffIDProperty() As Integer
        Get
            Return staffID
        End Get
        Set(ByVal Value As Integer)
            staffID = Value
        End Set
    End Property
    Public Property staffNameProperty() As String
        Get
            Return staffName
        End Get
        Set(ByVal Value As String)
            staffName = Value
        End Set
    End Property
    Public Property t_reasonProperty() As String
        Get
            Return t_reason
        End Get
        Set(ByVal Value As String)
            t_reason = Value
        End Set
    End Property
#End Region
End Class
End Namespace
