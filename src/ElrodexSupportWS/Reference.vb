' Client-side proxy and data types for a SOAP support service, built on WCF's ClientBase and the
' XmlSerializer. The seven data classes (account, accountMessages, installments, customers,
' allMessages, messageLogs, messages) share one pattern: a private backing field, a public
' property whose setter stores the value and then raises PropertyChanged, and an XmlElement or
' XmlArray Order that fixes element sequence on the wire. ElrodexSupport_WSSoapClient turns each
' typed call into a call on the inner channel, which serializes the arguments and deserializes the
' reply into these classes. Some results nest: account holds accountMessages items, and messages
' holds messageLogs items. The message-contract classes at the end describe unwrapped SOAP bodies
' for individual operations.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ElrodexSupportWS

    ''' <summary>
    ''' Serialized in the service's XML namespace, with child elements in Order 0 to 5. The
    ''' XmlSerializer requires Order on every serialized member once any member uses it, so a
    ''' property added without an Order makes the serializer throw InvalidOperationException when it
    ''' builds its mapping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class account
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each backing field stays at its type default until a setter or the deserializer assigns
        ''' it, so a String field is Nothing if the reply omitted that element.
        ''' </summary>
        Private t_businessPropertyField As String

        ''' <summary>
        ''' An Integer field cannot be Nothing, so a missing element and a real zero both read back
        ''' as 0.
        ''' </summary>
        Private t_statusPropertyField As Integer

        Private t_daysPropertyField As Integer

        ''' <summary>
        ''' Holds the nested message summaries; it stays Nothing when the reply has no such array,
        ''' so check it before looping.
        ''' </summary>
        Private t_allMessagesPropertyField() As accountMessages

        Private t_teamMessagePropertyField As String

        Private t_connectionPropertyField As Integer

        ''' <summary>
        ''' Serialized first among this class's elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_businessProperty() As String
            Get
                Return Me.t_businessPropertyField
            End Get
            Set
                Me.t_businessPropertyField = value
                ' The name string must match the property name exactly, because data binding uses
                ' it to find what to refresh; a typo compiles but silently stops updates. The
                ' event fires on every set, even when the new value equals the old.
                Me.RaisePropertyChanged("t_businessProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_statusProperty() As Integer
            Get
                Return Me.t_statusPropertyField
            End Get
            Set
                Me.t_statusPropertyField = value
                Me.RaisePropertyChanged("t_statusProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_daysProperty() As Integer
            Get
                Return Me.t_daysPropertyField
            End Get
            Set
                Me.t_daysPropertyField = value
                Me.RaisePropertyChanged("t_daysProperty")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes one wrapper element named after the property, with one child per item
        ''' named after the item type, accountMessages. A Nothing array omits the wrapper, while an
        ''' empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3)>  _
        Public Property t_allMessagesProperty() As accountMessages()
            Get
                Return Me.t_allMessagesPropertyField
            End Get
            Set
                Me.t_allMessagesPropertyField = value
                ' Replacing the whole array raises the event, but changing an item inside it does
                ' not.
                Me.RaisePropertyChanged("t_allMessagesProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_teamMessageProperty() As String
            Get
                Return Me.t_teamMessagePropertyField
            End Get
            Set
                Me.t_teamMessagePropertyField = value
                Me.RaisePropertyChanged("t_teamMessageProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_connectionProperty() As Integer
            Get
                Return Me.t_connectionPropertyField
            End Get
            Set
                Me.t_connectionPropertyField = value
                Me.RaisePropertyChanged("t_connectionProperty")
            End Set
        End Property

        ''' <summary>
        ''' Implements the INotifyPropertyChanged event, so bound views can observe any property
        ''' setter in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter calls this after storing its value. VB's RaiseEvent does nothing when no
        ''' handler is attached, so no Nothing check is needed. Being Protected, it can be reached
        ''' from outside only through a setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Element type of account.t_allMessagesProperty. Its four fields are read in Order 0 to 3, and
    ''' t_dateProperty is kept as a raw string with no parsing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class accountMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An integer message id; allMessages carries a field of the same name, and doGetMessage,
        ''' doReply and doCloseChat take a message id argument.
        ''' </summary>
        Private t_messageIDPropertyField As Integer

        Private t_headerPropertyField As String

        ''' <summary>
        ''' Integer here, whereas the customers class types its status as String, so compare the two
        ''' with care.
        ''' </summary>
        Private t_statusPropertyField As Integer

        ''' <summary>
        ''' The date stays text exactly as received, and its format depends on the service.
        ''' </summary>
        Private t_datePropertyField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_messageIDProperty() As Integer
            Get
                Return Me.t_messageIDPropertyField
            End Get
            Set
                Me.t_messageIDPropertyField = value
                Me.RaisePropertyChanged("t_messageIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_headerProperty() As String
            Get
                Return Me.t_headerPropertyField
            End Get
            Set
                Me.t_headerPropertyField = value
                Me.RaisePropertyChanged("t_headerProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_statusProperty() As Integer
            Get
                Return Me.t_statusPropertyField
            End Get
            Set
                Me.t_statusPropertyField = value
                Me.RaisePropertyChanged("t_statusProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_dateProperty() As String
            Get
                Return Me.t_datePropertyField
            End Get
            Set
                Me.t_datePropertyField = value
                Me.RaisePropertyChanged("t_dateProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Element type of the array that doGetCodes returns. Each item pairs a text note with an
    ''' integer value, in Order 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class installments
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_notesPropertyField As String

        ''' <summary>
        ''' An integer defaulting to 0, so an absent element and a real zero look the same after
        ''' deserialization.
        ''' </summary>
        Private t_valuePropertyField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_notesProperty() As String
            Get
                Return Me.t_notesPropertyField
            End Get
            Set
                Me.t_notesPropertyField = value
                ' Same notification rule as the other setters: the string must equal the property
                ' name.
                Me.RaisePropertyChanged("t_notesProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_valueProperty() As Integer
            Get
                Return Me.t_valuePropertyField
            End Get
            Set
                Me.t_valuePropertyField = value
                Me.RaisePropertyChanged("t_valueProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Element type of the array that doGetAllCustomers returns, with five fields serialized in
    ''' Order 0 to 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class customers
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The id passed back to customer-scoped calls such as doGetAccount, doAddPay and
        ''' doUpdateCustomer.
        ''' </summary>
        Private t_customerIDPropertyField As Integer

        Private t_businessPropertyField As String

        ''' <summary>
        ''' Days as an integer. doUpdateCustomer has no days parameter, only an integer t_expiry, so
        ''' how the two relate is not shown here.
        ''' </summary>
        Private t_daysPropertyField As Integer

        ''' <summary>
        ''' A string status, unlike the integer t_status that doUpdateCustomer sends, so converting
        ''' between them is the caller's job.
        ''' </summary>
        Private t_statusPropertyField As String

        ''' <summary>
        ''' Team as text; doUpdateCustomer sends the same kind of value as t_team.
        ''' </summary>
        Private t_teamPropertyField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_customerIDProperty() As Integer
            Get
                Return Me.t_customerIDPropertyField
            End Get
            Set
                Me.t_customerIDPropertyField = value
                Me.RaisePropertyChanged("t_customerIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_businessProperty() As String
            Get
                Return Me.t_businessPropertyField
            End Get
            Set
                Me.t_businessPropertyField = value
                Me.RaisePropertyChanged("t_businessProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_daysProperty() As Integer
            Get
                Return Me.t_daysPropertyField
            End Get
            Set
                Me.t_daysPropertyField = value
                Me.RaisePropertyChanged("t_daysProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_statusProperty() As String
            Get
                Return Me.t_statusPropertyField
            End Get
            Set
                Me.t_statusPropertyField = value
                Me.RaisePropertyChanged("t_statusProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_teamProperty() As String
            Get
                Return Me.t_teamPropertyField
            End Get
            Set
                Me.t_teamPropertyField = value
                Me.RaisePropertyChanged("t_teamProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Element type of the array that doGetAll returns. Each item carries both the customer id and
    ''' the message id, which are the two arguments doGetMessage needs to load one conversation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class allMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_customerIDPropertyField As Integer

        ''' <summary>
        ''' With t_customerIDProperty, this is the input to doGetMessage, and on its own it is the
        ''' id passed to doReply and doCloseChat.
        ''' </summary>
        Private t_messageIDPropertyField As Integer

        Private t_customerPropertyField As String

        Private t_lastReplyPropertyField As String

        ''' <summary>
        ''' The last reply date is kept as unparsed text, so sorting on it is a string comparison
        ''' unless the caller parses it first.
        ''' </summary>
        Private t_lastReplyDatePropertyField As String

        ''' <summary>
        ''' Who sent the last reply, as text; doReply sends its sender as an Integer t_from, so the
        ''' two are not the same representation.
        ''' </summary>
        Private t_lastReplyFromPropertyField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_customerIDProperty() As Integer
            Get
                Return Me.t_customerIDPropertyField
            End Get
            Set
                Me.t_customerIDPropertyField = value
                Me.RaisePropertyChanged("t_customerIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_messageIDProperty() As Integer
            Get
                Return Me.t_messageIDPropertyField
            End Get
            Set
                Me.t_messageIDPropertyField = value
                Me.RaisePropertyChanged("t_messageIDProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_customerProperty() As String
            Get
                Return Me.t_customerPropertyField
            End Get
            Set
                Me.t_customerPropertyField = value
                Me.RaisePropertyChanged("t_customerProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property t_lastReplyProperty() As String
            Get
                Return Me.t_lastReplyPropertyField
            End Get
            Set
                Me.t_lastReplyPropertyField = value
                Me.RaisePropertyChanged("t_lastReplyProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property t_lastReplyDateProperty() As String
            Get
                Return Me.t_lastReplyDatePropertyField
            End Get
            Set
                Me.t_lastReplyDatePropertyField = value
                Me.RaisePropertyChanged("t_lastReplyDateProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property t_lastReplyFromProperty() As String
            Get
                Return Me.t_lastReplyFromPropertyField
            End Get
            Set
                Me.t_lastReplyFromPropertyField = value
                Me.RaisePropertyChanged("t_lastReplyFromProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Element type of messages.allMessagesProperty. Each entry is one line of a conversation,
    ''' holding the sender, content and date as strings in Order 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class messageLogs
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private t_fromPropertyField As String

        Private t_contentPropertyField As String

        Private t_datePropertyField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_fromProperty() As String
            Get
                ' Sender text; Nothing when the element is absent.
                Return Me.t_fromPropertyField
            End Get
            Set
                Me.t_fromPropertyField = value
                Me.RaisePropertyChanged("t_fromProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_contentProperty() As String
            Get
                Return Me.t_contentPropertyField
            End Get
            Set
                Me.t_contentPropertyField = value
                ' Uses the same name-matching rule for the event string as every other setter.
                Me.RaisePropertyChanged("t_contentProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property t_dateProperty() As String
            Get
                Return Me.t_datePropertyField
            End Get
            Set
                Me.t_datePropertyField = value
                Me.RaisePropertyChanged("t_dateProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Result of doGetMessage: a status, a closing date string and the ordered conversation lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.9031"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://support-service.example/support/")>  _
    Public Class messages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer status; after deserialization it reads 0 when the element is missing.
        ''' </summary>
        Private t_statusPropertyField As Integer

        ''' <summary>
        ''' A closing date as text. It stays Nothing if the element is absent, for example when the
        ''' reply omits it.
        ''' </summary>
        Private t_dateClosedPropertyField As String

        ''' <summary>
        ''' Unlike the other fields, its name has no t_ prefix, so the property and the event string
        ''' below follow that spelling.
        ''' </summary>
        Private allMessagesPropertyField() As messageLogs

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property t_statusProperty() As Integer
            Get
                Return Me.t_statusPropertyField
            End Get
            Set
                Me.t_statusPropertyField = value
                Me.RaisePropertyChanged("t_statusProperty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property t_dateClosedProperty() As String
            Get
                Return Me.t_dateClosedPropertyField
            End Get
            Set
                Me.t_dateClosedPropertyField = value
                Me.RaisePropertyChanged("t_dateClosedProperty")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a wrapper element named allMessagesProperty, with one messageLogs child
        ''' per item. The item order in the array is the order read from the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property allMessagesProperty() As messageLogs()
            Get
                Return Me.allMessagesPropertyField
            End Get
            Set
                Me.allMessagesPropertyField = value
                ' The event string is "allMessagesProperty", matching the property with no prefix.
                Me.RaisePropertyChanged("allMessagesProperty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Each public method hands its arguments to MyBase.Channel, and ClientBase opens the channel
    ''' on first use. Calls block until a reply arrives or the binding's timeout expires. Transport
    ''' and SOAP fault errors surface as exceptions, and a client whose channel has faulted cannot
    ''' make further calls, so create a new instance.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ElrodexSupport_WSSoapClient
        Inherits System.ServiceModel.ClientBase(Of ElrodexSupport_WSSoap)
        Implements ElrodexSupport_WSSoap

        ''' <summary>
        ''' This needs exactly one client endpoint for ElrodexSupport_WSSoap in the config. With
        ''' none, or with several, construction throws InvalidOperationException.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Uses the endpoint with this configuration name, which avoids the single-endpoint rule of
        ''' the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Takes binding and contract settings from the named configuration but sends to
        ''' remoteAddress, given as a URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Same as the string overload, but the address is an EndpointAddress, which can also carry
        ''' identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration file at all: the binding and address supplied here fully define
        ''' the endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Function doCreate(ByVal key As Integer, ByVal t_option1 As String, ByVal t_option2 As String, ByVal t_option3 As String, ByVal t_option4 As String, ByVal t_staff As String, ByVal t_count As Integer) As Integer Implements ElrodexSupport_WSSoap.doCreate
            ' Passes every argument through unchanged and returns the service's integer result.
            ' The client adds no validation, so a Nothing string goes to the channel as is.
            Return MyBase.Channel.doCreate(key, t_option1, t_option2, t_option3, t_option4, t_staff, t_count)
        End Function

        Public Function doGetAccount(ByVal key As Integer, ByVal t_customerID As Integer) As account Implements ElrodexSupport_WSSoap.doGetAccount
            ' Returns the deserialized account graph, including its nested accountMessages array;
            ' an object reference sent as Nothing is a normal possibility for reference types.
            Return MyBase.Channel.doGetAccount(key, t_customerID)
        End Function

        Public Function doGetMessage(ByVal t_customerID As Integer, ByVal t_messageID As Integer) As messages Implements ElrodexSupport_WSSoap.doGetMessage
            ' Unlike most operations here, this one takes no key, only the customer id and message
            ' id pair found in an allMessages item.
            Return MyBase.Channel.doGetMessage(t_customerID, t_messageID)
        End Function

        Public Function doAddNewMessage(ByVal key As Integer, ByVal t_customerID As Integer, ByVal t_message As String) As Integer Implements ElrodexSupport_WSSoap.doAddNewMessage
            ' Starts a new conversation for a customer and returns the service's integer result.
            Return MyBase.Channel.doAddNewMessage(key, t_customerID, t_message)
        End Function

        Public Function doReply(ByVal key As Integer, ByVal t_messageID As Integer, ByVal t_message As String, ByVal t_from As Integer) As Integer Implements ElrodexSupport_WSSoap.doReply
            ' Continues an existing conversation by message id, with the sender given as an
            ' integer in t_from.
            Return MyBase.Channel.doReply(key, t_messageID, t_message, t_from)
        End Function

        Public Function doCheckReplies(ByVal key As Integer, ByVal t_customerID As Integer) As String Implements ElrodexSupport_WSSoap.doCheckReplies
            ' Returns a plain string rather than a typed object, so any structure inside it must
            ' be parsed by the caller.
            Return MyBase.Channel.doCheckReplies(key, t_customerID)
        End Function

        Public Function doCloseChat(ByVal key As Integer, ByVal t_messageID As Integer) As Integer Implements ElrodexSupport_WSSoap.doCloseChat
            ' Takes only the key and a message id; the client does not change the local messages
            ' object, so reload it to see a new status.
            Return MyBase.Channel.doCloseChat(key, t_messageID)
        End Function

        Public Function doAddPay(ByVal key As Integer, ByVal t_customerID As Integer) As Integer Implements ElrodexSupport_WSSoap.doAddPay
            Return MyBase.Channel.doAddPay(key, t_customerID)
        End Function

        Public Function doGetAll(ByVal key As Integer, ByVal t_status As Integer) As allMessages() Implements ElrodexSupport_WSSoap.doGetAll
            ' Filters by an integer status and returns an array that can be Nothing or empty, so
            ' check for both before indexing it.
            Return MyBase.Channel.doGetAll(key, t_status)
        End Function

        Public Function doGetAllCustomers(ByVal key As Integer) As customers() Implements ElrodexSupport_WSSoap.doGetAllCustomers
            ' Returns a customers array, with the same Nothing and empty checks as doGetAll.
            Return MyBase.Channel.doGetAllCustomers(key)
        End Function

        Public Function doUpdateCustomer(ByVal key As Integer, ByVal t_customerID As Integer, ByVal option1 As Integer, ByVal option2 As Integer, ByVal option3 As Integer, ByVal t_team As String, ByVal t_expiry As Integer, ByVal t_status As Integer) As Integer Implements ElrodexSupport_WSSoap.doUpdateCustomer
            ' Argument order matters: option1 to option3, t_team, t_expiry and t_status are passed
            ' in exactly this sequence, and swapping two integers would still compile.
            Return MyBase.Channel.doUpdateCustomer(key, t_customerID, option1, option2, option3, t_team, t_expiry, t_status)
        End Function

        Public Function doSendInvite(ByVal key As Integer, ByVal t_number As String, ByVal isAl As Integer) As Integer Implements ElrodexSupport_WSSoap.doSendInvite
            ' Named isAl here, with the value given as an integer.
            Return MyBase.Channel.doSendInvite(key, t_number, isAl)
        End Function

        Public Function doSDLogin(ByVal key As String) As String Implements ElrodexSupport_WSSoap.doSDLogin
            ' Unlike the Integer keys elsewhere, the key here is a String, and the result is also
            ' a String.
            Return MyBase.Channel.doSDLogin(key)
        End Function

        Public Function doSDPOS(ByVal store As String, ByVal key As String) As String Implements ElrodexSupport_WSSoap.doSDPOS
            ' Store comes first and key second; both are strings, so swapping them still compiles.
            Return MyBase.Channel.doSDPOS(store, key)
        End Function

        Public Function doSDWaiter(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As Integer) As String Implements ElrodexSupport_WSSoap.doSDWaiter
            ' Three string parameters come before an integer key3, and the order must match the
            ' service's parameter order.
            Return MyBase.Channel.doSDWaiter(store, key1, key2, key3)
        End Function

        Public Function doSDReports(ByVal store As String, ByVal key1 As String, ByVal key2 As String) As String Implements ElrodexSupport_WSSoap.doSDReports
            ' Returns a String; its content format is defined by the service.
            Return MyBase.Channel.doSDReports(store, key1, key2)
        End Function

        Public Function doValidateExtend(ByVal key As Integer, ByVal t_value As String) As Integer Implements ElrodexSupport_WSSoap.doValidateExtend
            Return MyBase.Channel.doValidateExtend(key, t_value)
        End Function

        Public Function doValidateDo(ByVal key As Integer, ByVal t_value As String, ByVal t_business As String) As Integer Implements ElrodexSupport_WSSoap.doValidateDo
            ' Like doValidateExtend but with a business value added, and returns an integer
            ' result.
            Return MyBase.Channel.doValidateDo(key, t_value, t_business)
        End Function

        Public Function doStoreLogs(ByVal key As Integer, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As Integer) As Integer Implements ElrodexSupport_WSSoap.doStoreLogs
            ' An integer invoice follows two strings, forwarded in that order.
            Return MyBase.Channel.doStoreLogs(key, t_business, t_registry, t_invoice)
        End Function

        Public Function doGetCodes(ByVal key As Integer, ByVal t_business As String) As installments() Implements ElrodexSupport_WSSoap.doGetCodes
            ' Returns an installments array for the given business value; check it for Nothing
            ' before use.
            Return MyBase.Channel.doGetCodes(key, t_business)
        End Function

        Public Function doGetSupportCode(ByVal key As Integer, ByVal t_business As String, ByVal t_address As String) As String Implements ElrodexSupport_WSSoap.doGetSupportCode
            ' Returns a single string computed by the service from the business and address
            ' values.
            Return MyBase.Channel.doGetSupportCode(key, t_business, t_address)
        End Function

        Public Function sendNotification(ByVal secret As Integer, ByVal theMSG As String, ByVal sendTo As String, ByVal userID As Integer, ByVal groupName As String) As Integer Implements ElrodexSupport_WSSoap.sendNotification
            ' Its first argument is an Integer named secret rather than key; the others are
            ' forwarded in this order.
            Return MyBase.Channel.sendNotification(secret, theMSG, sendTo, userID, groupName)
        End Function
    End Class

    ''' <summary>
    ''' With IsWrapped false, each field below becomes a direct child of the SOAP body, with no
    ''' operation wrapper element. The Order values 0 to 6 fix their sequence, and the empty
    ''' Namespace makes the elements unqualified.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCreateRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public key As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_option1 As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_option2 As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_option3 As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_option4 As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_staff As String

        ''' <summary>
        ''' Also a String, while the client method's t_count is an Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_count As String

        ''' <summary>
        ''' The parameterless constructor lets a serializer create the object before it assigns the
        ''' fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Copies each argument into the field of the same name; Me is needed because the
        ''' parameters shadow the fields.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_option1 As String, ByVal t_option2 As String, ByVal t_option3 As String, ByVal t_option4 As String, ByVal t_staff As String, ByVal t_count As String)
            MyBase.New
            Me.key = key
            Me.t_option1 = t_option1
            Me.t_option2 = t_option2
            Me.t_option3 = t_option3
            Me.t_option4 = t_option4
            Me.t_staff = t_staff
            Me.t_count = t_count
        End Sub
    End Class

    ''' <summary>
    ''' Holds the integer result as one body element, qualified in the service namespace rather than
    ''' left unqualified like the request fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCreateResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://support-service.example/support/", Order:=0)>  _
        Public [int] As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.int = [int]
        End Sub
    End Class

    ''' <summary>
    ''' An unwrapped body with two unqualified string elements, key then t_customerID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAccountRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public key As String

        ''' <summary>
        ''' A string here, while doGetAccount on the client takes an Integer customer id.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_customerID As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal key As String, ByVal t_customerID As String)
            MyBase.New
            Me.key = key
            Me.t_customerID = t_customerID
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAccountResponse

        ''' <summary>
        ''' IsNullable true makes an account set to Nothing appear as an element marked xsi:nil
        ''' instead of being left out, and a nil element reads back as Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://support-service.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public account As account

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Assigns the whole account graph by reference; nested arrays are not copied.
        ''' </summary>
        Public Sub New(ByVal account As account)
            MyBase.New
            Me.account = account
        End Sub
    End Class

    ''' <summary>
    ''' No key element, consistent with the client's doGetMessage signature.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetMessageRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_customerID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_messageID As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal t_customerID As String, ByVal t_messageID As String)
            MyBase.New
            Me.t_customerID = t_customerID
            Me.t_messageID = t_messageID
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetMessageResponse

        ''' <summary>
        ''' Nullable like the account response, so a nil messages element reads back as Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://support-service.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public messages As messages

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal messages As messages)
            MyBase.New
            Me.messages = messages
        End Sub
    End Class

    ''' <summary>
    ''' Three unqualified string elements in Order 0 to 2, namely key, t_customerID and t_message,
    ''' matching the client method's argument order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddNewMessageRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public key As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_customerID As String

        ''' <summary>
        ''' The message text; Nothing leaves the element out, since IsNullable is not set here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_message As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Fills the three fields in the same order as their Order values.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_customerID As String, ByVal t_message As String)
            MyBase.New
            Me.key = key
            Me.t_customerID = t_customerID
            Me.t_message = t_message
        End Sub
    End Class

End Namespace
