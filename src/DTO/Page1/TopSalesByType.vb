Namespace DTO.Page1
''' <summary>
''' Holds three values with no derivation between them.
''' </summary>
Public Class TopSalesByType

#Region "Fields"
    ''' <summary>
    ''' The percentage is text and is not computed from t_sales: for sales of 25 out of 100, whoever
    ''' fills the object must write text matching 25 itself.
    ''' </summary>
    Private t_percentage As String
    Private t_sales As Double
    ''' <summary>
    ''' t_type reads as Nothing until it is set.
    ''' </summary>
    Private t_type As String
#End Region

#Region "Properties"
    Public Property t_percentageProperty() As String
        Get
            Return t_percentage
        End Get
        Set(ByVal Value As String)
            t_percentage = Value
        End Set
    End Property
    Public Property t_salesProperty() As Double
        Get
            Return t_sales
        End Get
        Set(ByVal Value As Double)
            t_sales = Value
        End Set
    End Property
    Public Property t_typeProperty() As String
        Get
            Return t_type
        End Get
        Set(ByVal Value As String)
            t_type = Value
        End Set
    End Property
#End Region
End Class
End Namespace
