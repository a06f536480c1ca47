Namespace DTO.Popups
''' <summary>
''' Six values are stored exactly as assigned, with no rule linking any of them.
''' </summary>
Public Class popupDTO

#Region "Fields"
    Private ID As Integer
    ''' <summary>
    ''' This is held as an Integer, not a Color; turning it into a colour is left to whoever reads
    ''' it, and 0 is also the default.
    ''' </summary>
    Private t_color As Integer
    ''' <summary>
    ''' t_extra and t_extraString are independent: setting t_extra to 2.5 leaves t_extraString as
    ''' Nothing until it is assigned too.
    ''' </summary>
    Private t_extra As Double
    Private t_extraString As String
    ''' <summary>
    ''' This is an Integer with no enforced range, and nothing in this class counts or iterates with
    ''' it.
    ''' </summary>
    Private t_loop As Integer
    Private t_name As String
#End Region

#Region "Properties"
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property t_colorProperty() As Integer
        Get
            Return t_color
        End Get
        Set(ByVal Value As Integer)
            t_color = Value
        End Set
    End Property
    Public Property t_extraProperty() As Double
        Get
            Return t_extra
        End Get
        Set(ByVal Value As Double)
            t_extra = Value
        End Set
    End Property
    Public Property t_extraStringProperty() As String
        Get
            Return t_extraString
        End Get
        Set(ByVal Value As String)
            t_extraString = Value
        End Set
    End Property
    Public Property t_loopProperty() As Integer
        Get
            Return t_loop
        End Get
        Set(ByVal Value As Integer)
            t_loop = Value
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
#End Region
End Class
End Namespace
