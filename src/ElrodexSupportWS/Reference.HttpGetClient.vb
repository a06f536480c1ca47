' Wraps a remote service contract in a WCF client and defines message-contract classes for the
' request and response bodies of its operations. Each operation on the client comes in two forms.
' One takes a request object and forwards it unchanged to the WCF channel. The other copies plain
' arguments into a new request object, calls the first form through the contract interface, and
' returns the one value the response carries. All calls on one client instance share the channel
' held by its ClientBase base, so the client must be built with a usable endpoint before any
' operation is called.
Namespace ElrodexSupportWS
    
    ''' <summary>
    ''' Client proxy that inherits channel management from ClientBase and implements the contract
    ''' interface itself, so it can be passed anywhere the interface is expected. Exceptions from
    ''' the channel (communication, timeout or fault) are not caught here and reach the caller of
    ''' every method unchanged. A faulted instance generally has to be aborted and replaced rather
    ''' than reused.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ElrodexSupport_WSHttpGetClient
        Inherits System.ServiceModel.ClientBase(Of JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet)
        Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet
        
        ''' <summary>
        ''' Reads the only client endpoint in the application config whose contract is
        ''' ElrodexSupport_WSHttpGet. WCF throws if there is none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named client endpoint from the application config, which is needed when more
        ''' than one endpoint uses this contract and the parameterless constructor would fail.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviours from the named config endpoint but sends to the given
        ''' address string instead of the configured one, for example to point one config entry at
        ''' another server.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but the address is a ready EndpointAddress, which can also
        ''' carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from a binding and address, with no lookup in the
        ''' application config at all.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Request-object form of the create operation, hidden from normal IntelliSense. It passes
        ''' the whole request to the channel, so the caller controls every body field, and the full
        ''' response object comes back.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCreate(ByVal request As JALRATIX.ElrodexSupportWS.doCreateRequest) As JALRATIX.ElrodexSupportWS.doCreateResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doCreate
            Return MyBase.Channel.doCreate(request)
        End Function
        
        ''' <summary>
        ''' Convenience form of create: seven strings are copied into one request object field by
        ''' field, and only the Integer from the response is returned. Every value travels as a
        ''' string, t_count included, so any numeric conversion is the caller's job.
        ''' </summary>
        Public Function doCreate(ByVal key As String, ByVal t_option1 As String, ByVal t_option2 As String, ByVal t_option3 As String, ByVal t_option4 As String, ByVal t_staff As String, ByVal t_count As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doCreateRequest = New JALRATIX.ElrodexSupportWS.doCreateRequest()
            inValue.key = key
            inValue.t_option1 = t_option1
            inValue.t_option2 = t_option2
            inValue.t_option3 = t_option3
            inValue.t_option4 = t_option4
            inValue.t_staff = t_staff
            inValue.t_count = t_count
            ' The cast to the contract interface sends the call through the interface
            ' implementation rather than through this overload, so the request object reaches the
            ' channel via the method above.
            Dim retVal As JALRATIX.ElrodexSupportWS.doCreateResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doCreate(inValue)
            ' The brackets escape the keyword Integer alias used as the response field name; the
            ' caller sees only that number, not the response object.
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of the account lookup, forwarded to the channel as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetAccount(ByVal request As JALRATIX.ElrodexSupportWS.doGetAccountRequest) As JALRATIX.ElrodexSupportWS.doGetAccountResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetAccount
            Return MyBase.Channel.doGetAccount(request)
        End Function
        
        ''' <summary>
        ''' Looks up one account by key and customer ID and returns the account object from the
        ''' response body. The value returned is whatever the response holds, so callers should be
        ''' ready for Nothing when the service sends no account.
        ''' </summary>
        Public Function doGetAccount(ByVal key As String, ByVal t_customerID As String) As JALRATIX.ElrodexSupportWS.account
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAccountRequest = New JALRATIX.ElrodexSupportWS.doGetAccountRequest()
            inValue.key = key
            inValue.t_customerID = t_customerID
            ' Goes through the interface, as every convenience overload here does, so that the
            ' call reaches the channel through the method that implements the contract.
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAccountResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetAccount(inValue)
            Return retVal.account
        End Function
        
        ''' <summary>
        ''' Request-object form of the message lookup, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetMessage(ByVal request As JALRATIX.ElrodexSupportWS.doGetMessageRequest) As JALRATIX.ElrodexSupportWS.doGetMessageResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetMessage
            Return MyBase.Channel.doGetMessage(request)
        End Function
        
        ''' <summary>
        ''' Unlike most operations here, this request carries no key field: only the customer ID and
        ''' message ID are sent, in that order. The result is the messages object taken from the
        ''' response.
        ''' </summary>
        Public Function doGetMessage(ByVal t_customerID As String, ByVal t_messageID As String) As JALRATIX.ElrodexSupportWS.messages
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetMessageRequest = New JALRATIX.ElrodexSupportWS.doGetMessageRequest()
            inValue.t_customerID = t_customerID
            inValue.t_messageID = t_messageID
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetMessageResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetMessage(inValue)
            Return retVal.messages
        End Function
        
        ''' <summary>
        ''' Request-object form of adding a new message, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doAddNewMessage(ByVal request As JALRATIX.ElrodexSupportWS.doAddNewMessageRequest) As JALRATIX.ElrodexSupportWS.doAddNewMessageResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doAddNewMessage
            Return MyBase.Channel.doAddNewMessage(request)
        End Function
        
        ''' <summary>
        ''' Sends a key, customer ID and message text, and returns the Integer status the service
        ''' puts in the response.
        ''' </summary>
        Public Function doAddNewMessage(ByVal key As String, ByVal t_customerID As String, ByVal t_message As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doAddNewMessageRequest = New JALRATIX.ElrodexSupportWS.doAddNewMessageRequest()
            inValue.key = key
            inValue.t_customerID = t_customerID
            inValue.t_message = t_message
            Dim retVal As JALRATIX.ElrodexSupportWS.doAddNewMessageResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doAddNewMessage(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of a reply, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doReply(ByVal request As JALRATIX.ElrodexSupportWS.doReplyRequest) As JALRATIX.ElrodexSupportWS.doReplyResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doReply
            Return MyBase.Channel.doReply(request)
        End Function
        
        ''' <summary>
        ''' Replies within an existing thread identified by t_messageID. t_from is sent as given,
        ''' and no check of its value happens on this side. The returned Integer comes straight from
        ''' the response.
        ''' </summary>
        Public Function doReply(ByVal key As String, ByVal t_messageID As String, ByVal t_message As String, ByVal t_from As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doReplyRequest = New JALRATIX.ElrodexSupportWS.doReplyRequest()
            inValue.key = key
            inValue.t_messageID = t_messageID
            inValue.t_message = t_message
            inValue.t_from = t_from
            Dim retVal As JALRATIX.ElrodexSupportWS.doReplyResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doReply(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of the reply check, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCheckReplies(ByVal request As JALRATIX.ElrodexSupportWS.doCheckRepliesRequest) As JALRATIX.ElrodexSupportWS.doCheckRepliesResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doCheckReplies
            Return MyBase.Channel.doCheckReplies(request)
        End Function
        
        ''' <summary>
        ''' Asks the service about replies for one customer and returns the response's string field
        ''' as is; any format inside that string is decided by the service.
        ''' </summary>
        Public Function doCheckReplies(ByVal key As String, ByVal t_customerID As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doCheckRepliesRequest = New JALRATIX.ElrodexSupportWS.doCheckRepliesRequest()
            inValue.key = key
            inValue.t_customerID = t_customerID
            Dim retVal As JALRATIX.ElrodexSupportWS.doCheckRepliesResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doCheckReplies(inValue)
            ' The field is named with the escaped keyword String; its value may be Nothing if the
            ' response carries none.
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of closing a chat, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCloseChat(ByVal request As JALRATIX.ElrodexSupportWS.doCloseChatRequest) As JALRATIX.ElrodexSupportWS.doCloseChatResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doCloseChat
            Return MyBase.Channel.doCloseChat(request)
        End Function
        
        ''' <summary>
        ''' Closes the chat identified by t_messageID and returns the service's Integer result.
        ''' </summary>
        Public Function doCloseChat(ByVal key As String, ByVal t_messageID As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doCloseChatRequest = New JALRATIX.ElrodexSupportWS.doCloseChatRequest()
            inValue.key = key
            inValue.t_messageID = t_messageID
            Dim retVal As JALRATIX.ElrodexSupportWS.doCloseChatResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doCloseChat(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of the pay operation, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doAddPay(ByVal request As JALRATIX.ElrodexSupportWS.doAddPayRequest) As JALRATIX.ElrodexSupportWS.doAddPayResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doAddPay
            Return MyBase.Channel.doAddPay(request)
        End Function
        
        ''' <summary>
        ''' Sends only the key and customer ID; the Integer result is returned unchanged.
        ''' </summary>
        Public Function doAddPay(ByVal key As String, ByVal t_customerID As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doAddPayRequest = New JALRATIX.ElrodexSupportWS.doAddPayRequest()
            inValue.key = key
            inValue.t_customerID = t_customerID
            Dim retVal As JALRATIX.ElrodexSupportWS.doAddPayResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doAddPay(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of the list-all operation, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetAll(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllRequest) As JALRATIX.ElrodexSupportWS.doGetAllResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetAll
            Return MyBase.Channel.doGetAll(request)
        End Function
        
        ''' <summary>
        ''' Fetches all message summaries that match t_status and returns the array from the
        ''' response. The array can be Nothing as well as empty, so callers should test for both
        ''' before looping.
        ''' </summary>
        Public Function doGetAll(ByVal key As String, ByVal t_status As String) As JALRATIX.ElrodexSupportWS.allMessages()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAllRequest = New JALRATIX.ElrodexSupportWS.doGetAllRequest()
            inValue.key = key
            inValue.t_status = t_status
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAllResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetAll(inValue)
            ' Only the array is handed back; the response object itself is discarded after this
            ' line.
            Return retVal.ArrayOfAllMessages
        End Function
        
        ''' <summary>
        ''' The method that implements the contract's customer-list operation has a longer public
        ''' name than the operation, so code holding the class type calls the string overload below
        ''' by the short name. Requests sent by the interface still arrive here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ElrodexSupportWS_ElrodexSupport_WSHttpGet_doGetAllCustomers(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest) As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetAllCustomers
            Return MyBase.Channel.doGetAllCustomers(request)
        End Function
        
        ''' <summary>
        ''' Returns every customer record the service sends for the key. The response array is
        ''' returned as is and may be Nothing.
        ''' </summary>
        Public Function doGetAllCustomers(ByVal key As String) As JALRATIX.ElrodexSupportWS.customers()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest = New JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest()
            inValue.key = key
            ' Casting to the interface is the only way this overload reaches the renamed
            ' implementing method above, since no method named doGetAllCustomers on this class
            ' takes a request object.
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetAllCustomers(inValue)
            Return retVal.ArrayOfCustomers
        End Function
        
        ''' <summary>
        ''' Request-object form of the customer update, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doUpdateCustomer(ByVal request As JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest) As JALRATIX.ElrodexSupportWS.doUpdateCustomerResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doUpdateCustomer
            Return MyBase.Channel.doUpdateCustomer(request)
        End Function
        
        ''' <summary>
        ''' Eight strings are copied into the request under the same names, including option1 to
        ''' option3 without the t_ prefix. Swapping two string arguments of the same type compiles
        ''' cleanly but sends wrong data, so argument order matters.
        ''' </summary>
        Public Function doUpdateCustomer(ByVal key As String, ByVal t_customerID As String, ByVal option1 As String, ByVal option2 As String, ByVal option3 As String, ByVal t_team As String, ByVal t_expiry As String, ByVal t_status As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest = New JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest()
            inValue.key = key
            inValue.t_customerID = t_customerID
            inValue.option1 = option1
            inValue.option2 = option2
            inValue.option3 = option3
            inValue.t_team = t_team
            inValue.t_expiry = t_expiry
            inValue.t_status = t_status
            Dim retVal As JALRATIX.ElrodexSupportWS.doUpdateCustomerResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doUpdateCustomer(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of sending an invite, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSendInvite(ByVal request As JALRATIX.ElrodexSupportWS.doSendInviteRequest) As JALRATIX.ElrodexSupportWS.doSendInviteResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doSendInvite
            Return MyBase.Channel.doSendInvite(request)
        End Function
        
        ''' <summary>
        ''' Sends the key, t_number and isAl, all as strings, and returns the Integer result. isAl
        ''' is passed through untouched.
        ''' </summary>
        Public Function doSendInvite(ByVal key As String, ByVal t_number As String, ByVal isAl As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doSendInviteRequest = New JALRATIX.ElrodexSupportWS.doSendInviteRequest()
            inValue.key = key
            inValue.t_number = t_number
            inValue.isAl = isAl
            Dim retVal As JALRATIX.ElrodexSupportWS.doSendInviteResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doSendInvite(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Implements the contract's login operation under a longer public name. As with the
        ''' customer list, the short name belongs to the string overload, and interface calls land
        ''' here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ElrodexSupportWS_ElrodexSupport_WSHttpGet_doSDLogin(ByVal request As JALRATIX.ElrodexSupportWS.doSDLoginRequest) As JALRATIX.ElrodexSupportWS.doSDLoginResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doSDLogin
            Return MyBase.Channel.doSDLogin(request)
        End Function
        
        ''' <summary>
        ''' Sends only the key and returns the response string, which may be Nothing.
        ''' </summary>
        Public Function doSDLogin(ByVal key As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDLoginRequest = New JALRATIX.ElrodexSupportWS.doSDLoginRequest()
            inValue.key = key
            ' The interface cast routes this call to the renamed implementing method above.
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDLoginResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doSDLogin(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of doSDPOS, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDPOS(ByVal request As JALRATIX.ElrodexSupportWS.doSDPOSRequest) As JALRATIX.ElrodexSupportWS.doSDPOSResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doSDPOS
            Return MyBase.Channel.doSDPOS(request)
        End Function
        
        ''' <summary>
        ''' store comes before key here, the reverse of most other operations, and both parameters
        ''' are strings. Mixing up the two arguments still compiles but sends each value in the
        ''' wrong field.
        ''' </summary>
        Public Function doSDPOS(ByVal store As String, ByVal key As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDPOSRequest = New JALRATIX.ElrodexSupportWS.doSDPOSRequest()
            inValue.store = store
            inValue.key = key
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDPOSResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doSDPOS(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of doSDWaiter, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDWaiter(ByVal request As JALRATIX.ElrodexSupportWS.doSDWaiterRequest) As JALRATIX.ElrodexSupportWS.doSDWaiterResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doSDWaiter
            Return MyBase.Channel.doSDWaiter(request)
        End Function
        
        ''' <summary>
        ''' Sends store and three keys, copied in the order key1, key2, key3, and returns the
        ''' response string.
        ''' </summary>
        Public Function doSDWaiter(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDWaiterRequest = New JALRATIX.ElrodexSupportWS.doSDWaiterRequest()
            inValue.store = store
            inValue.key1 = key1
            inValue.key2 = key2
            inValue.key3 = key3
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDWaiterResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doSDWaiter(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of doSDReports, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doSDReports(ByVal request As JALRATIX.ElrodexSupportWS.doSDReportsRequest) As JALRATIX.ElrodexSupportWS.doSDReportsResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doSDReports
            Return MyBase.Channel.doSDReports(request)
        End Function
        
        ''' <summary>
        ''' Like doSDWaiter but with two keys. The string result is returned unchanged.
        ''' </summary>
        Public Function doSDReports(ByVal store As String, ByVal key1 As String, ByVal key2 As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doSDReportsRequest = New JALRATIX.ElrodexSupportWS.doSDReportsRequest()
            inValue.store = store
            inValue.key1 = key1
            inValue.key2 = key2
            Dim retVal As JALRATIX.ElrodexSupportWS.doSDReportsResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doSDReports(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of doValidateExtend, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doValidateExtend(ByVal request As JALRATIX.ElrodexSupportWS.doValidateExtendRequest) As JALRATIX.ElrodexSupportWS.doValidateExtendResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doValidateExtend
            Return MyBase.Channel.doValidateExtend(request)
        End Function
        
        ''' <summary>
        ''' Sends the key and t_value and returns the service's Integer result; no validation
        ''' happens on this side.
        ''' </summary>
        Public Function doValidateExtend(ByVal key As String, ByVal t_value As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doValidateExtendRequest = New JALRATIX.ElrodexSupportWS.doValidateExtendRequest()
            inValue.key = key
            inValue.t_value = t_value
            Dim retVal As JALRATIX.ElrodexSupportWS.doValidateExtendResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doValidateExtend(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of doValidateDo, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doValidateDo(ByVal request As JALRATIX.ElrodexSupportWS.doValidateDoRequest) As JALRATIX.ElrodexSupportWS.doValidateDoResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doValidateDo
            Return MyBase.Channel.doValidateDo(request)
        End Function
        
        ''' <summary>
        ''' Adds t_business to the key and t_value sent by doValidateExtend. The Integer result
        ''' comes straight from the response.
        ''' </summary>
        Public Function doValidateDo(ByVal key As String, ByVal t_value As String, ByVal t_business As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doValidateDoRequest = New JALRATIX.ElrodexSupportWS.doValidateDoRequest()
            inValue.key = key
            inValue.t_value = t_value
            inValue.t_business = t_business
            Dim retVal As JALRATIX.ElrodexSupportWS.doValidateDoResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doValidateDo(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of storing logs, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doStoreLogs(ByVal request As JALRATIX.ElrodexSupportWS.doStoreLogsRequest) As JALRATIX.ElrodexSupportWS.doStoreLogsResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doStoreLogs
            Return MyBase.Channel.doStoreLogs(request)
        End Function
        
        ''' <summary>
        ''' Sends the key, business, registry and invoice strings in that order and returns the
        ''' Integer result.
        ''' </summary>
        Public Function doStoreLogs(ByVal key As String, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.doStoreLogsRequest = New JALRATIX.ElrodexSupportWS.doStoreLogsRequest()
            inValue.key = key
            inValue.t_business = t_business
            inValue.t_registry = t_registry
            inValue.t_invoice = t_invoice
            Dim retVal As JALRATIX.ElrodexSupportWS.doStoreLogsResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doStoreLogs(inValue)
            Return retVal.[int]
        End Function
        
        ''' <summary>
        ''' Request-object form of the code fetch, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetCodes(ByVal request As JALRATIX.ElrodexSupportWS.doGetCodesRequest) As JALRATIX.ElrodexSupportWS.doGetCodesResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetCodes
            Return MyBase.Channel.doGetCodes(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of installments records for one business. It may be Nothing, so callers
        ''' should check before using Length.
        ''' </summary>
        Public Function doGetCodes(ByVal key As String, ByVal t_business As String) As JALRATIX.ElrodexSupportWS.installments()
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetCodesRequest = New JALRATIX.ElrodexSupportWS.doGetCodesRequest()
            inValue.key = key
            inValue.t_business = t_business
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetCodesResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetCodes(inValue)
            ' The array from the response is returned directly, not copied.
            Return retVal.ArrayOfInstallments
        End Function
        
        ''' <summary>
        ''' Request-object form of the support-code fetch, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetSupportCode(ByVal request As JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest) As JALRATIX.ElrodexSupportWS.doGetSupportCodeResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.doGetSupportCode
            Return MyBase.Channel.doGetSupportCode(request)
        End Function
        
        ''' <summary>
        ''' Sends the key, business and t_address and returns the string the service produces.
        ''' </summary>
        Public Function doGetSupportCode(ByVal key As String, ByVal t_business As String, ByVal t_address As String) As String
            Dim inValue As JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest = New JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest()
            inValue.key = key
            inValue.t_business = t_business
            inValue.t_address = t_address
            Dim retVal As JALRATIX.ElrodexSupportWS.doGetSupportCodeResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).doGetSupportCode(inValue)
            Return retVal.[string]
        End Function
        
        ''' <summary>
        ''' Request-object form of sending a notification, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendNotification(ByVal request As JALRATIX.ElrodexSupportWS.sendNotificationRequest) As JALRATIX.ElrodexSupportWS.sendNotificationResponse Implements JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet.sendNotification
            Return MyBase.Channel.sendNotification(request)
        End Function
        
        ''' <summary>
        ''' The first argument is sent in a field named secret rather than key. The message text,
        ''' recipient, user ID and group name follow, and the Integer result is returned.
        ''' </summary>
        Public Function sendNotification(ByVal secret As String, ByVal theMSG As String, ByVal sendTo As String, ByVal userID As String, ByVal groupName As String) As Integer
            Dim inValue As JALRATIX.ElrodexSupportWS.sendNotificationRequest = New JALRATIX.ElrodexSupportWS.sendNotificationRequest()
            inValue.secret = secret
            inValue.theMSG = theMSG
            inValue.sendTo = sendTo
            inValue.userID = userID
            inValue.groupName = groupName
            Dim retVal As JALRATIX.ElrodexSupportWS.sendNotificationResponse = CType(Me, JALRATIX.ElrodexSupportWS.ElrodexSupport_WSHttpGet).sendNotification(inValue)
            Return retVal.[int]
        End Function
    End Class
    
    ''' <summary>
    ''' Message contract for a create request with IsWrapped false. Its seven fields are written
    ''' straight into the message body as sibling elements with no enclosing operation element.
    ''' Order fixes their sequence from 0 to 6, so key comes first and t_count last. The service
    ''' must read them in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCreateRequest1
        
        ''' <summary>
        ''' Request fields name no XML namespace, while the response fields below carry the
        ''' service's namespace. Changing either side breaks matching with the service's schema.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_option1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_option2 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_option3 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_option4 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_staff As String
        
        ''' <summary>
        ''' With Order 6, t_count is the last body element; a new field needs a higher Order to keep
        ''' the existing sequence.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_count As String
        
        ''' <summary>
        ''' The empty constructor lets the serializer create an instance before it fills the fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets all seven fields in the same order as their Order values, which matches the
        ''' parameter order of the client's convenience doCreate.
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
    ''' Create response body: one unwrapped Integer element qualified by the service's namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCreateResponse1
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so this field has no IsNullable setting, unlike the string
        ''' and object response fields elsewhere in the file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            ' After Me., the keyword-named field needs no brackets, but the parameter does.
            Me.int = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Account lookup request: key then t_customerID, unwrapped and ordered 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAccountRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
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
    
    ''' <summary>
    ''' Account lookup response holding one account object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAccountResponse1
        
        ''' <summary>
        ''' IsNullable true makes a Nothing account appear as an explicit nil element instead of
        ''' being left out, and a nil element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
        Public account As JALRATIX.ElrodexSupportWS.account
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal account As JALRATIX.ElrodexSupportWS.account)
            MyBase.New
            Me.account = account
        End Sub
    End Class
    
    ''' <summary>
    ''' Message lookup request: t_customerID then t_messageID, with no key field, the same pair the
    ''' client's doGetMessage sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetMessageRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_customerID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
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
    
    ''' <summary>
    ''' Message lookup response holding one messages object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetMessageResponse1
        
        ''' <summary>
        ''' Nothing is written as a nil element because of IsNullable, so a reader gets Nothing
        ''' back, not an exception.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
        Public messages As JALRATIX.ElrodexSupportWS.messages
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal messages As JALRATIX.ElrodexSupportWS.messages)
            MyBase.New
            Me.messages = messages
        End Sub
    End Class
    
    ''' <summary>
    ''' Add-message request: key, t_customerID and t_message at Order 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddNewMessageRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_customerID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_message As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_customerID As String, ByVal t_message As String)
            MyBase.New
            Me.key = key
            Me.t_customerID = t_customerID
            Me.t_message = t_message
        End Sub
    End Class
    
    ''' <summary>
    ''' Add-message response: a single Integer body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddNewMessageResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' Reply request with four ordered fields; t_from is last at Order 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doReplyRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_messageID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_message As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_from As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_messageID As String, ByVal t_message As String, ByVal t_from As String)
            MyBase.New
            Me.key = key
            Me.t_messageID = t_messageID
            Me.t_message = t_message
            Me.t_from = t_from
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply response: a single Integer body element in the service's namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doReplyResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' Reply-check request: key then t_customerID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCheckRepliesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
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
    
    ''' <summary>
    ''' Reply-check response holding one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCheckRepliesResponse1
        
        ''' <summary>
        ''' The field is named with the escaped keyword String; IsNullable lets a Nothing value
        ''' travel as an explicit nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.string = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Close-chat request: key then t_messageID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCloseChatRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_messageID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_messageID As String)
            MyBase.New
            Me.key = key
            Me.t_messageID = t_messageID
        End Sub
    End Class
    
    ''' <summary>
    ''' Close-chat response: a single Integer body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCloseChatResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' Pay request: key then t_customerID, the same shape as the reply-check request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddPayRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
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
    
    ''' <summary>
    ''' Pay response: a single Integer body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAddPayResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' List-all request: key then t_status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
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
    
    ''' <summary>
    ''' List-all response holding an array of allMessages records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllResponse1
        
        ''' <summary>
        ''' XmlArray puts the items inside one wrapper element. IsNullable lets a Nothing array be
        ''' sent as nil, which is distinct from an empty array with no items.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfAllMessages() As JALRATIX.ElrodexSupportWS.allMessages
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfAllMessages() As JALRATIX.ElrodexSupportWS.allMessages)
            MyBase.New
            Me.ArrayOfAllMessages = ArrayOfAllMessages
        End Sub
    End Class
    
    ''' <summary>
    ''' Customer-list request with the key as its only body field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllCustomersRequest1
        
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
    
    ''' <summary>
    ''' Customer-list response holding an array of customers records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doGetAllCustomersResponse1
        
        ''' <summary>
        ''' Nothing and an empty array stay distinguishable on the wire here, because the wrapper
        ''' element is written as nil for Nothing and as empty for zero items.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfCustomers() As JALRATIX.ElrodexSupportWS.customers
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfCustomers() As JALRATIX.ElrodexSupportWS.customers)
            MyBase.New
            Me.ArrayOfCustomers = ArrayOfCustomers
        End Sub
    End Class
    
    ''' <summary>
    ''' Customer-update request with eight ordered fields, from key at 0 to t_status at 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateCustomerRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_customerID As String
        
        ''' <summary>
        ''' option1 to option3 lack the t_ prefix the other fields use; the element names follow the
        ''' field names, so renaming them changes the message.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public option1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public option2 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public option3 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_team As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_expiry As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_status As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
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
    
    ''' <summary>
    ''' Customer-update response: a single Integer body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateCustomerResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' Invite request: key, t_number, isAl at Order 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSendInviteRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public key As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_number As String
        
        ''' <summary>
        ''' isAl is a string on the wire even though its value is passed through unchanged; nothing
        ''' here converts it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public isAl As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal key As String, ByVal t_number As String, ByVal isAl As String)
            MyBase.New
            Me.key = key
            Me.t_number = t_number
            Me.isAl = isAl
        End Sub
    End Class
    
    ''' <summary>
    ''' Invite response: a single Integer body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSendInviteResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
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
    ''' doSDLogin request with the key as its only body field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDLoginRequest1
        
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
    
    ''' <summary>
    ''' doSDLogin response holding one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doSDLoginResponse1
        
        ''' <summary>
        ''' As with the reply-check response, IsNullable lets a Nothing string be written as an
        ''' explicit nil element rather than being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://support.example/support/", Order:=0)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.string = [string]
        End Sub
    End Class
End Namespace
