Namespace DTO.Product
''' <summary>
''' Holds a category name and an Integer t_show; neither property validates, so t_show may hold any
''' Integer and starts at 0.
''' </summary>
Public Class quickCategoriesDTO

#Region "Fields"
    Private category As String
    Private t_show As Integer
#End Region

#Region "Properties"
    Public Property categoryProperty() As String
        Get
            Return category
        End Get
        Set(ByVal Value As String)
            category = Value
        End Set
    End Property
    Public Property t_showProperty() As Integer
        Get
            Return t_show
        End Get
        Set(ByVal Value As Integer)
            t_show = Value
        End Set
    End Property
#End Region
End Class
End Namespace
