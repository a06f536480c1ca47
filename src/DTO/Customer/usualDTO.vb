Namespace DTO.Customer
''' <summary>
''' Bound to dgAll_SelectUsual: column 2 is the order ID read back, 3 the name shown.
''' </summary>
Public Class usualDTO

#Region "Fields"
    ''' <summary>
    ''' ID is distinct from t_customerID and t_orderID, and all three are Integers that read 0 until
    ''' set.
    ''' </summary>
    Private ID As Integer
    Private t_customerID As Integer
    ''' <summary>
    ''' Counting properties from 0 (ID, t_customerID, t_orderID), this is property 2, the order ID
    ''' column the summary says is read back.
    ''' </summary>
    Private t_orderID As Integer
    Private t_name As String
    ''' <summary>
    ''' As a Date, an unset value is Date.MinValue rather than Nothing, so a test for a missing date
    ''' has to compare with that value.
    ''' </summary>
    Private t_date As Date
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
    Public Property t_customerIDProperty() As Integer
        Get
            Return t_customerID
        End Get
        Set(ByVal Value As Integer)
            t_customerID = Value
        End Set
    End Property
    Public Property t_orderIDProperty() As Integer
        Get
            Return t_orderID
        End Get
        Set(ByVal Value As Integer)
            t_orderID = Value
        End Set
    End Property
    ''' <summary>
    ''' Property 3, the displayed name column.
    ''' </summary>
    Public Property t_nameProperty() As String
        Get
            Return t_name
        End Get
        Set(ByVal Value As String)
            t_name = Value
        End Set
    End Property
    Public Property t_dateProperty() As Date
        Get
            Return t_date
        End Get
        Set(ByVal Value As Date)
            t_date = Value
        End Set
    End Property
#End Region
End Class
End Namespace
