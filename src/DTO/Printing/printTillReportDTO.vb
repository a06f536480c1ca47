Namespace DTO.Printing
''' <summary>
''' Holds eight text lines, t_line1 to t_line8, and nothing else. A report with more than eight
''' lines does not fit this class.
''' </summary>
Public Class printTillReportDTO

#Region "Fields"
    ''' <summary>
    ''' The numbers one to eight exist only in the field names; there is no array or indexer. Code
    ''' that writes lines in order has to name each property in turn.
    ''' </summary>
    Private t_line1 As String
    Private t_line2 As String
    Private t_line3 As String
    Private t_line4 As String
    Private t_line5 As String
    Private t_line6 As String
    Private t_line7 As String
    Private t_line8 As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves all eight lines Nothing until they are set.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As String)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' An unset line reads back as Nothing, not as an empty string. For example, a three-line
    ''' report leaves t_line4 through t_line8 as Nothing, and printing code that handles all eight
    ''' has to allow for those gaps.
    ''' </summary>
    Public Property t_line1Property() As String
        Get
            Return t_line1
        End Get
        Set(ByVal Value As String)
            ' The setter stores the string as given. Nothing stops a value from containing line
            ' breaks, so one property can carry several printed lines if the caller puts them
            ' there.
            t_line1 = Value
        End Set
    End Property
    Public Property t_line2Property() As String
        Get
            Return t_line2
        End Get
        Set(ByVal Value As String)
            t_line2 = Value
        End Set
    End Property
    Public Property t_line3Property() As String
        Get
            Return t_line3
        End Get
        Set(ByVal Value As String)
            t_line3 = Value
        End Set
    End Property
    Public Property t_line4Property() As String
        Get
            Return t_line4
        End Get
        Set(ByVal Value As String)
            t_line4 = Value
        End Set
    End Property
    Public Property t_line5Property() As String
        Get
            Return t_line5
        End Get
        Set(ByVal Value As String)
            t_line5 = Value
        End Set
    End Property
    Public Property t_line6Property() As String
        Get
            Return t_line6
        End Get
        Set(ByVal Value As String)
            t_line6 = Value
        End Set
    End Property
    Public Property t_line7Property() As String
        Get
            Return t_line7
        End Get
        Set(ByVal Value As String)
            t_line7 = Value
        End Set
    End Property
    ''' <summary>
    ''' t_line8Property behaves like the other seven: no check, no trimming, and Nothing until set.
    ''' </summary>
    Public Property t_line8Property() As String
        Get
            Return t_line8
        End Get
        Set(ByVal Value As String)
            t_line8 = Value
        End Set
    End Property

#End Region
End Class
End Namespace
