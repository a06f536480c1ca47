' Holds one reservation's values: Integer staff and table ids, the date as separate parts (t_year
' as a Double, t_month as a String, t_day as an Integer), a duration as a Double, a whole Date in
' t_date, and two note strings. Each field has one read/write property that stores and returns the
' value unchanged. The date parts and t_date are set independently, so nothing here keeps them in
' agreement or checks that they form a real date.
Namespace DTO.Reservations
Public Class reservationDTO

#Region "Fields"
    Private t_staffID As Integer
    Private tableID As Integer
    ''' <summary>
    ''' The three date parts use three different types, so building a Date from them needs
    ''' conversions outside this class.
    ''' </summary>
    Private t_year As Double
    Private t_month As String
    Private t_day As Integer
    ''' <summary>
    ''' A Double, so fractional durations are stored as given, with no range check.
    ''' </summary>
    Private t_duration As Double
    Private t_notes As String
    ''' <summary>
    ''' On a new instance this reads Date.MinValue, not the current date.
    ''' </summary>
    Private t_date As Date
    Private t_KitchenNotes As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves the Integers and Doubles at 0, the strings as Nothing and t_date at Date.MinValue.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As Integer)

    End Sub
#End Region

#Region "Properties"
    Public Property t_staffIDProperty() As Integer
        Get
            Return t_staffID
        End Get
        Set(ByVal Value As Integer)
            t_staffID = Value
        End Set
    End Property
    Public Property tableIDProperty() As Integer
        Get
            Return tableID
        End Get
        Set(ByVal Value As Integer)
            tableID = Value
        End Set
    End Property
    Public Property t_yearProperty() As Double
        Get
            Return t_year
        End Get
        Set(ByVal Value As Double)
            t_year = Value
        End Set
    End Property
    Public Property t_monthProperty() As String
        Get
            Return t_month
        End Get
        Set(ByVal Value As String)
            t_month = Value
        End Set
    End Property
    Public Property t_dayProperty() As Integer
        Get
            Return t_day
        End Get
        Set(ByVal Value As Integer)
            t_day = Value
        End Set
    End Property
    Public Property t_durationProperty() As Double
        Get
            Return t_duration
        End Get
        Set(ByVal Value As Double)
            t_duration = Value
        End Set
    End Property
    Public Property t_notesProperty() As String
        Get
            Return t_notes
        End Get
        Set(ByVal Value As String)
            t_notes = Value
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
    Public Property t_KitchenNotesProperty() As String
        Get
            Return t_KitchenNotes
        End Get
        Set(ByVal Value As String)
            t_KitchenNotes = Value
        End Set
    End Property
#End Region

End Class
End Namespace
