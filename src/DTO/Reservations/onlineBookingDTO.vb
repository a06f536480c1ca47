Namespace DTO.Reservations
''' <summary>
''' One row of online booking settings: a session, covers, a message and one Integer per slot field.
''' </summary>
Public Class onlineBookingDTO


#Region "Fields"
    ''' <summary>
    ''' Defaults to 0 until set, so a 0 cannot be told apart from an ID that was never assigned.
    ''' </summary>
    Private ID As Integer
    ''' <summary>
    ''' t_session is free text. Nothing here checks it against a list of sessions, so two instances
    ''' can differ only by spelling or case.
    ''' </summary>
    Private t_session As String
    ''' <summary>
    ''' An Integer here, while reservationContactDTO and the panel DTOs hold covers as String.
    ''' Copying between them needs a conversion.
    ''' </summary>
    Private t_covers As Integer
    ''' <summary>
    ''' t_message stays Nothing until it is set, so code that reads it must handle Nothing.
    ''' </summary>
    Private t_message As String
    ''' <summary>
    ''' The slot fields run from t_7 to t_23, and each one is followed by a matching _half field,
    ''' giving 17 pairs or 34 Integers. Each slot is its own field and property, so code that walks
    ''' the slots has to name every one. Adding a slot means adding a field, a property and a
    ''' reference in every caller.
    ''' </summary>
    Private t_7 As Integer
    ''' <summary>
    ''' t_7 and t_7_half are read and written independently. Setting one leaves the other at its
    ''' previous value, which is 0 on a fresh instance.
    ''' </summary>
    Private t_7_half As Integer
    Private t_8 As Integer
    Private t_8_half As Integer
    Private t_9 As Integer
    Private t_9_half As Integer
    Private t_10 As Integer
    Private t_10_half As Integer
    Private t_11 As Integer
    Private t_11_half As Integer
    Private t_12 As Integer
    Private t_12_half As Integer
    Private t_13 As Integer
    Private t_13_half As Integer
    Private t_14 As Integer
    Private t_14_half As Integer
    Private t_15 As Integer
    Private t_15_half As Integer
    Private t_16 As Integer
    Private t_16_half As Integer
    Private t_17 As Integer
    Private t_17_half As Integer
    Private t_18 As Integer
    Private t_18_half As Integer
    Private t_19 As Integer
    Private t_19_half As Integer
    Private t_20 As Integer
    Private t_20_half As Integer
    Private t_21 As Integer
    Private t_21_half As Integer
    Private t_22 As Integer
    Private t_22_half As Integer
    Private t_23 As Integer
    ''' <summary>
    ''' This is the last slot field. Every slot defaults to 0 until it is set.
    ''' </summary>
    Private t_23_half As Integer
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every slot at 0 and the text fields Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal ID As Integer)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' IDProperty has no uniqueness check. Two instances can carry the same ID, and nothing in this
    ''' class compares them.
    ''' </summary>
    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property
    Public Property t_sessionProperty() As String
        Get
            Return t_session
        End Get
        Set(ByVal Value As String)
            t_session = Value
        End Set
    End Property
    ''' <summary>
    ''' Because t_covers is an Integer, assigning from text takes a conversion such as CInt.
    ''' CInt("12") gives 12, while text such as "twelve" throws before this setter ever runs.
    ''' </summary>
    Public Property t_coversProperty() As Integer
        Get
            Return t_covers
        End Get
        Set(ByVal Value As Integer)
            t_covers = Value
        End Set
    End Property
    Public Property t_messageProperty() As String
        Get
            Return t_message
        End Get
        Set(ByVal Value As String)
            t_message = Value
        End Set
    End Property
    ''' <summary>
    ''' Every slot property accepts any Integer, including negatives, with no range check.
    ''' </summary>
    Public Property t_7Property() As Integer
        Get
            Return t_7
        End Get
        Set(ByVal Value As Integer)
            t_7 = Value
        End Set
    End Property
    ''' <summary>
    ''' Each _half property reads and writes only its own field. It is never derived from, or
    ''' written through, its paired whole slot.
    ''' </summary>
    Public Property t_7_halfProperty() As Integer
        Get
            Return t_7_half
        End Get
        Set(ByVal Value As Integer)
            t_7_half = Value
        End Set
    End Property
    Public Property t_8Property() As Integer
        Get
            Return t_8
        End Get
        Set(ByVal Value As Integer)
            t_8 = Value
        End Set
    End Property
    Public Property t_8_halfProperty() As Integer
        Get
            Return t_8_half
        End Get
        Set(ByVal Value As Integer)
            t_8_half = Value
        End Set
    End Property
    Public Property t_9Property() As Integer
        Get
            Return t_9
        End Get
        Set(ByVal Value As Integer)
            t_9 = Value
        End Set
    End Property
    Public Property t_9_halfProperty() As Integer
        Get
            Return t_9_half
        End Get
        Set(ByVal Value As Integer)
            t_9_half = Value
        End Set
    End Property
    ''' <summary>
    ''' The slot properties are declared in the same order as their fields, from t_7 to t_23, each
    ''' followed by its _half. Code that walks them by hand usually follows that order, so keep a
    ''' new slot in sequence.
    ''' </summary>
    Public Property t_10Property() As Integer
        Get
            Return t_10
        End Get
        Set(ByVal Value As Integer)
            t_10 = Value
        End Set
    End Property
    Public Property t_10_halfProperty() As Integer
        Get
            Return t_10_half
        End Get
        Set(ByVal Value As Integer)
            t_10_half = Value
        End Set
    End Property
    Public Property t_11Property() As Integer
        Get
            Return t_11
        End Get
        Set(ByVal Value As Integer)
            t_11 = Value
        End Set
    End Property
    Public Property t_11_halfProperty() As Integer
        Get
            Return t_11_half
        End Get
        Set(ByVal Value As Integer)
            t_11_half = Value
        End Set
    End Property
    Public Property t_12Property() As Integer
        Get
            Return t_12
        End Get
        Set(ByVal Value As Integer)
            t_12 = Value
        End Set
    End Property
    Public Property t_12_halfProperty() As Integer
        Get
            Return t_12_half
        End Get
        Set(ByVal Value As Integer)
            t_12_half = Value
        End Set
    End Property
    Public Property t_13Property() As Integer
        Get
            Return t_13
        End Get
        Set(ByVal Value As Integer)
            t_13 = Value
        End Set
    End Property
    Public Property t_13_halfProperty() As Integer
        Get
            Return t_13_half
        End Get
        Set(ByVal Value As Integer)
            t_13_half = Value
        End Set
    End Property
    Public Property t_14Property() As Integer
        Get
            Return t_14
        End Get
        Set(ByVal Value As Integer)
            t_14 = Value
        End Set
    End Property
    Public Property t_14_halfProperty() As Integer
        Get
            Return t_14_half
        End Get
        Set(ByVal Value As Integer)
            t_14_half = Value
        End Set
    End Property
    ''' <summary>
    ''' A loop over the slots cannot be written without reflection or an explicit list of property
    ''' names. If a sum leaves out one property, such as t_15_halfProperty, that slot is silently
    ''' dropped rather than raising an error.
    ''' </summary>
    Public Property t_15Property() As Integer
        Get
            Return t_15
        End Get
        Set(ByVal Value As Integer)
            t_15 = Value
        End Set
    End Property
    Public Property t_15_halfProperty() As Integer
        Get
            Return t_15_half
        End Get
        Set(ByVal Value As Integer)
            t_15_half = Value
        End Set
    End Property
    Public Property t_16Property() As Integer
        Get
            Return t_16
        End Get
        Set(ByVal Value As Integer)
            t_16 = Value
        End Set
    End Property
    Public Property t_16_halfProperty() As Integer
        Get
            Return t_16_half
        End Get
        Set(ByVal Value As Integer)
            t_16_half = Value
        End Set
    End Property
    Public Property t_17Property() As Integer
        Get
            Return t_17
        End Get
        Set(ByVal Value As Integer)
            t_17 = Value
        End Set
    End Property
    Public Property t_17_halfProperty() As Integer
        Get
            Return t_17_half
        End Get
        Set(ByVal Value As Integer)
            t_17_half = Value
        End Set
    End Property
    Public Property t_18Property() As Integer
        Get
            Return t_18
        End Get
        Set(ByVal Value As Integer)
            t_18 = Value
        End Set
    End Property
    Public Property t_18_halfProperty() As Integer
        Get
            Return t_18_half
        End Get
        Set(ByVal Value As Integer)
            t_18_half = Value
        End Set
    End Property
    ''' <summary>
    ''' Each getter returns a copy of an Integer, so changing the returned value does not alter the
    ''' stored slot until the setter is called.
    ''' </summary>
    Public Property t_19Property() As Integer
        Get
            Return t_19
        End Get
        Set(ByVal Value As Integer)
            t_19 = Value
        End Set
    End Property
    Public Property t_19_halfProperty() As Integer
        Get
            Return t_19_half
        End Get
        Set(ByVal Value As Integer)
            t_19_half = Value
        End Set
    End Property
    Public Property t_20Property() As Integer
        Get
            Return t_20
        End Get
        Set(ByVal Value As Integer)
            t_20 = Value
        End Set
    End Property
    Public Property t_20_halfProperty() As Integer
        Get
            Return t_20_half
        End Get
        Set(ByVal Value As Integer)
            t_20_half = Value
        End Set
    End Property
    Public Property t_21Property() As Integer
        Get
            Return t_21
        End Get
        Set(ByVal Value As Integer)
            t_21 = Value
        End Set
    End Property
    Public Property t_21_halfProperty() As Integer
        Get
            Return t_21_half
        End Get
        Set(ByVal Value As Integer)
            t_21_half = Value
        End Set
    End Property
    ''' <summary>
    ''' Summing all 34 slots in an Integer overflows only when the total passes 2,147,483,647. VB
    ''' then raises an OverflowException, unless integer overflow checking has been turned off.
    ''' </summary>
    Public Property t_22Property() As Integer
        Get
            Return t_22
        End Get
        Set(ByVal Value As Integer)
            t_22 = Value
        End Set
    End Property
    Public Property t_22_halfProperty() As Integer
        Get
            Return t_22_half
        End Get
        Set(ByVal Value As Integer)
            t_22_half = Value
        End Set
    End Property
    Public Property t_23Property() As Integer
        Get
            Return t_23
        End Get
        Set(ByVal Value As Integer)
            t_23 = Value
        End Set
    End Property
    ''' <summary>
    ''' t_23_halfProperty ends the slot properties. Like every slot, it reads 0 on a new instance,
    ''' so a caller cannot tell a slot set to 0 from one that was never set.
    ''' </summary>
    Public Property t_23_halfProperty() As Integer
        Get
            Return t_23_half
        End Get
        Set(ByVal Value As Integer)
            t_23_half = Value
        End Set
    End Property
#End Region

End Class
End Namespace
