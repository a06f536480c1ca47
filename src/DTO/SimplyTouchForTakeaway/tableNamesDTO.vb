Namespace DTO.SimplyTouchForTakeaway
''' <summary>
''' floorPlanTables shows t_nameProperty as the button text and falls back to tableIDProperty when
''' the name is "" or Nothing, since VB's = counts Nothing as equal to "".
''' </summary>
Public Class tableNamesDTO

#Region "Fields"
    Private tableID As Integer
    Private t_name As String
    Private t_level As Integer
#End Region

#Region "Properties"
    Public Property tableIDProperty() As Integer
        Get
            Return tableID
        End Get
        Set(ByVal Value As Integer)
            tableID = Value
        End Set
    End Property
    Public Property t_nameProperty() As String
        Get
            Return t_name
        End Get
        Set(ByVal Value As String)
            t_name = Value
        End Set
    End Property
    Public Property t_levelProperty() As Integer
        Get
            Return t_level
        End Get
        Set(ByVal Value As Integer)
            t_level = Value
        End Set
    End Property
#End Region
End Class
End Namespace
