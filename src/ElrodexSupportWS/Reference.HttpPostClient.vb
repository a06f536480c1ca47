' Builds SOAP requests for a remote service and reads back each reply's single result.
' Message-contract classes fix how the arguments and the result are laid out in the message body.
' A ClientBase-derived proxy offers each operation as a pair of methods. One takes and returns
' whole message objects and forwards them to the WCF channel. The other takes plain strings, fills
' a request object, calls the first through the service interface and returns only the reply's one
' field. Request elements carry no namespace while reply elements use the service's namespace, so
' those names and the Order values must match what the service expects.
Option Strict On
Option Explicit On

Namespace ElrodexSupportWS
    
    ''' <summary>
    ''' Request body for doSDPOS. Because IsWrapped is false, the two fields are written directly
    ''' under the SOAP body, not inside an element named after the operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDPOSRequest1
        
        ''' <summary>
        ''' Order 0 puts store first in the body. The Order values, not the position of the
        ''' declarations, set the element sequence. An empty Namespace writes the element
        ''' unqualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        ''' <summary>
        ''' Sent second. As with store, a Nothing value is passed on as is, because nothing in this
        ''' class checks it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key As String
        
        ''' <summary>
        ''' Leaves store and key as Nothing. The client's flattened doSDPOS creates the request this
        ''' way and then sets each field.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both fields in one step and gives the same object the client's doSDPOS builds
        ''' field by field. For example, New doSDPOSRequest1(s, k) sets store = s and key = k.
        ''' </summary>
        Public Sub New(ByVal store As String, ByVal key As String)
            MyBase.New
            Me.store = store
            Me.key = key
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doSDPOS. It is also unwrapped, so the one body element maps straight onto the
    ''' [string] field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDPOSResponse1
        
        ''' <summary>
        ''' The brackets escape the keyword so the field can be named string. Unlike the request
        ''' fields, this element is qualified with the service's namespace. IsNullable lets
        ''' XmlSerializer formatting carry Nothing as an element marked xsi:nil, so callers of
        ''' doSDPOS may get Nothing back.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        ''' <summary>
        ''' Leaves [string] as Nothing until a reply is read into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single result field directly; nothing else is stored.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doSDWaiter. It carries a store value and three key values as four unwrapped
    ''' elements.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDWaiterRequest1
        
        ''' <summary>
        ''' First of the four elements, at Order 0. The three keys follow at Order 1, 2 and 3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key1 As String
        
        ''' <summary>
        ''' Order 2 places key2 between key1 and key3. The body therefore reads store, key1, key2,
        ''' key3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public key2 As String
        
        ''' <summary>
        ''' Last element. A Nothing key3 is still handed to the serializer, because nothing here
        ''' validates it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public key3 As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the four fields in parameter order. For example, New doSDWaiterRequest1(a, b, c,
        ''' d) gives store = a, key1 = b, key2 = c and key3 = d.
        ''' </summary>
        Public Sub New(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String)
            MyBase.New
            Me.store = store
            Me.key1 = key1
            Me.key2 = key2
            Me.key3 = key3
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doSDWaiter. It has the same single nullable string layout as the doSDPOS reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDWaiterResponse1
        
        ''' <summary>
        ''' Read by the client's doSDWaiter and returned unchanged. It may be Nothing when the reply
        ''' marks the element nil.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doSDReports: a store value and two keys, sent unwrapped.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDReportsRequest1
        
        ''' <summary>
        ''' Element at Order 0, so the service receives store before key1 and key2.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key1 As String
        
        ''' <summary>
        ''' Order 2, the last of the three elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public key2 As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds a complete request in one call. For example, ("s", "a", "b") gives store "s",
        ''' key1 "a" and key2 "b".
        ''' </summary>
        Public Sub New(ByVal store As String, ByVal key1 As String, ByVal key2 As String)
            MyBase.New
            Me.store = store
            Me.key1 = key1
            Me.key2 = key2
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doSDReports: one string element in the service's namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDReportsResponse1
        
        ''' <summary>
        ''' Passed back by doSDReports. A nil element in the reply leaves it as Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doValidateExtend: a key and a value string, with no store field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateExtendRequest1
        
        ''' <summary>
        ''' Order 0, unqualified like every request element in this file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' t_value is sent as text. Nothing in this file parses it or checks its format.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_value As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets key, then t_value. The order of these assignments does not affect the message,
        ''' because only the Order values decide it.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_value As String)
            MyBase.New
            Me.key = key
            Me.t_value = t_value
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doValidateExtend. It holds a single Integer instead of a string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateExtendResponse1
        
        ''' <summary>
        ''' Integer is a value type, so this field can never be Nothing and has no IsNullable
        ''' setting. It stays 0 until a reply sets it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        ''' <summary>
        ''' Leaves [int] at its default value of 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doValidateDo. It adds t_business to the key and value that doValidateExtend
    ''' sends.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateDoRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_value As String
        
        ''' <summary>
        ''' Order 2 places t_business after key and t_value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_business As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the three-element request in one call, assigning parameters to the fields of the
        ''' same name.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_value As String, ByVal t_business As String)
            MyBase.New
            Me.key = key
            Me.t_value = t_value
            Me.t_business = t_business
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply to doValidateDo.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateDoResponse1
        
        ''' <summary>
        ''' Returned by doValidateDo as a plain Integer. A reply that sets 0 cannot be told apart
        ''' from a freshly constructed object.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doStoreLogs. Its four unwrapped elements are key, t_business, t_registry
    ''' and t_invoice, in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStoreLogsRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        ''' <summary>
        ''' Order 2 keeps t_registry ahead of t_invoice in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_registry As String
        
        ''' <summary>
        ''' Order 3, the final element of this request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_invoice As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Maps each parameter to the field of the same name. Both t_registry and t_invoice are
        ''' strings, so swapped arguments would compile and each value would go out in the other's
        ''' element.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
            Me.t_registry = t_registry
            Me.t_invoice = t_invoice
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply to doStoreLogs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStoreLogsResponse1
        
        ''' <summary>
        ''' Taken out of the reply by doStoreLogs and returned as its result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doGetCodes: key and t_business.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetCodesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' Order 1, sent after key.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both fields in one call, matching the field order used by the client's doGetCodes.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_business As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doGetCodes. It is the only message class in this file whose body holds an array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetCodesResponse1
        
        ''' <summary>
        ''' XmlArrayAttribute makes the element a container whose children become installments
        ''' items. IsNullable allows the whole array to arrive as Nothing, so code that loops over
        ''' the doGetCodes result must handle Nothing as well as an empty array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfInstallments() As installments
        
        ''' <summary>
        ''' Leaves the array reference as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference to the given array, not a copy, so later changes to that array show
        ''' through this field.
        ''' </summary>
        Public Sub New(ByVal ArrayOfInstallments() As installments)
            MyBase.New
            Me.ArrayOfInstallments = ArrayOfInstallments
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for doGetSupportCode: key, t_business and t_address.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetSupportCodeRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        ''' <summary>
        ''' Order 2, the final element, after t_business.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_address As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns all three fields, for example ("k", "b", "a") gives key "k", t_business "b" and
        ''' t_address "a".
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_business As String, ByVal t_address As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
            Me.t_address = t_address
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doGetSupportCode, holding one nullable string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetSupportCodeResponse1
        
        ''' <summary>
        ''' Returned by doGetSupportCode. A nil element in the reply gives Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for sendNotification. It is the widest message class in this file, with five
    ''' elements, and the only one that carries secret instead of key.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class sendNotificationRequest1
        
        ''' <summary>
        ''' Order 0. It is written as an ordinary body element, handled the same way as the other
        ''' strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public secret As String
        
        ''' <summary>
        ''' theMSG, at Order 1, follows secret.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public theMSG As String
        
        ''' <summary>
        ''' Order 2. It is sent as given, with no splitting or checking in this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public sendTo As String
        
        ''' <summary>
        ''' Order 3, after sendTo.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public userID As String
        
        ''' <summary>
        ''' Order 4, the last element of the notification body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public groupName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The five strings are assigned in the order they appear in the message. For example, the
        ''' third argument lands in sendTo at Order 2.
        ''' </summary>
        Public Sub New(ByVal secret As String, ByVal theMSG As String, ByVal sendTo As String, ByVal userID As String, ByVal groupName As String)
            MyBase.New
            Me.secret = secret
            Me.theMSG = theMSG
            Me.sendTo = sendTo
            Me.userID = userID
            Me.groupName = groupName
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply to sendNotification.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class sendNotificationResponse1
        
        ''' <summary>
        ''' Unwrapped by sendNotification and returned as a plain Integer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://pos-support.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy for the service interface. ClientBase supplies the channel, the configuration lookup
    ''' and the open/close lifetime, and this class adds the method pairs. Each instance owns one
    ''' channel. Once that channel faults, later calls on the same instance fail until a new
    ''' instance is created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ElrodexSupport_WSHttpPostClient
        Inherits System.ServiceModel.ClientBase(Of JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost)
        Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost
        
        ''' <summary>
        ''' Uses the single endpoint in the application configuration that matches the contract.
        ''' ClientBase throws if it finds none, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint element whose name matches. This is needed when several
        ''' endpoints for this contract are listed.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding from the named endpoint but sends to the given address string instead
        ''' of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes the address as an EndpointAddress object.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file entry: the binding and address passed in describe the whole
        ''' endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level form of doCreate. EditorBrowsable Advanced hides it from everyday
        ''' IntelliSense. It implements the interface member and forwards the request to Channel,
        ''' which ClientBase creates on first access.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCreate(ByVal request As JALRATIX.ElrodexSupportWS.doCreateRequest1) As JALRATIX.ElrodexSupportWS.doCreateResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doCreate
            Return MyBase.Channel.doCreate(request)
        End Function
        
        ''' <summary>
        ''' Flattened form of doCreate. It copies seven strings into a request, sends it, and
        ''' returns only the reply's Integer, so callers never handle message objects.
        ''' </summary>
        Public Function doCreate(ByVal key As String, ByVal t_option1 As String, ByVal t_option2 As String, ByVal t_option3 As String, ByVal t_option4 As String, ByVal t_staff As String, ByVal t_count As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doCreateRequest1 = New JALRATIX.ElrodexSupportWS.doCreateRequest1()
            inValue.key = key
            inValue.t_option1 = t_option1
            inValue.t_option2 = t_option2
            inValue.t_option3 = t_option3
            inValue.t_option4 = t_option4
            inValue.t_staff = t_staff
            inValue.t_count = t_count
            ' The cast always succeeds because this class implements the interface. It routes the
            ' call through the interface-mapped method rather than this class's overload
            ' resolution.
            Dim retVal As JALRATIX.ElrodexSupportWS.doCreateResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doCreate(inValue)
            ' Reads the single result field. Transport or service errors are raised as exceptions
            ' by the channel call, so reaching this line means a reply was received.
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doGetAccount. It passes the request object to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetAccount(ByVal request As JALRATIX.ElrodexSupportWS.doGetAccountRequest1) As JALRATIX.ElrodexSupportWS.doGetAccountResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetAccount
            Return MyBase.Channel.doGetAccount(request)
        End Function
        
        ''' <summary>
        ''' Sends key and t_customerID and returns the reply's account field as received.
        ''' </summary>
        Public Function doGetAccount(ByVal key As String, ByVal t_customerID As String) As JALRATIX.ElrodexSupportWS.account
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAccountRequest1 = New JALRATIX.ElrodexSupportWS.doGetAccountRequest1()
            inValue.key = key
            inValue.t_customerID = t_customerID
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAccountResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetAccount(inValue)
            Return retVal.account
        End Function
        
        ''' <summary>
        ''' Message-level doGetMessage, forwarded directly to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetMessage(ByVal request As JALRATIX.ElrodexSupportWS.doGetMessageRequest1) As JALRATIX.ElrodexSupportWS.doGetMessageResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetMessage
            Return MyBase.Channel.doGetMessage(request)
        End Function
        
        ''' <summary>
        ''' Unlike most operations here, doGetMessage puts no key in its request. Only t_customerID
        ''' and t_messageID are sent.
        ''' </summary>
        Public Function doGetMessage(ByVal t_customerID As String, ByVal t_messageID As String) As JALRATIX.ElrodexSupportWS.messages
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetMessageRequest1 = New JALRATIX.ElrodexSupportWS.doGetMessageRequest1()
            inValue.t_customerID = t_customerID
            inValue.t_messageID = t_messageID
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetMessageResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetMessage(inValue)
            Return retVal.messages
        End Function
        
        ''' <summary>
        ''' Message-level doAddNewMessage, handed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doAddNewMessage(ByVal request As JALRATIX.ElrodexSupportWS.doAddNewMessageRequest1) As JALRATIX.ElrodexSupportWS.doAddNewMessageResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doAddNewMessage
            Return MyBase.Channel.doAddNewMessage(request)
        End Function
        
        ''' <summary>
        ''' Sends key, t_customerID and t_message in that field order and returns the Integer from
        ''' the reply.
        ''' </summary>
        Public Function doAddNewMessage(ByVal key As String, ByVal t_customerID As String, ByVal t_message As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doAddNewMessageRequest1 = New JALRATIX.ElrodexSupportWS.doAddNewMessageRequest1()
            inValue.key = key
            inValue.t_customerID = t_customerID
            inValue.t_message = t_message
            Dim retVal As JALRATIX.ElrodexSupportWS.doAddNewMessageResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doAddNewMessage(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doReply, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doReply(ByVal request As JALRATIX.ElrodexSupportWS.doReplyRequest1) As JALRATIX.ElrodexSupportWS.doReplyResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doReply
            Return MyBase.Channel.doReply(request)
        End Function
        
        ''' <summary>
        ''' Fills four fields, with t_from last. The Integer result is taken out of the reply and
        ''' returned.
        ''' </summary>
        Public Function doReply(ByVal key As String, ByVal t_messageID As String, ByVal t_message As String, ByVal t_from As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doReplyRequest1 = New JALRATIX.ElrodexSupportWS.doReplyRequest1()
            inValue.key = key
            inValue.t_messageID = t_messageID
            inValue.t_message = t_message
            inValue.t_from = t_from
            Dim retVal As JALRATIX.ElrodexSupportWS.doReplyResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doReply(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doCheckReplies, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCheckReplies(ByVal request As JALRATIX.ElrodexSupportWS.doCheckRepliesRequest1) As JALRATIX.ElrodexSupportWS.doCheckRepliesResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doCheckReplies
            Return MyBase.Channel.doCheckReplies(request)
        End Function
        
        ''' <summary>
        ''' One of the flattened methods that returns a String rather than an Integer. That string
        ''' may be Nothing.
        ''' </summary>
        Public Function doCheckReplies(ByVal key As String, ByVal t_customerID As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doCheckRepliesRequest1 = New JALRATIX.ElrodexSupportWS.doCheckRepliesRequest1()
            inValue.key = key
            inValue.t_customerID = t_customerID
            Dim retVal As JALRATIX.ElrodexSupportWS.doCheckRepliesResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doCheckReplies(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level doCloseChat, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCloseChat(ByVal request As JALRATIX.ElrodexSupportWS.doCloseChatRequest1) As JALRATIX.ElrodexSupportWS.doCloseChatResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doCloseChat
            Return MyBase.Channel.doCloseChat(request)
        End Function
        
        ''' <summary>
        ''' Sends key and t_messageID and returns the reply's Integer.
        ''' </summary>
        Public Function doCloseChat(ByVal key As String, ByVal t_messageID As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doCloseChatRequest1 = New JALRATIX.ElrodexSupportWS.doCloseChatRequest1()
            inValue.key = key
            inValue.t_messageID = t_messageID
            Dim retVal As JALRATIX.ElrodexSupportWS.doCloseChatResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doCloseChat(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doAddPay, handed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doAddPay(ByVal request As JALRATIX.ElrodexSupportWS.doAddPayRequest1) As JALRATIX.ElrodexSupportWS.doAddPayResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doAddPay
            Return MyBase.Channel.doAddPay(request)
        End Function
        
        ''' <summary>
        ''' Sends key and t_customerID and returns the reply's Integer.
        ''' </summary>
        Public Function doAddPay(ByVal key As String, ByVal t_customerID As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doAddPayRequest1 = New JALRATIX.ElrodexSupportWS.doAddPayRequest1()
            inValue.key = key
            inValue.t_customerID = t_customerID
            Dim retVal As JALRATIX.ElrodexSupportWS.doAddPayResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doAddPay(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doGetAll, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetAll(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllRequest1) As JALRATIX.ElrodexSupportWS.doGetAllResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetAll
            Return MyBase.Channel.doGetAll(request)
        End Function
        
        ''' <summary>
        ''' Returns the reply's ArrayOfAllMessages field directly. The caller gets the same array
        ''' the reply object holds.
        ''' </summary>
        Public Function doGetAll(ByVal key As String, ByVal t_status As String) As JALRATIX.ElrodexSupportWS.allMessages()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAllRequest1 = New JALRATIX.ElrodexSupportWS.doGetAllRequest1()
            inValue.key = key
            inValue.t_status = t_status
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAllResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetAll(inValue)
            Return retVal.ArrayOfAllMessages
        End Function
        
        ''' <summary>
        ''' Public, namespace-prefixed, message-level form of doGetAllCustomers. It does not
        ''' implement the interface itself, but the private member below calls it to reach the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ElrodexSupportWS_ElrodexSupport_WSHttpPost_doGetAllCustomers(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest1) As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse1
            Return MyBase.Channel.doGetAllCustomers(request)
        End Function
        
        ''' <summary>
        ''' Private implementation of the interface's doGetAllCustomers. A call through the
        ''' interface lands here and is passed to the public prefixed method, so both names end in
        ''' the same channel call.
        ''' </summary>
        Private Function JALRATIX_ElrodexSupportWS_ElrodexSupport_WSHttpPost_doGetAllCustomers(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest1) As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetAllCustomers
            Return Me.ElrodexSupportWS_ElrodexSupport_WSHttpPost_doGetAllCustomers(request)
        End Function
        
        ''' <summary>
        ''' Builds a request holding only key and casts to the interface. The call goes through the
        ''' private implementation, then the prefixed public method, then Channel, and the reply's
        ''' customers array is returned.
        ''' </summary>
        Public Function doGetAllCustomers(ByVal key As String) As JALRATIX.ElrodexSupportWS.customers()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest1 = New JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest1()
            inValue.key = key
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetAllCustomers(inValue)
            Return retVal.ArrayOfCustomers
        End Function
        
        ''' <summary>
        ''' Message-level doUpdateCustomer, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doUpdateCustomer(ByVal request As JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest1) As JALRATIX.ElrodexSupportWS.doUpdateCustomerResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doUpdateCustomer
            Return MyBase.Channel.doUpdateCustomer(request)
        End Function
        
        ''' <summary>
        ''' Maps eight strings one to one onto request fields. t_expiry and t_status are sent as
        ''' text, with no formatting or parsing here.
        ''' </summary>
        Public Function doUpdateCustomer(ByVal key As String, ByVal t_customerID As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal t_team As String, ByVal t_expiry As String, ByVal t_status As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest1 = New JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest1()
            inValue.key = key
            inValue.t_customerID = t_customerID
            inValue.option1 = option1
            inValue.option2 = option2
            inValue.option3 = option3
            inValue.t_team = t_team
            inValue.t_expiry = t_expiry
            inValue.t_status = t_status
            ' Goes through the interface like the other flattened methods. Only the Integer from
            ' the reply is kept.
            Dim retVal As JALRATIX.ElrodexSupportWS.doUpdateCustomerResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doUpdateCustomer(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doSendInvite, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSendInvite(ByVal request As JALRATIX.ElrodexSupportWS.doSendInviteRequest1) As JALRATIX.ElrodexSupportWS.doSendInviteResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doSendInvite
            Return MyBase.Channel.doSendInvite(request)
        End Function
        
        ''' <summary>
        ''' Sends key, t_number and isAl as strings and returns the reply's Integer.
        ''' </summary>
        Public Function doSendInvite(ByVal key As String, ByVal t_number As String, ByVal isAl As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doSendInviteRequest1 = New JALRATIX.ElrodexSupportWS.doSendInviteRequest1()
            inValue.key = key
            inValue.t_number = t_number
            inValue.isAl = isAl
            Dim retVal As JALRATIX.ElrodexSupportWS.doSendInviteResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doSendInvite(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Public, namespace-prefixed, message-level doSDLogin. It is reached through the private
        ''' interface implementation below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ElrodexSupportWS_ElrodexSupport_WSHttpPost_doSDLogin(ByVal request As JALRATIX.ElrodexSupportWS.doSDLoginRequest1) As JALRATIX.ElrodexSupportWS.doSDLoginResponse1
            Return MyBase.Channel.doSDLogin(request)
        End Function
        
        ''' <summary>
        ''' Private implementation of the interface's doSDLogin. It delegates to the prefixed public
        ''' method, in the same pattern as doGetAllCustomers.
        ''' </summary>
        Private Function JALRATIX_ElrodexSupportWS_ElrodexSupport_WSHttpPost_doSDLogin(ByVal request As JALRATIX.ElrodexSupportWS.doSDLoginRequest1) As JALRATIX.ElrodexSupportWS.doSDLoginResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doSDLogin
            Return Me.ElrodexSupportWS_ElrodexSupport_WSHttpPost_doSDLogin(request)
        End Function
        
        ''' <summary>
        ''' Sends only key and returns the reply's string. The call takes the same route as
        ''' doGetAllCustomers: interface, private member, prefixed method, channel.
        ''' </summary>
        Public Function doSDLogin(ByVal key As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDLoginRequest1 = New JALRATIX.ElrodexSupportWS.doSDLoginRequest1()
            inValue.key = key
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDLoginResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doSDLogin(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level doSDPOS, handed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDPOS(ByVal request As JALRATIX.ElrodexSupportWS.doSDPOSRequest1) As JALRATIX.ElrodexSupportWS.doSDPOSResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doSDPOS
            Return MyBase.Channel.doSDPOS(request)
        End Function
        
        ''' <summary>
        ''' Sets store before key, matching Order 0 and 1 of the request class, and returns the
        ''' reply string, which may be Nothing.
        ''' </summary>
        Public Function doSDPOS(ByVal store As String, ByVal key As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDPOSRequest1 = New JALRATIX.ElrodexSupportWS.doSDPOSRequest1()
            inValue.store = store
            inValue.key = key
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDPOSResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doSDPOS(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level doSDWaiter, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDWaiter(ByVal request As JALRATIX.ElrodexSupportWS.doSDWaiterRequest1) As JALRATIX.ElrodexSupportWS.doSDWaiterResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doSDWaiter
            Return MyBase.Channel.doSDWaiter(request)
        End Function
        
        ''' <summary>
        ''' Copies store and the three keys into their fields and returns the reply's
        ''' possibly-Nothing string.
        ''' </summary>
        Public Function doSDWaiter(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDWaiterRequest1 = New JALRATIX.ElrodexSupportWS.doSDWaiterRequest1()
            inValue.store = store
            inValue.key1 = key1
            inValue.key2 = key2
            inValue.key3 = key3
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDWaiterResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doSDWaiter(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level doSDReports, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDReports(ByVal request As JALRATIX.ElrodexSupportWS.doSDReportsRequest1) As JALRATIX.ElrodexSupportWS.doSDReportsResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doSDReports
            Return MyBase.Channel.doSDReports(request)
        End Function
        
        ''' <summary>
        ''' Fills store, key1 and key2 and returns the reply's string.
        ''' </summary>
        Public Function doSDReports(ByVal store As String, ByVal key1 As String, ByVal key2 As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDReportsRequest1 = New JALRATIX.ElrodexSupportWS.doSDReportsRequest1()
            inValue.store = store
            inValue.key1 = key1
            inValue.key2 = key2
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDReportsResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doSDReports(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level doValidateExtend, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doValidateExtend(ByVal request As JALRATIX.ElrodexSupportWS.doValidateExtendRequest1) As JALRATIX.ElrodexSupportWS.doValidateExtendResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doValidateExtend
            Return MyBase.Channel.doValidateExtend(request)
        End Function
        
        ''' <summary>
        ''' Sends key and t_value and returns the Integer, which is 0 if the reply left it unset.
        ''' </summary>
        Public Function doValidateExtend(ByVal key As String, ByVal t_value As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doValidateExtendRequest1 = New JALRATIX.ElrodexSupportWS.doValidateExtendRequest1()
            inValue.key = key
            inValue.t_value = t_value
            Dim retVal As JALRATIX.ElrodexSupportWS.doValidateExtendResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doValidateExtend(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doValidateDo, handed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doValidateDo(ByVal request As JALRATIX.ElrodexSupportWS.doValidateDoRequest1) As JALRATIX.ElrodexSupportWS.doValidateDoResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doValidateDo
            Return MyBase.Channel.doValidateDo(request)
        End Function
        
        ''' <summary>
        ''' Same as doValidateExtend, plus t_business. Returns the reply's Integer.
        ''' </summary>
        Public Function doValidateDo(ByVal key As String, ByVal t_value As String, ByVal t_business As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doValidateDoRequest1 = New JALRATIX.ElrodexSupportWS.doValidateDoRequest1()
            inValue.key = key
            inValue.t_value = t_value
            inValue.t_business = t_business
            Dim retVal As JALRATIX.ElrodexSupportWS.doValidateDoResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doValidateDo(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doStoreLogs, forwarded unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doStoreLogs(ByVal request As JALRATIX.ElrodexSupportWS.doStoreLogsRequest1) As JALRATIX.ElrodexSupportWS.doStoreLogsResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doStoreLogs
            Return MyBase.Channel.doStoreLogs(request)
        End Function
        
        ''' <summary>
        ''' Copies the four strings into fields of the same name and returns the reply's Integer.
        ''' </summary>
        Public Function doStoreLogs(ByVal key As String, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doStoreLogsRequest1 = New JALRATIX.ElrodexSupportWS.doStoreLogsRequest1()
            inValue.key = key
            inValue.t_business = t_business
            inValue.t_registry = t_registry
            inValue.t_invoice = t_invoice
            Dim retVal As JALRATIX.ElrodexSupportWS.doStoreLogsResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doStoreLogs(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Message-level doGetCodes, passed through to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetCodes(ByVal request As JALRATIX.ElrodexSupportWS.doGetCodesRequest1) As JALRATIX.ElrodexSupportWS.doGetCodesResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetCodes
            Return MyBase.Channel.doGetCodes(request)
        End Function
        
        ''' <summary>
        ''' Returns the installments array. It can be Nothing because the reply's array element is
        ''' nullable.
        ''' </summary>
        Public Function doGetCodes(ByVal key As String, ByVal t_business As String) As JALRATIX.ElrodexSupportWS.installments()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetCodesRequest1 = New JALRATIX.ElrodexSupportWS.doGetCodesRequest1()
            inValue.key = key
            inValue.t_business = t_business
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetCodesResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetCodes(inValue)
            Return retVal.ArrayOfInstallments
        End Function
        
        ''' <summary>
        ''' Message-level doGetSupportCode, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetSupportCode(ByVal request As JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest1) As JALRATIX.ElrodexSupportWS.doGetSupportCodeResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.doGetSupportCode
            Return MyBase.Channel.doGetSupportCode(request)
        End Function
        
        ''' <summary>
        ''' Sends key, t_business and t_address and returns the reply's nullable string.
        ''' </summary>
        Public Function doGetSupportCode(ByVal key As String, ByVal t_business As String, ByVal t_address As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest1 = New JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest1()
            inValue.key = key
            inValue.t_business = t_business
            inValue.t_address = t_address
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetSupportCodeResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).doGetSupportCode(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Message-level sendNotification, handed straight to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendNotification(ByVal request As JALRATIX.ElrodexSupportWS.sendNotificationRequest1) As JALRATIX.ElrodexSupportWS.sendNotificationResponse1 Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost.sendNotification
            Return MyBase.Channel.sendNotification(request)
        End Function
        
        ''' <summary>
        ''' Fills all five notification fields and returns the reply's Integer. The secret argument
        ''' goes into the body like any other string.
        ''' </summary>
        Public Function sendNotification(ByVal secret As String, ByVal theMSG As String, ByVal sendTo As String, ByVal userID As String, ByVal groupName As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.sendNotificationRequest1 = New JALRATIX.ElrodexSupportWS.sendNotificationRequest1()
            inValue.secret = secret
            inValue.theMSG = theMSG
            inValue.sendTo = sendTo
            inValue.userID = userID
            inValue.groupName = groupName
            Dim retVal As JALRATIX.ElrodexSupportWS.sendNotificationResponse1 = CType(Me,JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpPost).sendNotification(inValue)
            Return retVal.[int]
        End Function
    End Class
    
End Namespace
