' Defines the SOAP message shapes for a support web service: each operation has a request class
' carrying its inputs and a response class carrying one result. Every class is an unwrapped
' message contract, so its public fields become the direct children of the SOAP body, in the
' sequence given by each field's Order value. Request fields are written as unqualified elements
' (empty namespace), while every response field is qualified with the service namespace; the
' client must use exactly these names, namespaces and orders to match the service. A caller fills
' a request through its full constructor or its fields, the client channel serializes it, and the
' reply is read back into the matching response class through its parameterless constructor.
Option Strict Off
Option Explicit On

Namespace ElrodexSupportWS
    
    ''' <summary>
    ''' With IsWrapped set to false, no wrapper element named after the operation surrounds the body
    ''' members, so the service must expect its parts as bare body children; switching this to True
    ''' would change the XML on the wire for this message. The debugger attribute makes the debugger
    ''' step over this class's constructors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddNewMessageResponse
        
        ''' <summary>
        ''' The single result element is qualified with the service namespace. The brackets only
        ''' escape the Visual Basic keyword, so the element's local name stays "int". Being Integer,
        ''' the field cannot be Nothing; a freshly constructed instance holds 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer create an empty instance and then set
        ''' its fields from the incoming reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter has the same name as the field, so the Me qualifier is what makes this
        ''' assignment store into the field; without it the parameter would be assigned to itself
        ''' and the field would stay 0.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doReplyRequest
        
        ''' <summary>
        ''' Request members use an empty namespace, so they are written as unqualified elements,
        ''' unlike the qualified response members; giving this a namespace would change the element
        ''' the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' Order decides where this element sits in the body: key (0), then t_messageID (1),
        ''' t_message (2) and t_from (3). Gaps or renumbering would change the sequence the service
        ''' reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_messageID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_message As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_from As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments come in the same order as the Order values, so a positional call maps one to
        ''' one onto the body elements; all four are strings and are stored unchanged, Nothing
        ''' included.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_messageID As String, ByVal t_message As String, ByVal t_from As String)
            MyBase.New
            Me.key = key
            Me.t_messageID = t_messageID
            Me.t_message = t_message
            Me.t_from = t_from
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doReplyResponse
        
        ''' <summary>
        ''' Same shape as the other integer replies: a single qualified "int" element at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCheckRepliesRequest
        
        ''' <summary>
        ''' key is body part 0 here as in most requests; t_customerID follows as part 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_customerID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies both arguments into the fields without checks, so an empty or Nothing customer ID
        ''' is sent as given.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_customerID As String)
            MyBase.New
            Me.key = key
            Me.t_customerID = t_customerID
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCheckRepliesResponse
        
        ''' <summary>
        ''' The string result is marked nillable for XML serialization, so a Nothing value can be
        ''' carried as an explicit nil element rather than being left out. The bracketed name keeps
        ''' the element's local name "string".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the result string as given; a reply carrying nil leaves the field Nothing, so
        ''' readers of this field should expect that case.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCloseChatRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' Part 1 of this request is a message ID, the same field name and position as in
        ''' doReplyRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_messageID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' key first, then t_messageID, matching Order 0 and 1.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_messageID As String)
            MyBase.New
            Me.key = key
            Me.t_messageID = t_messageID
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCloseChatResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddPayRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' Same two-part layout as doCheckRepliesRequest: key, then t_customerID.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddPayResponse
        
        ''' <summary>
        ''' Integer reply at Order 0, qualified with the service namespace like every response
        ''' member in this file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' The status filter travels as a string, so any text the caller supplies is sent
        ''' unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_status As String)
            MyBase.New
            Me.key = key
            Me.t_status = t_status
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllResponse
        
        ''' <summary>
        ''' The result is a list of allMessages items. The array attribute makes the array a
        ''' container element named ArrayOfAllMessages, and nillable, so a Nothing array can be sent
        ''' as nil instead of as an empty container; code reading this should handle Nothing as well
        ''' as a zero-length array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfAllMessages() As allMessages
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the array passed in by reference; no copy is made, so later changes to the
        ''' caller's array show through this field.
        ''' </summary>
        Public Sub New(ByVal ArrayOfAllMessages() As allMessages)
            MyBase.New
            Me.ArrayOfAllMessages = ArrayOfAllMessages
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllCustomersRequest
        
        ''' <summary>
        ''' This request carries only key as its body part.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String)
            MyBase.New
            Me.key = key
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllCustomersResponse
        
        ''' <summary>
        ''' Same array pattern as doGetAllResponse, here with customers items in an ArrayOfCustomers
        ''' container that may be nil.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfCustomers() As customers
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfCustomers() As customers)
            MyBase.New
            Me.ArrayOfCustomers = ArrayOfCustomers
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateCustomerRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_customerID As String
        
        ''' <summary>
        ''' option1 to option3 are free strings at Order 2 to 4; their positions, not their names,
        ''' decide where they appear in the body sequence.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public option1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public option2 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public option3 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_team As String
        
        ''' <summary>
        ''' The expiry is carried as a string, so any date formatting has to be done by the caller
        ''' before it is set here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_expiry As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eight string arguments in Order 0 to 7: key, t_customerID, option1, option2, option3,
        ''' t_team, t_expiry, t_status. Swapping two adjacent string arguments compiles without
        ''' error but sends the values in the wrong elements.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_customerID As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal t_team As String, ByVal t_expiry As String, ByVal t_status As String)
            MyBase.New
            Me.key = key
            Me.t_customerID = t_customerID
            Me.option1 = option1
            Me.option2 = option2
            Me.option3 = option3
            Me.t_team = t_team
            Me.t_expiry = t_expiry
            Me.t_status = t_status
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateCustomerResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSendInviteRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_number As String
        
        ''' <summary>
        ''' isAl is declared String, not Boolean, so whatever text the caller puts here is sent as
        ''' is.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public isAl As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order key, t_number, isAl matches Order 0 to 2.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_number As String, ByVal isAl As String)
            MyBase.New
            Me.key = key
            Me.t_number = t_number
            Me.isAl = isAl
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSendInviteResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDLoginRequest
        
        ''' <summary>
        ''' Like doGetAllCustomersRequest, the only body part is key.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String)
            MyBase.New
            Me.key = key
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDLoginResponse
        
        ''' <summary>
        ''' Nillable string result, named "string" in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDPOSRequest
        
        ''' <summary>
        ''' Here store is part 0 and key part 1, the reverse of the requests above where key comes
        ''' first.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' store comes before key in this constructor too, so a call copied from another request's
        ''' key-first constructor would put the key into store.
        ''' </summary>
        Public Sub New(ByVal store As String, ByVal key As String)
            MyBase.New
            Me.store = store
            Me.key = key
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDPOSResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDWaiterRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        ''' <summary>
        ''' Three key parts follow store at Order 1 to 3; they differ only by their number and
        ''' position.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public key2 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public key3 As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments match Order 0 to 3: store, key1, key2, key3.
        ''' </summary>
        Public Sub New(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String)
            MyBase.New
            Me.store = store
            Me.key1 = key1
            Me.key2 = key2
            Me.key3 = key3
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDWaiterResponse
        
        ''' <summary>
        ''' Nillable string result, the same shape as doSDPOSResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDReportsRequest
        
        ''' <summary>
        ''' store, key1 and key2 take Order 0 to 2, the same layout as doSDWaiterRequest without
        ''' key3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public store As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public key1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public key2 As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal store As String, ByVal key1 As String, ByVal key2 As String)
            MyBase.New
            Me.store = store
            Me.key1 = key1
            Me.key2 = key2
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDReportsResponse
        
        ''' <summary>
        ''' Nillable string result named "string".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateExtendRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' t_value is the second body part after key.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_value As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_value As String)
            MyBase.New
            Me.key = key
            Me.t_value = t_value
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateExtendResponse
        
        ''' <summary>
        ''' Integer reply; 0 is also what a new instance holds before any value is set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateDoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_value As String
        
        ''' <summary>
        ''' t_business is added as part 2 after the same key and t_value pair as
        ''' doValidateExtendRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_business As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order key, t_value, t_business matches Order 0 to 2.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_value As String, ByVal t_business As String)
            MyBase.New
            Me.key = key
            Me.t_value = t_value
            Me.t_business = t_business
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doValidateDoResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStoreLogsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' t_business, t_registry and t_invoice follow key at Order 1 to 3, all as strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_registry As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_invoice As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The four arguments are stored in Order sequence without any checks.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
            Me.t_registry = t_registry
            Me.t_invoice = t_invoice
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStoreLogsResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetCodesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        ''' <summary>
        ''' The same key and t_business pair as the first two parts of doStoreLogsRequest.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_business As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetCodesResponse
        
        ''' <summary>
        ''' Array result of installments items inside an ArrayOfInstallments container, nillable
        ''' like the other array replies, so Nothing and an empty array can both arrive.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfInstallments() As installments
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfInstallments() As installments)
            MyBase.New
            Me.ArrayOfInstallments = ArrayOfInstallments
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetSupportCodeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_business As String
        
        ''' <summary>
        ''' t_address is the third body part, after key and t_business.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_address As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_business As String, ByVal t_address As String)
            MyBase.New
            Me.key = key
            Me.t_business = t_business
            Me.t_address = t_address
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetSupportCodeResponse
        
        ''' <summary>
        ''' Nillable string result named "string".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class sendNotificationRequest
        
        ''' <summary>
        ''' This request's first part is named secret rather than key, so its element name differs
        ''' from the other requests even though it also comes at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public secret As String
        
        ''' <summary>
        ''' theMSG, sendTo, userID and groupName follow at Order 1 to 4, all plain strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public theMSG As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public sendTo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public groupName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Five string arguments matching Order 0 to 4; as elsewhere, their types cannot catch a
        ''' misordered call.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class sendNotificationResponse
        
        ''' <summary>
        ''' Integer reply at Order 0, qualified with the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://posvendor.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
End Namespace
