Namespace DTO
Public Class mainIntegerDTO

#Region "Fields"
    ''' <summary>
    ''' t_name holds an Integer rather than text, and reads 0 until a caller sets it.
    ''' </summary>
    Private t_name As Integer
#End Region

#Region "Properties"
    Public Property t_nameProperty() As Integer
        Get
            Return t_name
        End Get
        Set(ByVal Value As Integer)
            t_name = Value
        End Set
    End Property
#End Region
End Class
End Namespace
