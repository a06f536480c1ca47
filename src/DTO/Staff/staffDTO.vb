Namespace DTO.Staff
''' <summary>
''' Holds one staff member; t_adminProperty is an Integer with no check on set, so any number can be
''' stored and only the reading code decides what counts as admin, while t_name reads Nothing and
''' the IDs 0 until set.
''' </summary>
Public Class staffDTO

#Region "Fields"
    Private t_admin As Integer
    Private t_name As String
    Private t_staffID As Integer
#End Region

#Region "Properties"
    Public Property t_adminProperty() As Integer
        Get
            Return t_admin
        End Get
        Set(ByVal Value As Integer)
            t_admin = Value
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
    Public Property t_staffIDProperty() As Integer
        Get
            Return t_staffID
        End Get
        Set(ByVal Value As Integer)
            t_staffID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
