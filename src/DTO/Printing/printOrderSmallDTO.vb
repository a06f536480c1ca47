' Holds the values for one order printout as plain mutable state. Each private field below is read
' and written through one public property that returns exactly what was last stored, with no
' validation, trimming, formatting or link between fields, so the properties can be set in any
' order. Apart from barcodeByte (Byte()) and t_lineVisible (Integer), every value is a String, so
' amounts such as t_gst, t_total or t_changeDue hold whatever text was assigned, and any
' arithmetic on them needs parsing elsewhere. A new instance starts with every String and the
' array as Nothing and t_lineVisible as 0.
Namespace DTO.Printing
Public Class printOrderSmallDTO

#Region "Fields"
    ''' <summary>
    ''' String fields default to Nothing, so a property read before it is set returns Nothing, and
    ''' calling a member such as Length on that result throws a NullReferenceException.
    ''' </summary>
    Private t_businessName As String     'BusinessName
    Private t_abn As String
    Private t_address As String
    Private t_phone As String
    Private serverBy As String
    Private t_notes As String     'notes
    ''' <summary>
    ''' lineGap, lineGap1 and lineGap2 are three separate fields with their own properties, so
    ''' setting one leaves the other two unchanged.
    ''' </summary>
    Private descriptionTotal As String
    Private lineGap As String
    Private theLine As String
    Private theLinePrice As String
    ''' <summary>
    ''' t_gst, t_adjustment, t_total, t_payment and t_changeDue are stored independently as text, so
    ''' setting any one of them never recalculates or checks the others.
    ''' </summary>
    Private t_gst As String     'gst
    Private t_adjustment As String
    Private lineGap1 As String
    Private t_total As String     'total
    Private lineGap2 As String
    Private t_payment As String   'payment
    Private t_changeDue As String     'ChangeDue
    Private t_date As String     ' Date
    Private t_thanks As String
    ''' <summary>
    ''' The field holds an array reference, so it shares the caller's array rather than a copy of
    ''' it.
    ''' </summary>
    Private barcodeByte As Byte()
    ''' <summary>
    ''' An Integer, so any value in its range is stored as given, and a new instance reads 0.
    ''' </summary>
    Private t_lineVisible As Integer
    Private t_docketInformation As String
    ''' <summary>
    ''' t_docketInformation, t_customerNameTopLine and t_subtotal, like the rest, stay Nothing until
    ''' their properties are assigned.
    ''' </summary>
    Private t_customerNameTopLine As String
    Private t_subtotal As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its type default, and values reach the fields through the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal t_notes As String, ByVal t_changeDue As String, _
                   ByVal theLinePrice As String, ByVal barcodeByte As Byte(), _
                   ByVal t_thanks As String, ByVal t_date As String, _
                   ByVal t_payment As String, ByVal lineGap2 As String, _
                   ByVal t_total As String, ByVal lineGap1 As String, _
                   ByVal t_adjustment As String, ByVal t_gst As String, _
                   ByVal theLine As String, ByVal lineGap As String, _
                   ByVal descriptionTotal As String, ByVal serverBy As String, _
                   ByVal t_phone As String, ByVal t_address As String, _
                   ByVal t_abn As String, ByVal t_businessName As String)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' The getter hands back the stored array itself, so changing its bytes after reading them also
    ''' changes what this object holds. Assigning Nothing leaves the field empty.
    ''' </summary>
    Public Property BarcodeByteProperty() As Byte()
        Get
            Return barcodeByte
        End Get
        Set(ByVal Value As Byte())
            barcodeByte = Value
        End Set
    End Property
    Public Property DescriptionTotalProperty() As String
        Get
            Return descriptionTotal
        End Get
        Set(ByVal Value As String)
            descriptionTotal = Value
        End Set
    End Property
    Public Property LineGap1Property() As String
        Get
            Return lineGap1
        End Get
        Set(ByVal Value As String)
            lineGap1 = Value
        End Set
    End Property
    Public Property LineGap2Property() As String
        Get
            Return lineGap2
        End Get
        Set(ByVal Value As String)
            lineGap2 = Value
        End Set
    End Property
    Public Property LineGapProperty() As String
        Get
            Return lineGap
        End Get
        Set(ByVal Value As String)
            lineGap = Value
        End Set
    End Property
    Public Property ServerByProperty() As String
        Get
            Return serverBy
        End Get
        Set(ByVal Value As String)
            serverBy = Value
        End Set
    End Property
    Public Property T_abnProperty() As String
        Get
            Return t_abn
        End Get
        Set(ByVal Value As String)
            t_abn = Value
        End Set
    End Property
    Public Property T_addressProperty() As String
        Get
            Return t_address
        End Get
        Set(ByVal Value As String)
            t_address = Value
        End Set
    End Property
    Public Property T_adjustmentProperty() As String
        Get
            Return t_adjustment
        End Get
        Set(ByVal Value As String)
            t_adjustment = Value
        End Set
    End Property
    Public Property T_businessNameProperty() As String
        Get
            Return t_businessName
        End Get
        Set(ByVal Value As String)
            t_businessName = Value
        End Set
    End Property
    Public Property T_changeDueProperty() As String
        Get
            Return t_changeDue
        End Get
        Set(ByVal Value As String)
            t_changeDue = Value
        End Set
    End Property
    Public Property T_dateProperty() As String
        Get
            Return t_date
        End Get
        Set(ByVal Value As String)
            t_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting the GST text has no effect on t_total or t_subtotal, because each setter writes only
    ''' its own field.
    ''' </summary>
    Public Property T_gstProperty() As String
        Get
            Return t_gst
        End Get
        Set(ByVal Value As String)
            t_gst = Value
        End Set
    End Property
    Public Property T_notesProperty() As String
        Get
            Return t_notes
        End Get
        Set(ByVal Value As String)
            t_notes = Value
        End Set
    End Property
    Public Property T_paymentProperty() As String
        Get
            Return t_payment
        End Get
        Set(ByVal Value As String)
            t_payment = Value
        End Set
    End Property
    Public Property T_phoneProperty() As String
        Get
            Return t_phone
        End Get
        Set(ByVal Value As String)
            t_phone = Value
        End Set
    End Property
    Public Property T_thanksProperty() As String
        Get
            Return t_thanks
        End Get
        Set(ByVal Value As String)
            t_thanks = Value
        End Set
    End Property
    Public Property T_totalProperty() As String
        Get
            Return t_total
        End Get
        Set(ByVal Value As String)
            t_total = Value
        End Set
    End Property
    Public Property TheLinePriceProperty() As String
        Get
            Return theLinePrice
        End Get
        Set(ByVal Value As String)
            theLinePrice = Value
        End Set
    End Property
    Public Property TheLineProperty() As String
        Get
            Return theLine
        End Get
        Set(ByVal Value As String)
            theLine = Value
        End Set
    End Property
    ''' <summary>
    ''' These last four properties start with a lower-case t, unlike the T_ ones above. VB names are
    ''' case-insensitive, so a second property named T_lineVisibleProperty could not be declared
    ''' next to this one.
    ''' </summary>
    Public Property t_lineVisibleProperty() As Integer
        Get
            Return t_lineVisible
        End Get
        Set(ByVal Value As Integer)
            t_lineVisible = Value
        End Set
    End Property
    Public Property t_docketInformationProperty() As String
        Get
            Return t_docketInformation
        End Get
        Set(ByVal Value As String)
            t_docketInformation = Value
        End Set
    End Property
    Public Property t_customerNameTopLineProperty() As String
        Get
            Return t_customerNameTopLine
        End Get
        Set(ByVal Value As String)
            t_customerNameTopLine = Value
        End Set
    End Property
    ''' <summary>
    ''' t_subtotal is independent of t_total and t_gst, so nothing here keeps the subtotal, tax and
    ''' total consistent with each other.
    ''' </summary>
    Public Property t_subtotalProperty() As String
        Get
            Return t_subtotal
        End Get
        Set(ByVal Value As String)
            t_subtotal = Value
        End Set
    End Property

#End Region
End Class
End Namespace
