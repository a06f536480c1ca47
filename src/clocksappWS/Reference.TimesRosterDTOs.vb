' Five data classes describe the XML shapes of a times record, its actual-time and roster entries,
' a start/finish picture pair and a flat roster row. XmlSerializer reads and writes them through
' their public properties, using the namespace named on each class's XmlType attribute and the
' element sequence fixed by the Order values. timesDTO is the only composite: it holds arrays of
' timesActualDTO and timesRosterDTO next to its own staff and date fields, so one element carries
' both kinds of entry. Every setter stores its value and then calls its class's own
' RaisePropertyChanged, so listeners hear about every assignment, including those the serializer
' makes while filling a new object.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace clocksappWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pos.example/AWS/ClocksApp/")>  _
    Public Class timesDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As an Integer this defaults to 0 when the element is missing from the XML, so a 0 read
        ''' back can't be told apart from an absent value; value-type fields like this are always
        ''' written, even when still 0.
        ''' </summary>
        Private t_staffIDPropertyField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing; the serializer writes no element for a Nothing string
        ''' and leaves the field Nothing when the element is absent, while an empty element reads
        ''' back as an empty string.
        ''' </summary>
        Private t_staffPropertyField As String
        
        ''' <summary>
        ''' No length or content rule is applied to this or any other string here; whatever text is
        ''' assigned is stored and serialized unchanged, with XML special characters escaped by the
        ''' serializer.
        ''' </summary>
        Private t_titlePropertyField As String
        
        ''' <summary>
        ''' Day, month and year are three independent Integers; nothing here checks that they form a
        ''' real calendar date, so day 31 with month 2 is stored and written as is.
        ''' </summary>
        Private t_dayPropertyField As Integer
        
        Private t_monthPropertyField As Integer
        
        ''' <summary>
        ''' Code that builds a Date from the three parts with New Date(year, month, day) gets an
        ''' ArgumentOutOfRangeException for an impossible combination such as month 13, since no
        ''' check happens on assignment.
        ''' </summary>
        Private t_yearPropertyField As Integer
        
        ''' <summary>
        ''' The array stays Nothing until assigned, and the serializer writes no wrapper element for
        ''' Nothing, so readers must test for Nothing as well as for zero length; an empty wrapper
        ''' element reads back as a zero-length array.
        ''' </summary>
        Private t_actualPropertyField() As timesActualDTO
        
        ''' <summary>
        ''' Independent of the actual-time array: the two may differ in length, and nothing here
        ''' pairs an entry in one with an entry in the other by index or by any field.
        ''' </summary>
        Private t_rosterPropertyField() As timesRosterDTO
        
        ''' <summary>
        ''' A stored figure, not a calculated one; changing or replacing either array leaves this
        ''' value untouched, so whoever fills the arrays must also set it for it to match them.
        ''' </summary>
        Private t_totalMinutesPropertyField As Integer
        
        ''' <summary>
        ''' Held as text only; nothing here builds it from the day, month and year fields or checks
        ''' that it agrees with them.
        ''' </summary>
        Private t_datesummaryPropertyField As String
        
        ''' <summary>
        ''' The contact string also appears on timesActualDTO and timesRosterDTO; those are separate
        ''' fields, and setting this one does not change the copies in the nested entries.
        ''' </summary>
        Private t_contactPropertyField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_staffIDProperty() As Integer
            Get
                ' Getters return the field directly with no side effect, so reading a property
                ' never raises PropertyChanged.
                Return Me.t_staffIDPropertyField
            End Get
            Set
                ' The setter has no equality check: assigning the same value again still raises
                ' PropertyChanged, and so does every assignment the serializer makes while
                ' reading, though a freshly built object has no handlers yet.
                Me.t_staffIDPropertyField = value
                ' The literal must match the property name exactly, because bindings and other
                ' listeners compare it by name; renaming the property without changing this string
                ' makes updates stop without any error.
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_staffProperty() As String
            Get
                Return Me.t_staffPropertyField
            End Get
            Set
                Me.t_staffPropertyField = value
                ' Storing before notifying matters: a handler that reads the property back during
                ' the event sees the new value, which reversing these two lines would break.
                Me.RaisePropertyChanged("t_staffProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_titleProperty() As String
            Get
                Return Me.t_titlePropertyField
            End Get
            Set
                Me.t_titlePropertyField = value
                ' Only a full assignment raises the event; since strings are immutable there is no
                ' way to change this value in place without passing through the setter.
                Me.RaisePropertyChanged("t_titleProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_dayProperty() As Integer
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                ' No range check: 0, negative numbers or 32 are all accepted and raise
                ' PropertyChanged just like a valid day.
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_monthProperty() As Integer
            Get
                Return Me.t_monthPropertyField
            End Get
            Set
                Me.t_monthPropertyField = value
                ' The month is not validated against the day, so setting month before day or the
                ' other way round never triggers a correction or an error.
                Me.RaisePropertyChanged("t_monthProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_yearProperty() As Integer
            Get
                Return Me.t_yearPropertyField
            End Get
            Set
                Me.t_yearPropertyField = value
                ' Each part raises its own event, so changing a whole date takes three separate
                ' notifications, and a listener may see a mix of old and new parts in between.
                Me.RaisePropertyChanged("t_yearProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
        Public Property t_actualProperty() As timesActualDTO()
            Get
                ' Returns the stored array instance itself, so a caller that changes an element in
                ' place alters this object without any PropertyChanged on the timesDTO.
                Return Me.t_actualPropertyField
            End Get
            Set
                ' Replacing the whole array is the only change to this member that notifies the
                ' parent; edits inside one entry raise that entry's own PropertyChanged instead,
                ' so a listener wanting both must subscribe to each element too.
                Me.t_actualPropertyField = value
                Me.RaisePropertyChanged("t_actualProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7)>  _
        Public Property t_rosterProperty() As timesRosterDTO()
            Get
                Return Me.t_rosterPropertyField
            End Get
            Set
                ' Assigning Nothing is allowed and notifies like any other value; the array
                ' element then disappears from the next serialized output.
                Me.t_rosterPropertyField = value
                Me.RaisePropertyChanged("t_rosterProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property t_totalMinutesProperty() As Integer
            Get
                Return Me.t_totalMinutesPropertyField
            End Get
            Set
                ' Any Integer is accepted, including negative values; nothing recomputes or checks
                ' this against the durations held in the array entries.
                Me.t_totalMinutesPropertyField = value
                Me.RaisePropertyChanged("t_totalMinutesProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property t_datesummaryProperty() As String
            Get
                Return Me.t_datesummaryPropertyField
            End Get
            Set
                ' The summary text is free-form; the setter neither trims nor validates it.
                Me.t_datesummaryPropertyField = value
                Me.RaisePropertyChanged("t_datesummaryProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property t_contactProperty() As String
            Get
                Return Me.t_contactPropertyField
            End Get
            Set
                Me.t_contactPropertyField = value
                Me.RaisePropertyChanged("t_contactProperty")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create a hidden backing delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly; handlers attach with
        ''' AddHandler or through a WithEvents variable.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class and subclasses can raise the event, and a subclass can
        ''' pass its own property names through it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before testing it means a handler removed on
            ' another thread between the test and the call can't leave a Nothing delegate to
            ' invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the backing field is Nothing and the call does nothing; that is
            ' the state of every new object until a listener attaches.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance and the argument carries only the property name, not
                ' the old or new value, so a listener must read the property again to get the
                ' value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pos.example/AWS/ClocksApp/")>  _
    Public Class timesActualDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike timesDTO this entry has no staff identifier, so the staff member it belongs to is
        ''' known only from an enclosing timesDTO or from the caller.
        ''' </summary>
        Private t_timesIDPropertyField As Integer
        
        ''' <summary>
        ''' Start and finish are each split into an hour Integer and a minute Integer; nothing
        ''' enforces 0 to 23 or 0 to 59, and nothing checks that finish comes after start.
        ''' </summary>
        Private t_hour_startPropertyField As Integer
        
        Private t_minute_startPropertyField As Integer
        
        Private t_hour_finishPropertyField As Integer
        
        ''' <summary>
        ''' The four start and finish parts can be set in any order and one at a time, so the entry
        ''' can hold a half-updated time while a caller is still assigning them.
        ''' </summary>
        Private t_minute_finishPropertyField As Integer
        
        ''' <summary>
        ''' Whatever text is assigned is written as element content; this class does not check the
        ''' format or size of either picture string.
        ''' </summary>
        Private t_picture_startPropertyField As String
        
        Private t_picture_finishPropertyField As String
        
        Private t_summaryPropertyField As String
        
        ''' <summary>
        ''' Held as text beside t_datePropertyField and the separate day, month and year fields; no
        ''' code here derives any of them from the others, so the three forms can disagree.
        ''' </summary>
        Private t_dateformattedPropertyField As String
        
        ''' <summary>
        ''' An Integer rather than a Boolean, so the XML carries a number and any Integer value
        ''' round-trips; nothing here limits it to two values.
        ''' </summary>
        Private t_forgotPropertyField As Integer
        
        ''' <summary>
        ''' Date is a value type, so it holds Date.MinValue when never set or when the element is
        ''' missing, and it is always written as an xs:dateTime element.
        ''' </summary>
        Private t_datePropertyField As Date
        
        ''' <summary>
        ''' Another Integer flag; like t_forgotPropertyField it accepts any number and defaults to 0
        ''' when absent.
        ''' </summary>
        Private t_livePropertyField As Integer
        
        ''' <summary>
        ''' These day, month and year parts duplicate what t_datePropertyField holds, but the
        ''' setters keep no link between them, so changing one form leaves the other as it was.
        ''' </summary>
        Private t_dayPropertyField As Integer
        
        Private t_monthPropertyField As Integer
        
        Private t_yearPropertyField As Integer
        
        ''' <summary>
        ''' Separate from the contact field on the enclosing timesDTO, so the two can carry
        ''' different text.
        ''' </summary>
        Private t_contactPropertyField As String
        
        ''' <summary>
        ''' A second set of start and finish hour and minute fields sits beside the recorded ones;
        ''' the class keeps the two sets independent and compares neither with the other.
        ''' </summary>
        Private t_hour_start_optimalPropertyField As Integer
        
        Private t_minute_start_optimalPropertyField As Integer
        
        Private t_hour_finish_optimalPropertyField As Integer
        
        Private t_minute_finish_optimalPropertyField As Integer
        
        ''' <summary>
        ''' Duration is stored as received; setting the start or finish fields does not recompute
        ''' it, so a caller that changes times must set these as well for them to stay consistent.
        ''' </summary>
        Private t_durationHoursPropertyField As Integer
        
        ''' <summary>
        ''' Nothing carries minutes into hours, so a minutes value of 60 or more is kept as given
        ''' instead of being folded into t_durationHoursPropertyField.
        ''' </summary>
        Private t_durationMinutesPropertyField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_timesIDProperty() As Integer
            Get
                ' Every property here carries an Order value, which the serializer demands once
                ' any member of a type uses one; a new property added without Order makes the
                ' serializer throw InvalidOperationException when it is built for this type.
                Return Me.t_timesIDPropertyField
            End Get
            Set
                Me.t_timesIDPropertyField = value
                Me.RaisePropertyChanged("t_timesIDProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_hour_startProperty() As Integer
            Get
                Return Me.t_hour_startPropertyField
            End Get
            Set
                Me.t_hour_startPropertyField = value
                Me.RaisePropertyChanged("t_hour_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_minute_startProperty() As Integer
            Get
                Return Me.t_minute_startPropertyField
            End Get
            Set
                Me.t_minute_startPropertyField = value
                Me.RaisePropertyChanged("t_minute_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_hour_finishProperty() As Integer
            Get
                Return Me.t_hour_finishPropertyField
            End Get
            Set
                Me.t_hour_finishPropertyField = value
                Me.RaisePropertyChanged("t_hour_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_minute_finishProperty() As Integer
            Get
                Return Me.t_minute_finishPropertyField
            End Get
            Set
                Me.t_minute_finishPropertyField = value
                Me.RaisePropertyChanged("t_minute_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_picture_startProperty() As String
            Get
                Return Me.t_picture_startPropertyField
            End Get
            Set
                Me.t_picture_startPropertyField = value
                Me.RaisePropertyChanged("t_picture_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property t_picture_finishProperty() As String
            Get
                Return Me.t_picture_finishPropertyField
            End Get
            Set
                Me.t_picture_finishPropertyField = value
                Me.RaisePropertyChanged("t_picture_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property t_summaryProperty() As String
            Get
                Return Me.t_summaryPropertyField
            End Get
            Set
                Me.t_summaryPropertyField = value
                Me.RaisePropertyChanged("t_summaryProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property t_dateformattedProperty() As String
            Get
                Return Me.t_dateformattedPropertyField
            End Get
            Set
                Me.t_dateformattedPropertyField = value
                Me.RaisePropertyChanged("t_dateformattedProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property t_forgotProperty() As Integer
            Get
                Return Me.t_forgotPropertyField
            End Get
            Set
                Me.t_forgotPropertyField = value
                Me.RaisePropertyChanged("t_forgotProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property t_dateProperty() As Date
            Get
                Return Me.t_datePropertyField
            End Get
            Set
                ' The assigned Date keeps its Kind; the serializer writes a UTC value with a Z
                ' suffix, a local one with an offset and an unspecified one with neither, so that
                ' choice affects what a reader receives.
                Me.t_datePropertyField = value
                Me.RaisePropertyChanged("t_dateProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property t_liveProperty() As Integer
            Get
                Return Me.t_livePropertyField
            End Get
            Set
                ' Like the other Integer flags, the setter stores any number and notifies even
                ' when the value is unchanged.
                Me.t_livePropertyField = value
                Me.RaisePropertyChanged("t_liveProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property t_dayProperty() As Integer
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property t_monthProperty() As Integer
            Get
                Return Me.t_monthPropertyField
            End Get
            Set
                Me.t_monthPropertyField = value
                Me.RaisePropertyChanged("t_monthProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property t_yearProperty() As Integer
            Get
                Return Me.t_yearPropertyField
            End Get
            Set
                Me.t_yearPropertyField = value
                Me.RaisePropertyChanged("t_yearProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property t_contactProperty() As String
            Get
                Return Me.t_contactPropertyField
            End Get
            Set
                Me.t_contactPropertyField = value
                Me.RaisePropertyChanged("t_contactProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property t_hour_start_optimalProperty() As Integer
            Get
                Return Me.t_hour_start_optimalPropertyField
            End Get
            Set
                Me.t_hour_start_optimalPropertyField = value
                Me.RaisePropertyChanged("t_hour_start_optimalProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property t_minute_start_optimalProperty() As Integer
            Get
                Return Me.t_minute_start_optimalPropertyField
            End Get
            Set
                Me.t_minute_start_optimalPropertyField = value
                Me.RaisePropertyChanged("t_minute_start_optimalProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property t_hour_finish_optimalProperty() As Integer
            Get
                Return Me.t_hour_finish_optimalPropertyField
            End Get
            Set
                Me.t_hour_finish_optimalPropertyField = value
                Me.RaisePropertyChanged("t_hour_finish_optimalProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property t_minute_finish_optimalProperty() As Integer
            Get
                Return Me.t_minute_finish_optimalPropertyField
            End Get
            Set
                Me.t_minute_finish_optimalPropertyField = value
                Me.RaisePropertyChanged("t_minute_finish_optimalProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property t_durationHoursProperty() As Integer
            Get
                Return Me.t_durationHoursPropertyField
            End Get
            Set
                ' Setting the hours does not touch the minutes field, so changing a duration takes
                ' two assignments and two notifications.
                Me.t_durationHoursPropertyField = value
                Me.RaisePropertyChanged("t_durationHoursProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property t_durationMinutesProperty() As Integer
            Get
                Return Me.t_durationMinutesPropertyField
            End Get
            Set
                Me.t_durationMinutesPropertyField = value
                Me.RaisePropertyChanged("t_durationMinutesProperty")
            End Set
        End Property
        
        ''' <summary>
        ''' Each of the five classes declares its own event and raiser with no shared base class, so
        ''' a change to the notification pattern has to be made in all five.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the backing field into a local is what makes the Nothing test and the call
            ' refer to the same delegate list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter, so a slow or
                ' throwing handler delays or aborts the assignment's caller; the field is already
                ' updated when that happens.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pos.example/AWS/ClocksApp/")>  _
    Public Class timesRosterDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Identifier of a roster row; as with the actual-time entries there is no staff field
        ''' here, whereas downloadRosterDTO carries both identifiers.
        ''' </summary>
        Private t_rosterIDPropertyField As Integer
        
        ''' <summary>
        ''' The roster start and finish follow the same split hour and minute form as the
        ''' actual-time entries, with no range or ordering checks.
        ''' </summary>
        Private t_hour_startPropertyField As Integer
        
        Private t_minute_startPropertyField As Integer
        
        Private t_hour_finishPropertyField As Integer
        
        Private t_minute_finishPropertyField As Integer
        
        Private t_summaryPropertyField As String
        
        ''' <summary>
        ''' An Integer flag that round-trips any number; nothing here sets it from the actual-time
        ''' array or from any other field.
        ''' </summary>
        Private t_usedPropertyField As Integer
        
        Private t_dayPropertyField As Integer
        
        Private t_monthPropertyField As Integer
        
        Private t_yearPropertyField As Integer
        
        ''' <summary>
        ''' Text held beside the numeric day, month and year fields; no code here keeps them
        ''' consistent.
        ''' </summary>
        Private t_dateformattedPropertyField As String
        
        Private t_contactPropertyField As String
        
        ''' <summary>
        ''' The only Double in these classes; it is written as xs:double, and the setter accepts any
        ''' Double, including NaN and infinities, which the serializer writes as NaN, INF and -INF.
        ''' </summary>
        Private t_rosterCostPropertyField As Double
        
        ''' <summary>
        ''' Whole hours held apart from the duration pair and the cost; nothing here keeps
        ''' t_rosterHoursPropertyField, the duration fields and t_rosterCostPropertyField consistent
        ''' with each other.
        ''' </summary>
        Private t_rosterHoursPropertyField As Integer
        
        ''' <summary>
        ''' A stored number only; the class sorts nothing itself, and the array order inside
        ''' timesDTO is whatever order the array was built or read in.
        ''' </summary>
        Private t_sortPropertyField As Integer
        
        Private t_durationHoursPropertyField As Integer
        
        Private t_durationMinutesPropertyField As Integer
        
        ''' <summary>
        ''' Free text with no format rule; assigning it does not change any other field of the row.
        ''' </summary>
        Private t_rosterUpdatedByPropertyField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_rosterIDProperty() As Integer
            Get
                Return Me.t_rosterIDPropertyField
            End Get
            Set
                Me.t_rosterIDPropertyField = value
                Me.RaisePropertyChanged("t_rosterIDProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_hour_startProperty() As Integer
            Get
                Return Me.t_hour_startPropertyField
            End Get
            Set
                Me.t_hour_startPropertyField = value
                Me.RaisePropertyChanged("t_hour_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_minute_startProperty() As Integer
            Get
                Return Me.t_minute_startPropertyField
            End Get
            Set
                Me.t_minute_startPropertyField = value
                Me.RaisePropertyChanged("t_minute_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_hour_finishProperty() As Integer
            Get
                Return Me.t_hour_finishPropertyField
            End Get
            Set
                Me.t_hour_finishPropertyField = value
                Me.RaisePropertyChanged("t_hour_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_minute_finishProperty() As Integer
            Get
                Return Me.t_minute_finishPropertyField
            End Get
            Set
                Me.t_minute_finishPropertyField = value
                Me.RaisePropertyChanged("t_minute_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_summaryProperty() As String
            Get
                Return Me.t_summaryPropertyField
            End Get
            Set
                Me.t_summaryPropertyField = value
                Me.RaisePropertyChanged("t_summaryProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property t_usedProperty() As Integer
            Get
                Return Me.t_usedPropertyField
            End Get
            Set
                Me.t_usedPropertyField = value
                Me.RaisePropertyChanged("t_usedProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property t_dayProperty() As Integer
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property t_monthProperty() As Integer
            Get
                Return Me.t_monthPropertyField
            End Get
            Set
                Me.t_monthPropertyField = value
                Me.RaisePropertyChanged("t_monthProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property t_yearProperty() As Integer
            Get
                Return Me.t_yearPropertyField
            End Get
            Set
                Me.t_yearPropertyField = value
                Me.RaisePropertyChanged("t_yearProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property t_dateformattedProperty() As String
            Get
                Return Me.t_dateformattedPropertyField
            End Get
            Set
                Me.t_dateformattedPropertyField = value
                Me.RaisePropertyChanged("t_dateformattedProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property t_contactProperty() As String
            Get
                Return Me.t_contactPropertyField
            End Get
            Set
                Me.t_contactPropertyField = value
                Me.RaisePropertyChanged("t_contactProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property t_rosterCostProperty() As Double
            Get
                Return Me.t_rosterCostPropertyField
            End Get
            Set
                ' No rounding is applied on assignment; the Double is kept exactly as given and
                ' serialized in a form that reads back to the same value.
                Me.t_rosterCostPropertyField = value
                Me.RaisePropertyChanged("t_rosterCostProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property t_rosterHoursProperty() As Integer
            Get
                Return Me.t_rosterHoursPropertyField
            End Get
            Set
                Me.t_rosterHoursPropertyField = value
                Me.RaisePropertyChanged("t_rosterHoursProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property t_sortProperty() As Integer
            Get
                Return Me.t_sortPropertyField
            End Get
            Set
                Me.t_sortPropertyField = value
                Me.RaisePropertyChanged("t_sortProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property t_durationHoursProperty() As Integer
            Get
                Return Me.t_durationHoursPropertyField
            End Get
            Set
                ' Like the actual-time entries, duration hours and minutes are separate Integers
                ' that the start and finish setters never recompute.
                Me.t_durationHoursPropertyField = value
                Me.RaisePropertyChanged("t_durationHoursProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property t_durationMinutesProperty() As Integer
            Get
                Return Me.t_durationMinutesPropertyField
            End Get
            Set
                Me.t_durationMinutesPropertyField = value
                Me.RaisePropertyChanged("t_durationMinutesProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property t_rosterUpdatedByProperty() As String
            Get
                Return Me.t_rosterUpdatedByPropertyField
            End Get
            Set
                Me.t_rosterUpdatedByPropertyField = value
                Me.RaisePropertyChanged("t_rosterUpdatedByProperty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' A listener attached to a roster entry hears only changes made on that entry, not
                ' on the timesDTO that holds it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pos.example/AWS/ClocksApp/")>  _
    Public Class timesPicturesDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A separate two-field type, so the picture strings can travel without the rest of an
        ''' actual-time entry; its element names match those on timesActualDTO, but the two classes
        ''' share no code or state.
        ''' </summary>
        Private t_picture_startPropertyField As String
        
        ''' <summary>
        ''' Starts as Nothing, so a picture pair with only one side set serializes with just that
        ''' one element.
        ''' </summary>
        Private t_picture_finishPropertyField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_picture_startProperty() As String
            Get
                Return Me.t_picture_startPropertyField
            End Get
            Set
                ' Setting one picture never touches the other, so each raises its own
                ' notification.
                Me.t_picture_startPropertyField = value
                Me.RaisePropertyChanged("t_picture_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_picture_finishProperty() As String
            Get
                Return Me.t_picture_finishPropertyField
            End Get
            Set
                Me.t_picture_finishPropertyField = value
                Me.RaisePropertyChanged("t_picture_finishProperty")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers attach per instance; there is no static or shared event across objects of
        ''' this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' As in the other classes, the event args hold only the name, so listeners must
                ' read the property back for the value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pos.example/AWS/ClocksApp/")>  _
    Public Class downloadRosterDTO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A flat roster row: unlike timesRosterDTO it carries the staff identifier itself, so each
        ''' row stands alone without an enclosing timesDTO.
        ''' </summary>
        Private t_rosterIDPropertyField As Integer
        
        ''' <summary>
        ''' Defaults to 0 when the element is missing, so a row read without a staff element looks
        ''' like one for staff identifier 0.
        ''' </summary>
        Private t_staffIDPropertyField As Integer
        
        ''' <summary>
        ''' The start and finish parts follow the same split hour and minute form as the other
        ''' classes, with no range checks and no check that finish follows start.
        ''' </summary>
        Private t_hour_startPropertyField As Integer
        
        Private t_minute_startPropertyField As Integer
        
        Private t_hour_finishPropertyField As Integer
        
        Private t_minute_finishPropertyField As Integer
        
        ''' <summary>
        ''' Day, month and year again stand in for a date, with no validation of the combination and
        ''' no Date field to cross-check them against.
        ''' </summary>
        Private t_dayPropertyField As Integer
        
        Private t_monthPropertyField As Integer
        
        Private t_yearPropertyField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_rosterIDProperty() As Integer
            Get
                Return Me.t_rosterIDPropertyField
            End Get
            Set
                ' Assigning the identifier does not look up or change any other field; the row's
                ' other values stay as they were.
                Me.t_rosterIDPropertyField = value
                Me.RaisePropertyChanged("t_rosterIDProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_staffIDProperty() As Integer
            Get
                Return Me.t_staffIDPropertyField
            End Get
            Set
                Me.t_staffIDPropertyField = value
                Me.RaisePropertyChanged("t_staffIDProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_hour_startProperty() As Integer
            Get
                Return Me.t_hour_startPropertyField
            End Get
            Set
                Me.t_hour_startPropertyField = value
                Me.RaisePropertyChanged("t_hour_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_minute_startProperty() As Integer
            Get
                Return Me.t_minute_startPropertyField
            End Get
            Set
                Me.t_minute_startPropertyField = value
                Me.RaisePropertyChanged("t_minute_startProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_hour_finishProperty() As Integer
            Get
                Return Me.t_hour_finishPropertyField
            End Get
            Set
                Me.t_hour_finishPropertyField = value
                Me.RaisePropertyChanged("t_hour_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_minute_finishProperty() As Integer
            Get
                Return Me.t_minute_finishPropertyField
            End Get
            Set
                Me.t_minute_finishPropertyField = value
                Me.RaisePropertyChanged("t_minute_finishProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property t_dayProperty() As Integer
            Get
                Return Me.t_dayPropertyField
            End Get
            Set
                Me.t_dayPropertyField = value
                Me.RaisePropertyChanged("t_dayProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property t_monthProperty() As Integer
            Get
                Return Me.t_monthPropertyField
            End Get
            Set
                Me.t_monthPropertyField = value
                Me.RaisePropertyChanged("t_monthProperty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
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
        ''' This event is independent of the ones on timesDTO and its entries, since this class sits
        ''' in no array of theirs.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy step as the other raisers, so the Nothing test and the invocation
            ' use one delegate list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised after every setter here, including repeated assignments of an unchanged
                ' value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
