Namespace DTO.Order
''' <summary>
''' Holds five values exactly as set, with the date kept as text rather than as a Date.
''' </summary>
Public Class rePrintDTO

#Region "Fields"
    Private ID As Integer
    ''' <summary>
    ''' Staff and table are free text and read back as Nothing until set.
    ''' </summary>
    Private t_staff As String
    Private t_table As String
    ''' <summary>
    ''' As a String, any date format is fixed when the value is assigned, and ordering by it is
    ''' textual, so "10/1" sorts before "9/1".
    ''' </summary>
    Private t_date As String
    ''' <summary>
    ''' This is an Integer count with no bound; 0 is both the default and a value that can be
    ''' stored.
    ''' </summary>
    Private t_count As Integer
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
    Public Property t_staffProperty() As String
        Get
            Return t_staff
        End Get
        Set(ByVal Value As String)
            t_staff = Value
        End Set
    End Property
    Public Property t_tableProperty() As String
        Get
            Return t_table
        End Get
        Set(ByVal Value As String)
            t_table = Value
        End Set
    End Property
    Public Property t_dateProperty() As String
        Get
            Return t_date
        End Get
        Set(ByVal Value As String)
            t_date = Value
        End Set
    End Property
    Public Property t_countProperty() As Integer
        Get
            Return t_count
        End Get
        Set(ByVal Value As Integer)
            t_count = Value
        End Set
    End Property
#End Region
End Class
End Namespace
