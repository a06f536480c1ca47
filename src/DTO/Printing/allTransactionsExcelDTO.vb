Namespace DTO.Printing
''' <summary>
''' All four values are Strings, so numbers arrive preformatted, and sorting by Order_ID compares
''' text, which puts "10" before "9".
''' </summary>
Public Class allTransactionsExcelDTO

#Region "Fields"
    ''' <summary>
    ''' VB names ignore case, so each backing field needs its leading underscore to differ from the
    ''' property of the same word.
    ''' </summary>
    Private _Cash_Drawer As String
    Private _Description As String
    ''' <summary>
    ''' Expected is text, so totalling it needs a conversion first.
    ''' </summary>
    Private _Expected As String
    Private _Order_ID As String
#End Region

#Region "Properties"
    Public Property Cash_Drawer() As String
        Get
            Return _Cash_Drawer
        End Get
        Set(ByVal Value As String)
            _Cash_Drawer = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property Expected() As String
        Get
            Return _Expected
        End Get
        Set(ByVal Value As String)
            _Expected = Value
        End Set
    End Property
    Public Property Order_ID() As String
        Get
            Return _Order_ID
        End Get
        Set(ByVal Value As String)
            _Order_ID = Value
        End Set
    End Property
#End Region
End Class
End Namespace
