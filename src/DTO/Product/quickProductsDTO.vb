Namespace DTO.Product
''' <summary>
''' Holds one entry with its own ID and a separate productID, both Integers starting at 0; every
''' property is a plain pass-through, and no link between the two keys is enforced.
''' </summary>
Public Class quickProductsDTO

#Region "Fields"
    ''' <summary>
    ''' color and picture are kept as plain text; nothing here parses them, so a malformed value
    ''' only shows up in whatever code later reads it.
    ''' </summary>
    Private color As String
    Private description As String
    Private ID As Integer
    Private picture As String
    ''' <summary>
    ''' productID is an Integer here but a String in customProducts, so copying between them needs a
    ''' conversion.
    ''' </summary>
    Private productID As Integer
    Private t_show As Integer
#End Region

#Region "Properties"
    Public Property colorProperty() As String
        Get
            Return color
        End Get
        Set(ByVal Value As String)
            color = Value
        End Set
    End Property
    Public Property descriptionProperty() As String
        Get
            Return description
        End Get
        Set(ByVal Value As String)
            description = Value
        End Set
    End Property
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property pictureProperty() As String
        Get
            Return picture
        End Get
        Set(ByVal Value As String)
            picture = Value
        End Set
    End Property
    Public Property productIDProperty() As Integer
        Get
            Return productID
        End Get
        Set(ByVal Value As Integer)
            productID = Value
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
