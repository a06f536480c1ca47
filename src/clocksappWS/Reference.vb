' Holds seven plain data classes that XmlSerializer writes to XML and reads back from it, each
' qualified by one shared service namespace. Each class keeps one private field per value and
' exposes it through a property. The setter stores the value and then calls that class's own
' RaisePropertyChanged, so any attached listener learns of every assignment. The Order values on
' XmlElement and XmlArray fix the sequence in which child elements are written, and that sequence
' must match what the other side of the exchange expects. The only link between classes is
' myRosterDTO, which holds an array of myRosterTimesDTO; the others stand alone and share no
' state.
Namespace clocksappWS

    ''' <summary>
    ''' Every class below repeats these attributes. Serializable permits runtime serialization,
    ''' DebuggerStepThrough makes the debugger step over the accessors, and DesignerCategory("code")
    ''' keeps the IDE from opening the class in a designer. XmlType puts the type's elements in the
    ''' service namespace; if that string changes, incoming elements no longer match and every
    ''' property is left at its default when reading.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class accountV1DTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer fields start at 0 and stay 0 when the matching element is missing from incoming
        ''' XML, so a zero read back cannot be told apart from an absent value.
        ''' </summary>
        Private isElrodexIntegratedPropertyField As Integer

        ''' <summary>
        ''' String fields start as Nothing. On output, XmlSerializer leaves out the element entirely
        ''' when the property is Nothing. On input, an empty element gives an empty string rather
        ''' than Nothing.
        ''' </summary>
        Private t_businessPropertyField As String

        Private t_namePropertyField As String

        Private t_mobilePropertyField As String

        Private t_emailPropertyField As String

        ''' <summary>
        ''' Held as an Integer, so leading zeros cannot survive: incoming text "0123" is read as 123
        ''' and written back as "123".
        ''' </summary>
        Private t_passcodePropertyField As Integer

        Private t_usercountPropertyField As Integer

        Private t_zonePropertyField As String

        ''' <summary>
        ''' Declared Double here and in chartRosterDTO but Integer in myStaffDTO, so a fractional
        ''' hours value survives in this class and not in that one.
        ''' </summary>
        Private t_hoursPropertyField As Double

        Private t_userIDPropertyField As Integer

        Private t_branchCountPropertyField As Integer

        ''' <summary>
        ''' The eighteen numbered fields t_pass1 through t_pass18 are all Integer, and they
        ''' serialize in sequence at Order 11 through 28, directly after t_branchCount.
        ''' </summary>
        Private t_pass1PropertyField As Integer

        Private t_pass2PropertyField As Integer

        Private t_pass3PropertyField As Integer

        Private t_pass4PropertyField As Integer

        Private t_pass5PropertyField As Integer

        Private t_pass6PropertyField As Integer

        Private t_pass7PropertyField As Integer

        Private t_pass8PropertyField As Integer

        Private t_pass9PropertyField As Integer

        Private t_pass10PropertyField As Integer

        Private t_pass11PropertyField As Integer

        Private t_pass12PropertyField As Integer

        Private t_pass13PropertyField As Integer

        Private t_pass14PropertyField As Integer

        Private t_pass15PropertyField As Integer

        Private t_pass16PropertyField As Integer

        Private t_pass17PropertyField As Integer

        Private t_pass18PropertyField As Integer

        Private t_isPhoneEnabledPropertyField As Integer

        ''' <summary>
        ''' Raised by each setter after the field has been assigned, so a handler that reads the
        ''' property back sees the new value. In Visual Basic, RaiseEvent does nothing when no
        ''' handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Once any member of a type carries an Order, XmlSerializer requires every serialized
        ''' member to carry one. A property added to this class therefore needs its own unique
        ''' Order, or serializing the type throws. Order 0 makes this the first child element
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property isElrodexIntegratedProperty() As Integer
            Get
                Return Me.isElrodexIntegratedPropertyField
            End Get
            Set
                ' The setter does not compare against the old value, so assigning the same number
                ' again still raises PropertyChanged. Listeners that do work in response must
                ' tolerate repeats.
                Me.isElrodexIntegratedPropertyField = value
                Me.RaisePropertyChanged("isElrodexIntegratedProperty")
            End Set
        End Property

        ''' <summary>
        ''' Orders 1 through 4 are strings. Any of them that is Nothing is simply left out of the
        ''' output, and the remaining elements keep their relative order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_businessProperty() As String
            Get
                Return Me.t_businessPropertyField
            End Get
            Set
                Me.t_businessPropertyField = value
                Me.RaisePropertyChanged("t_businessProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_nameProperty() As String
            Get
                Return Me.t_namePropertyField
            End Get
            Set
                Me.t_namePropertyField = value
                Me.RaisePropertyChanged("t_nameProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property t_mobileProperty() As String
            Get
                Return Me.t_mobilePropertyField
            End Get
            Set
                Me.t_mobilePropertyField = value
                Me.RaisePropertyChanged("t_mobileProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property t_emailProperty() As String
            Get
                Return Me.t_emailPropertyField
            End Get
            Set
                Me.t_emailPropertyField = value
                Me.RaisePropertyChanged("t_emailProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property t_passcodeProperty() As Integer
            Get
                Return Me.t_passcodePropertyField
            End Get
            Set
                Me.t_passcodePropertyField = value
                Me.RaisePropertyChanged("t_passcodeProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property t_usercountProperty() As Integer
            Get
                Return Me.t_usercountPropertyField
            End Get
            Set
                Me.t_usercountPropertyField = value
                Me.RaisePropertyChanged("t_usercountProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property t_zoneProperty() As String
            Get
                Return Me.t_zonePropertyField
            End Get
            Set
                Me.t_zonePropertyField = value
                Me.RaisePropertyChanged("t_zoneProperty")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer reads and writes Double in invariant XML form. For example, 7.5 travels as
        ''' "7.5" whatever the machine's culture, and text such as "7,5" fails to parse.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property t_hoursProperty() As Double
            Get
                Return Me.t_hoursPropertyField
            End Get
            Set
                Me.t_hoursPropertyField = value
                Me.RaisePropertyChanged("t_hoursProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property t_userIDProperty() As Integer
            Get
                Return Me.t_userIDPropertyField
            End Get
            Set
                Me.t_userIDPropertyField = value
                Me.RaisePropertyChanged("t_userIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property t_branchCountProperty() As Integer
            Get
                Return Me.t_branchCountPropertyField
            End Get
            Set
                Me.t_branchCountPropertyField = value
                Me.RaisePropertyChanged("t_branchCountProperty")
            End Set
        End Property

        ''' <summary>
        ''' Each t_passN property uses Order N + 10, so t_pass1 is 11 and t_pass18 is 28. Because
        ''' Order values must be unique, inserting a new element between t_branchCount and t_pass1
        ''' means renumbering every later Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property t_pass1Property() As Integer
            Get
                Return Me.t_pass1PropertyField
            End Get
            Set
                Me.t_pass1PropertyField = value
                Me.RaisePropertyChanged("t_pass1Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property t_pass2Property() As Integer
            Get
                Return Me.t_pass2PropertyField
            End Get
            Set
                Me.t_pass2PropertyField = value
                Me.RaisePropertyChanged("t_pass2Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)> _
        Public Property t_pass3Property() As Integer
            Get
                Return Me.t_pass3PropertyField
            End Get
            Set
                Me.t_pass3PropertyField = value
                Me.RaisePropertyChanged("t_pass3Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)> _
        Public Property t_pass4Property() As Integer
            Get
                Return Me.t_pass4PropertyField
            End Get
            Set
                Me.t_pass4PropertyField = value
                Me.RaisePropertyChanged("t_pass4Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)> _
        Public Property t_pass5Property() As Integer
            Get
                Return Me.t_pass5PropertyField
            End Get
            Set
                Me.t_pass5PropertyField = value
                Me.RaisePropertyChanged("t_pass5Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=16)> _
        Public Property t_pass6Property() As Integer
            Get
                Return Me.t_pass6PropertyField
            End Get
            Set
                Me.t_pass6PropertyField = value
                Me.RaisePropertyChanged("t_pass6Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=17)> _
        Public Property t_pass7Property() As Integer
            Get
                Return Me.t_pass7PropertyField
            End Get
            Set
                Me.t_pass7PropertyField = value
                Me.RaisePropertyChanged("t_pass7Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=18)> _
        Public Property t_pass8Property() As Integer
            Get
                Return Me.t_pass8PropertyField
            End Get
            Set
                Me.t_pass8PropertyField = value
                Me.RaisePropertyChanged("t_pass8Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)> _
        Public Property t_pass9Property() As Integer
            Get
                Return Me.t_pass9PropertyField
            End Get
            Set
                Me.t_pass9PropertyField = value
                Me.RaisePropertyChanged("t_pass9Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=20)> _
        Public Property t_pass10Property() As Integer
            Get
                Return Me.t_pass10PropertyField
            End Get
            Set
                Me.t_pass10PropertyField = value
                Me.RaisePropertyChanged("t_pass10Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=21)> _
        Public Property t_pass11Property() As Integer
            Get
                Return Me.t_pass11PropertyField
            End Get
            Set
                Me.t_pass11PropertyField = value
                Me.RaisePropertyChanged("t_pass11Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=22)> _
        Public Property t_pass12Property() As Integer
            Get
                Return Me.t_pass12PropertyField
            End Get
            Set
                Me.t_pass12PropertyField = value
                Me.RaisePropertyChanged("t_pass12Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=23)> _
        Public Property t_pass13Property() As Integer
            Get
                Return Me.t_pass13PropertyField
            End Get
            Set
                Me.t_pass13PropertyField = value
                Me.RaisePropertyChanged("t_pass13Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=24)> _
        Public Property t_pass14Property() As Integer
            Get
                Return Me.t_pass14PropertyField
            End Get
            Set
                Me.t_pass14PropertyField = value
                Me.RaisePropertyChanged("t_pass14Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=25)> _
        Public Property t_pass15Property() As Integer
            Get
                Return Me.t_pass15PropertyField
            End Get
            Set
                Me.t_pass15PropertyField = value
                Me.RaisePropertyChanged("t_pass15Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=26)> _
        Public Property t_pass16Property() As Integer
            Get
                Return Me.t_pass16PropertyField
            End Get
            Set
                Me.t_pass16PropertyField = value
                Me.RaisePropertyChanged("t_pass16Property")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=27)> _
        Public Property t_pass17Property() As Integer
            Get
                Return Me.t_pass17PropertyField
            End Get
            Set
                Me.t_pass17PropertyField = value
                Me.RaisePropertyChanged("t_pass17Property")
            End Set
        End Property

        ''' <summary>
        ''' t_pass18 at Order 28 is followed by t_isPhoneEnabled at 29, the last element this class
        ''' writes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)> _
        Public Property t_pass18Property() As Integer
            Get
                Return Me.t_pass18PropertyField
            End Get
            Set
                Me.t_pass18PropertyField = value
                Me.RaisePropertyChanged("t_pass18Property")
            End Set
        End Property

        ''' <summary>
        ''' This and isElrodexIntegratedProperty are Integers, not Booleans. The XML must therefore
        ''' carry a number; text such as "true" fails to parse here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)> _
        Public Property t_isPhoneEnabledProperty() As Integer
            Get
                Return Me.t_isPhoneEnabledPropertyField
            End Get
            Set
                Me.t_isPhoneEnabledPropertyField = value
                Me.RaisePropertyChanged("t_isPhoneEnabledProperty")
            End Set
        End Property

        ''' <summary>
        ''' Every setter in this class calls this helper. The name passed must match the property
        ''' name exactly, because listeners compare strings; a misspelling compiles without error
        ''' but leaves bound views stale. It is Protected so a derived class can raise notifications
        ''' for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Carries a branch string, a Double hours value and a date split into separate day, month and
    ''' year integers, written in that order.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class chartRosterDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_branchPropertyField As String

        Private t_hoursPropertyField As Double

        ''' <summary>
        ''' Day, month and year are independent Integers with no check that they form a real date.
        ''' For example, day 31 with month 2 is stored as given, while New DateTime(y, 2, 31) throws
        ''' ArgumentOutOfRangeException for any year, so validate before building a date from them.
        ''' </summary>
        Private t_dayPropertyField As Integer

        Private t_monthPropertyField As Integer

        Private t_yearPropertyField As Integer

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_branchProperty() As String
            Get
                Return Me.t_branchPropertyField
            End Get
            Set
                Me.t_branchPropertyField = value
                Me.RaisePropertyChanged("t_branchProperty")
            End Set
        End Property

        ''' <summary>
        ''' Same element name and Double type as accountV1DTO's hours, but here it sits at Order 1,
        ''' right after the branch.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_hoursProperty() As Double
            Get
                Return Me.t_hoursPropertyField
            End Get
            Set
                Me.t_hoursPropertyField = value
                Me.RaisePropertyChanged("t_hoursProperty")
            End Set
        End Property

        ''' <summary>
        ''' Orders 2 through 4 place the date parts after branch and hours, and a receiver reads
        ''' them back as three separate elements, not as one date value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_dayProperty() As Integer
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property t_monthProperty() As Integer
            Get
                Return Me.t_monthPropertyField
            End Get
            Set
                Me.t_monthPropertyField = value
                Me.RaisePropertyChanged("t_monthProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property t_yearProperty() As Integer
            Get
                Return Me.t_yearPropertyField
            End Get
            Set
                Me.t_yearPropertyField = value
                Me.RaisePropertyChanged("t_yearProperty")
            End Set
        End Property

        ''' <summary>
        ''' Same notification helper as in accountV1DTO. Each class declares its own copy, because
        ''' none of them shares a base type beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Serves as the item type of myRosterDTO.t_timesProperty. On its own it holds two strings,
    ''' serialized as suburb first and then time.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class myRosterTimesDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_suburbPropertyField As String

        ''' <summary>
        ''' Time is kept as text, so no parsing or time-zone conversion happens here; whatever
        ''' format the XML carries passes through unchanged.
        ''' </summary>
        Private t_timePropertyField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_suburbProperty() As String
            Get
                Return Me.t_suburbPropertyField
            End Get
            Set
                Me.t_suburbPropertyField = value
                Me.RaisePropertyChanged("t_suburbProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_timeProperty() As String
            Get
                Return Me.t_timePropertyField
            End Get
            Set
                Me.t_timePropertyField = value
                Me.RaisePropertyChanged("t_timeProperty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups a day string, an array of myRosterTimesDTO entries and an Integer weekend flag; it is
    ''' the only class here that nests another.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class myRosterDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' In chartRosterDTO, t_dayProperty is an Integer, but here the day is a String, so values
        ''' cannot be moved between the two classes without conversion.
        ''' </summary>
        Private t_dayPropertyField As String

        ''' <summary>
        ''' Holds the array reference itself. The getter hands out that same array, so a caller that
        ''' changes one of its elements alters this object's content without any notification.
        ''' </summary>
        Private t_timesPropertyField() As myRosterTimesDTO

        Private isWeekendPropertyField As Integer

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_dayProperty() As String
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes a wrapper element named after the property, with one child per item.
        ''' Each child is named after myRosterTimesDTO, because no XmlArrayItem overrides it. A
        ''' Nothing array writes no wrapper, and an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)> _
        Public Property t_timesProperty() As myRosterTimesDTO()
            Get
                Return Me.t_timesPropertyField
            End Get
            Set
                ' Only replacing the whole array raises PropertyChanged here; editing items inside
                ' it, or their own properties, raises nothing on this object.
                Me.t_timesPropertyField = value
                Me.RaisePropertyChanged("t_timesProperty")
            End Set
        End Property

        ''' <summary>
        ''' An Integer rather than a Boolean, so the XML must carry a number here. 0 is also the
        ''' value left when the element is missing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property isWeekendProperty() As Integer
            Get
                Return Me.isWeekendPropertyField
            End Get
            Set
                Me.isWeekendPropertyField = value
                Me.RaisePropertyChanged("isWeekendProperty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one staff entry: a staff string, staff and branch IDs, whole-number hours and a
    ''' zone string, serialized in that order.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class myStaffDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_staffPropertyField As String

        Private t_staffIDPropertyField As Integer

        ''' <summary>
        ''' An Integer here, so an hours element such as "7.5" makes deserialization fail, although
        ''' accountV1DTO and chartRosterDTO accept the same text as Double.
        ''' </summary>
        Private t_hoursPropertyField As Integer

        Private t_branchIDPropertyField As Integer

        ''' <summary>
        ''' Same name and String type as accountV1DTO's zone, but the two classes are unrelated
        ''' types, so values must be copied property by property.
        ''' </summary>
        Private t_zonePropertyField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_staffProperty() As String
            Get
                Return Me.t_staffPropertyField
            End Get
            Set
                Me.t_staffPropertyField = value
                Me.RaisePropertyChanged("t_staffProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_staffIDProperty() As Integer
            Get
                Return Me.t_staffIDPropertyField
            End Get
            Set
                Me.t_staffIDPropertyField = value
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_hoursProperty() As Integer
            Get
                Return Me.t_hoursPropertyField
            End Get
            Set
                Me.t_hoursPropertyField = value
                Me.RaisePropertyChanged("t_hoursProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property t_branchIDProperty() As Integer
            Get
                Return Me.t_branchIDPropertyField
            End Get
            Set
                Me.t_branchIDPropertyField = value
                Me.RaisePropertyChanged("t_branchIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property t_zoneProperty() As String
            Get
                Return Me.t_zonePropertyField
            End Get
            Set
                Me.t_zonePropertyField = value
                Me.RaisePropertyChanged("t_zoneProperty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Carries one location reading: an Integer identifier followed by time, longitude and
    ''' latitude, all three held as text.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class gpsDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Serialized first. This class neither looks the identifier up nor checks it against any
        ''' other record.
        ''' </summary>
        Private t_timesIDPropertyField As Integer

        Private t_timePropertyField As String

        ''' <summary>
        ''' Longitude and latitude are strings, so coordinates travel exactly as written, with no
        ''' numeric validation or rounding. To get numbers, a caller has to parse them, and
        ''' culture-sensitive parsing would misread a point as a group separator in cultures that
        ''' use a comma for decimals.
        ''' </summary>
        Private t_longitudePropertyField As String

        Private t_latitudePropertyField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_timesIDProperty() As Integer
            Get
                Return Me.t_timesIDPropertyField
            End Get
            Set
                Me.t_timesIDPropertyField = value
                Me.RaisePropertyChanged("t_timesIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_timeProperty() As String
            Get
                Return Me.t_timePropertyField
            End Get
            Set
                Me.t_timePropertyField = value
                Me.RaisePropertyChanged("t_timeProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_longitudeProperty() As String
            Get
                Return Me.t_longitudePropertyField
            End Get
            Set
                Me.t_longitudePropertyField = value
                Me.RaisePropertyChanged("t_longitudeProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property t_latitudeProperty() As String
            Get
                Return Me.t_latitudePropertyField
            End Get
            Set
                Me.t_latitudePropertyField = value
                Me.RaisePropertyChanged("t_latitudeProperty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a staff ID, a roster string and a branch ID, written in that order; nothing here
    ''' computes or checks which staff member the record refers to.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/")> _
    Public Class whoDidNotShowUp
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Staff and branch IDs share names and Integer types with myStaffDTO, but no code here
        ''' connects the two classes or checks that an ID exists.
        ''' </summary>
        Private t_staffIDPropertyField As Integer

        ''' <summary>
        ''' Roster detail is a single free-form String, so any structure inside it is left to the
        ''' code that reads this object.
        ''' </summary>
        Private t_rosterPropertyField As String

        Private t_branchIDPropertyField As Integer

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_staffIDProperty() As Integer
            Get
                Return Me.t_staffIDPropertyField
            End Get
            Set
                Me.t_staffIDPropertyField = value
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_rosterProperty() As String
            Get
                Return Me.t_rosterPropertyField
            End Get
            Set
                Me.t_rosterPropertyField = value
                Me.RaisePropertyChanged("t_rosterProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_branchIDProperty() As Integer
            Get
                Return Me.t_branchIDPropertyField
            End Get
            Set
                Me.t_branchIDPropertyField = value
                Me.RaisePropertyChanged("t_branchIDProperty")
            End Set
        End Property

        ''' <summary>
        ''' Same helper again, called by all three setters of this class with their exact property
        ''' names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
