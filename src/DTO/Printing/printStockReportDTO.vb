' Holds one set of stock report values as plain mutable state. It has text fields for product,
' stock, printingString, createdBy and the t_businessName, t_abn, t_address and t_phone fields,
' plus Integer fields jan, feb, mar and average. Each field has one read/write property that
' stores and returns the value unchanged, with no checks. The layout matches
' printStockAllReportDTO without its barcode, category, supplier, price and cost members.
Namespace DTO.Printing
Public Class printStockReportDTO

#Region "Fields"
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    Private createdBy As String
    Private printingString As String
    Private t_product As String
    ''' <summary>
    ''' The three month fields and average are independent. For example, storing 10, 20 and 30
    ''' leaves average at 0 until its own property is assigned.
    ''' </summary>
    Private jan As Integer
    Private feb As Integer
    Private mar As Integer
    Private average As Integer
    ''' <summary>
    ''' t_stock is text although the month fields beside it are Integers, so the two kinds cannot be
    ''' compared without conversion.
    ''' </summary>
    Private t_stock As String

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every String as Nothing and the four Integers as 0, and values are then set through
    ''' the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal t_stock As String, ByVal average As Integer, ByVal mar As Integer, _
                          ByVal feb As Integer, ByVal jan As Integer, ByVal t_product As String, ByVal printingString As String, ByVal createdBy As String, _
                          ByVal t_phone As String, ByVal t_address As String, ByVal t_abn As String, _
                          ByVal t_businessName As String)

    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' No calculation happens here, so the value returned is the last one assigned, or 0 on a new
    ''' instance.
    ''' </summary>
    Public Property AverageProperty() As Integer
        Get
            Return average
        End Get
        Set(ByVal Value As Integer)
            average = Value
        End Set
    End Property
    Public Property CreatedByProperty() As String
        Get
            Return createdBy
        End Get
        Set(ByVal Value As String)
            createdBy = Value
        End Set
    End Property
    Public Property FebProperty() As Integer
        Get
            Return feb
        End Get
        Set(ByVal Value As Integer)
            feb = Value
        End Set
    End Property
    Public Property JanProperty() As Integer
        Get
            Return jan
        End Get
        Set(ByVal Value As Integer)
            jan = Value
        End Set
    End Property
    Public Property MarProperty() As Integer
        Get
            Return mar
        End Get
        Set(ByVal Value As Integer)
            mar = Value
        End Set
    End Property
    Public Property PrintingStringProperty() As String
        Get
            Return printingString
        End Get
        Set(ByVal Value As String)
            printingString = Value
        End Set
    End Property
    Public Property t_abnProperty() As String
        Get
            Return t_abn
        End Get
        Set(ByVal Value As String)
            t_abn = Value
        End Set
    End Property
    Public Property t_addressProperty() As String
        Get
            Return t_address
        End Get
        Set(ByVal Value As String)
            t_address = Value
        End Set
    End Property
    Public Property t_businessNameProperty() As String
        Get
            Return t_businessName
        End Get
        Set(ByVal Value As String)
            t_businessName = Value
        End Set
    End Property
    Public Property t_phoneProperty() As String
        Get
            Return t_phone
        End Get
        Set(ByVal Value As String)
            t_phone = Value
        End Set
    End Property
    Public Property t_productProperty() As String
        Get
            Return t_product
        End Get
        Set(ByVal Value As String)
            t_product = Value
        End Set
    End Property
    Public Property t_stockProperty() As String
        Get
            Return t_stock
        End Get
        Set(ByVal Value As String)
            t_stock = Value
        End Set
    End Property
#End Region
End Class
End Namespace
