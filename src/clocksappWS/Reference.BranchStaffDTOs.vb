' Three serializable data classes hold staff records, entries about who is working, and branch
' records, for exchange as XML through XmlSerializer. Each class pairs private backing fields with
' public properties. The XmlElement Order values on those properties fix the sequence of child
' elements within each type. Every setter stores its value and then raises PropertyChanged with
' the property's own name, so listeners can refresh after each assignment. The classes share no
' state and call nothing outside themselves.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace clocksappWS

    ''' <summary>
    ''' Holds one staff record of thirteen values. XmlType puts the type and its elements in the
    ''' given namespace, so XML in any other namespace is not matched to these properties.
    ''' DebuggerStepThrough makes Step Into skip over these accessors while debugging.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://clocksapp.example/AWS/ClocksApp/")>  _
    Public Class staffDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields start at their type defaults: 0 for Integer and Double, and Nothing for
        ''' String. They keep those defaults until a setter or the deserializer assigns them. Only
        ''' the matching property should write a field, because writing the field directly skips the
        ''' PropertyChanged notification.
        ''' </summary>
        Private t_staffIDPropertyField As Integer

        Private t_branchPropertyField As String

        Private t_staffPropertyField As String

        Private t_titlePropertyField As String

        ''' <summary>
        ''' Stored as Integer, so leading zeros are not kept: a passcode written as 0123 is held and
        ''' serialized as 123.
        ''' </summary>
        Private t_passcodePropertyField As Integer

        Private t_picturePropertyField As String

        Private t_branchIDPropertyField As Integer

        Private t_contactPropertyField As String

        ''' <summary>
        ''' The three wage fields are Double, which is binary floating point, so decimal amounts are
        ''' not always exact. For example, adding 0.1 ten times gives 0.9999999999999999 rather than
        ''' exactly 1.
        ''' </summary>
        Private t_wagePropertyField As Double

        Private t_wageWeekendPropertyField As Double

        Private t_wageHolidayPropertyField As Double

        Private t_emailPropertyField As String

        Private t_pushPropertyField As Integer

        ''' <summary>
        ''' Order 0 makes this the first child element, and the values run from 0 to 12 in
        ''' declaration order. Once any member of a type has an Order, XmlSerializer throws if
        ''' another serialized public member lacks one, so a new property needs its own Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_staffIDProperty() As Integer
            Get
                Return Me.t_staffIDPropertyField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads
                ' t_staffIDProperty already sees the new value.
                Me.t_staffIDPropertyField = value
                ' The event fires on every assignment, even when the value is unchanged: setting 5
                ' twice raises two notifications. XmlSerializer also goes through these setters
                ' while reading, although usually no handler is attached yet.
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_branchProperty() As String
            Get
                Return Me.t_branchPropertyField
            End Get
            Set
                Me.t_branchPropertyField = value
                ' This name string must equal the property name exactly. If the property is
                ' renamed but the literal is not, listeners that match on the new name never see
                ' its changes.
                Me.RaisePropertyChanged("t_branchProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_staffProperty() As String
            Get
                Return Me.t_staffPropertyField
            End Get
            Set
                Me.t_staffPropertyField = value
                Me.RaisePropertyChanged("t_staffProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_titleProperty() As String
            Get
                Return Me.t_titlePropertyField
            End Get
            Set
                Me.t_titlePropertyField = value
                Me.RaisePropertyChanged("t_titleProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_passcodeProperty() As Integer
            Get
                Return Me.t_passcodePropertyField
            End Get
            Set
                Me.t_passcodePropertyField = value
                Me.RaisePropertyChanged("t_passcodeProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_pictureProperty() As String
            Get
                Return Me.t_picturePropertyField
            End Get
            Set
                Me.t_picturePropertyField = value
                Me.RaisePropertyChanged("t_pictureProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property t_branchIDProperty() As Integer
            Get
                Return Me.t_branchIDPropertyField
            End Get
            Set
                Me.t_branchIDPropertyField = value
                Me.RaisePropertyChanged("t_branchIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property t_contactProperty() As String
            Get
                Return Me.t_contactPropertyField
            End Get
            Set
                Me.t_contactPropertyField = value
                Me.RaisePropertyChanged("t_contactProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property t_wageProperty() As Double
            Get
                Return Me.t_wagePropertyField
            End Get
            Set
                Me.t_wagePropertyField = value
                ' No range or sign check is made here, so a negative or zero wage is stored and
                ' announced just like any other value.
                Me.RaisePropertyChanged("t_wageProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property t_wageWeekendProperty() As Double
            Get
                Return Me.t_wageWeekendPropertyField
            End Get
            Set
                Me.t_wageWeekendPropertyField = value
                Me.RaisePropertyChanged("t_wageWeekendProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property t_wageHolidayProperty() As Double
            Get
                Return Me.t_wageHolidayPropertyField
            End Get
            Set
                Me.t_wageHolidayPropertyField = value
                Me.RaisePropertyChanged("t_wageHolidayProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property t_emailProperty() As String
            Get
                Return Me.t_emailPropertyField
            End Get
            Set
                Me.t_emailPropertyField = value
                Me.RaisePropertyChanged("t_emailProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property t_pushProperty() As Integer
            Get
                Return Me.t_pushPropertyField
            End Get
            Set
                Me.t_pushPropertyField = value
                Me.RaisePropertyChanged("t_pushProperty")
            End Set
        End Property

        ''' <summary>
        ''' Declaring the event with Implements satisfies INotifyPropertyChanged. Handlers attached
        ''' here receive this instance as the sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that a derived class can notify for its own properties. RaiseEvent with no
        ''' handlers attached does nothing, so no null check is needed. Handlers run on the thread
        ''' that called the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one entry of fifteen values, using the same attribute set as staffDTO. Only the Order
    ''' values below decide the element sequence, not the order in which the fields are declared.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="https://clocksapp.example/AWS/ClocksApp/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class whosWorkingDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_branchPropertyField As String

        Private t_titlePropertyField As String

        Private t_picturePropertyField As String

        Private t_staffPropertyField As String

        ''' <summary>
        ''' The start appears in four separate fields: this string, the Date in
        ''' t_startPropertyField, and the Integer hour and minute. No setter keeps them in step, so
        ''' code that changes one must set the others itself.
        ''' </summary>
        Private t_startedPropertyField As String

        ''' <summary>
        ''' Declared as Integer rather than Boolean, and the class does not limit it to 0 and 1.
        ''' </summary>
        Private t_islatePropertyField As Integer

        Private t_staffIDPropertyField As Integer

        ''' <summary>
        ''' Date is a value type, so when the element is absent the property keeps Date.MinValue
        ''' rather than Nothing. Code that checks for a missing start must compare against
        ''' Date.MinValue.
        ''' </summary>
        Private t_startPropertyField As Date

        Private t_branchIDPropertyField As Integer

        ''' <summary>
        ''' The same default applies here. The string in t_finishedTimePropertyField is a separate
        ''' value that this Date does not update.
        ''' </summary>
        Private t_finishPropertyField As Date

        Private t_rosterPropertyField As String

        Private t_timesIDPropertyField As Integer

        Private t_startHourPropertyField As Integer

        Private t_startMinutePropertyField As Integer

        Private t_finishedTimePropertyField As String

        ''' <summary>
        ''' Order is counted per type, so it restarts at 0 here. t_branchProperty comes first in
        ''' this class, although it is second in staffDTO.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property t_branchProperty() As String
            Get
                Return Me.t_branchPropertyField
            End Get
            Set(ByVal value As String)
                Me.t_branchPropertyField = value
                Me.RaisePropertyChanged("t_branchProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property t_titleProperty() As String
            Get
                Return Me.t_titlePropertyField
            End Get
            Set(ByVal value As String)
                Me.t_titlePropertyField = value
                Me.RaisePropertyChanged("t_titleProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property t_pictureProperty() As String
            Get
                Return Me.t_picturePropertyField
            End Get
            Set(ByVal value As String)
                Me.t_picturePropertyField = value
                Me.RaisePropertyChanged("t_pictureProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property t_staffProperty() As String
            Get
                Return Me.t_staffPropertyField
            End Get
            Set(ByVal value As String)
                Me.t_staffPropertyField = value
                Me.RaisePropertyChanged("t_staffProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property t_startedProperty() As String
            Get
                Return Me.t_startedPropertyField
            End Get
            Set(ByVal value As String)
                Me.t_startedPropertyField = value
                Me.RaisePropertyChanged("t_startedProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property t_islateProperty() As Integer
            Get
                Return Me.t_islatePropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_islatePropertyField = value
                Me.RaisePropertyChanged("t_islateProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property t_staffIDProperty() As Integer
            Get
                Return Me.t_staffIDPropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_staffIDPropertyField = value
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer writes a Date as xs:dateTime text, so the Kind of the assigned Date
        ''' affects whether a time zone offset is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property t_startProperty() As Date
            Get
                Return Me.t_startPropertyField
            End Get
            Set(ByVal value As Date)
                Me.t_startPropertyField = value
                Me.RaisePropertyChanged("t_startProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
        Public Property t_branchIDProperty() As Integer
            Get
                Return Me.t_branchIDPropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_branchIDPropertyField = value
                Me.RaisePropertyChanged("t_branchIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
        Public Property t_finishProperty() As Date
            Get
                Return Me.t_finishPropertyField
            End Get
            Set(ByVal value As Date)
                Me.t_finishPropertyField = value
                Me.RaisePropertyChanged("t_finishProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
        Public Property t_rosterProperty() As String
            Get
                Return Me.t_rosterPropertyField
            End Get
            Set(ByVal value As String)
                Me.t_rosterPropertyField = value
                Me.RaisePropertyChanged("t_rosterProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)> _
        Public Property t_timesIDProperty() As Integer
            Get
                Return Me.t_timesIDPropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_timesIDPropertyField = value
                Me.RaisePropertyChanged("t_timesIDProperty")
            End Set
        End Property

        ''' <summary>
        ''' The value is not range checked: the setter accepts any Integer, so 25 or -1 is stored
        ''' and announced unchanged. The same holds for t_startMinuteProperty, where 75 is accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)> _
        Public Property t_startHourProperty() As Integer
            Get
                Return Me.t_startHourPropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_startHourPropertyField = value
                Me.RaisePropertyChanged("t_startHourProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)> _
        Public Property t_startMinuteProperty() As Integer
            Get
                Return Me.t_startMinutePropertyField
            End Get
            Set(ByVal value As Integer)
                Me.t_startMinutePropertyField = value
                Me.RaisePropertyChanged("t_startMinuteProperty")
            End Set
        End Property

        ''' <summary>
        ''' This property takes the last Order, 14. A property added to this class would need Order
        ''' 15 to be written after it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)> _
        Public Property t_finishedTimeProperty() As String
            Get
                Return Me.t_finishedTimePropertyField
            End Get
            Set(ByVal value As String)
                Me.t_finishedTimePropertyField = value
                Me.RaisePropertyChanged("t_finishedTimeProperty")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event. A listener attached to one instance is not told about
        ''' changes to any other instance, even one with the same t_staffIDProperty.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on each call and carries only the name,
            ' never the old or new value. Handlers read the property again to get the value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds one branch record of seven values. It shares names such as t_branchIDProperty and
    ''' t_branchProperty with the other two classes, but each class keeps its own copy, so changing
    ''' a branch here does not reach any staffDTO or whosWorkingDTO.
    ''' </summary>
    <System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://clocksapp.example/AWS/ClocksApp/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031")>  _
    Public Class branchDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_branchIDPropertyField As Integer

        Private t_branchPropertyField As String

        ''' <summary>
        ''' An Integer passcode like the one in staffDTO, with the same loss of leading zeros. The
        ''' two fields are independent and nothing links them.
        ''' </summary>
        Private t_passcodePropertyField As Integer

        ''' <summary>
        ''' Nothing in this class recounts this value from staff records. It changes only when
        ''' assigned through its setter or by deserialization.
        ''' </summary>
        Private t_employeecountPropertyField As Integer

        ''' <summary>
        ''' Double, so fractional hours such as 7.5 are kept, with the same binary rounding as the
        ''' wage fields.
        ''' </summary>
        Private t_hoursPropertyField As Double

        Private t_isMapPropertyField As Integer

        ''' <summary>
        ''' A plain string that this class neither parses nor validates. Any text, including
        ''' Nothing, is stored as given.
        ''' </summary>
        Private t_zonePropertyField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_branchIDProperty() As Integer
            Get
                Return Me.t_branchIDPropertyField
            End Get
            Set
                Me.t_branchIDPropertyField = value
                Me.RaisePropertyChanged("t_branchIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_branchProperty() As String
            Get
                Return Me.t_branchPropertyField
            End Get
            Set
                Me.t_branchPropertyField = value
                Me.RaisePropertyChanged("t_branchProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_passcodeProperty() As Integer
            Get
                Return Me.t_passcodePropertyField
            End Get
            Set
                Me.t_passcodePropertyField = value
                Me.RaisePropertyChanged("t_passcodeProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_employeecountProperty() As Integer
            Get
                Return Me.t_employeecountPropertyField
            End Get
            Set
                Me.t_employeecountPropertyField = value
                Me.RaisePropertyChanged("t_employeecountProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_hoursProperty() As Double
            Get
                Return Me.t_hoursPropertyField
            End Get
            Set
                Me.t_hoursPropertyField = value
                Me.RaisePropertyChanged("t_hoursProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_isMapProperty() As Integer
            Get
                Return Me.t_isMapPropertyField
            End Get
            Set
                Me.t_isMapPropertyField = value
                Me.RaisePropertyChanged("t_isMapProperty")
            End Set
        End Property

        ''' <summary>
        ''' Order 6 is the last value in this class. A new branch property needs a higher Order to
        ''' appear after it in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property t_zoneProperty() As String
            Get
                Return Me.t_zonePropertyField
            End Get
            Set
                Me.t_zonePropertyField = value
                Me.RaisePropertyChanged("t_zoneProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' As in the other classes, the event is raised after the field is assigned, and it
            ' fires even when the assigned value equals the old one.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
