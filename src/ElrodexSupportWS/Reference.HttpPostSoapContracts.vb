' Declares two WCF service contracts through which a client calls the same set of remote support
' operations over two endpoint styles. The first interface wraps each operation in one request
' type and one response type, with fixed action URIs built from the contract namespace, the
' interface name, the operation name and a Request or Response suffix. The second exposes the same
' operation names with plain parameters and direct return values, and its action URIs are the
' namespace plus the operation name. Both contracts use the XmlSerializer, so element names on the
' wire follow the parameter and type names. Option Strict Off lets this file rely on implicit
' narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Namespace ElrodexSupportWS
    
    ''' <summary>
    ''' Namespace sets the XML namespace of the messages exchanged through this contract.
    ''' ConfigurationName is the value that an endpoint's contract setting in the application
    ''' configuration must match exactly. Renaming either one without updating the configuration and
    ''' the service side breaks endpoint lookup or message matching.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="https://support-service.example/support/", ConfigurationName:="ElrodexSupportWS.ElrodexSupport_WSHttpPost"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface ElrodexSupport_WSHttpPost
        
        ''' <summary>
        ''' Each operation here takes one request wrapper and returns one response wrapper, so the
        ''' layout of the message body comes from those types rather than from a parameter list. The
        ''' service dispatches on the Action header, which for doCreate ends in doCreateRequest, and
        ''' the reply is labelled with the action ending in doCreateResponse. The order of
        ''' attributes inside the brackets has no effect, which is why XmlSerializerFormat appears
        ''' first on some operations and second on others.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCreateRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCreateResponse")>  _
        Function doCreate(ByVal request As doCreateRequest1) As doCreateResponse1
        
        ''' <summary>
        ''' The action strings are literals. Renaming the interface or a method in code therefore
        ''' leaves the wire actions unchanged, and a caller keeps sending exactly these URIs until
        ''' the strings themselves are edited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAccountRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAccountResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetAccount(ByVal request As doGetAccountRequest1) As doGetAccountResponse1
        
        ''' <summary>
        ''' A typo in an action string is not caught at compile time. It only shows up at run time
        ''' as a message the service cannot dispatch, so compare each Action with the operation name
        ''' beside it when editing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetMessageRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetMessageResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetMessage(ByVal request As doGetMessageRequest1) As doGetMessageResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doAddNewMessageRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doAddNewMessageResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doAddNewMessage(ByVal request As doAddNewMessageRequest1) As doAddNewMessageResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doReplyRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doReplyResponse")>  _
        Function doReply(ByVal request As doReplyRequest1) As doReplyResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCheckRepliesRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCheckRepliesResponse")>  _
        Function doCheckReplies(ByVal request As doCheckRepliesRequest1) As doCheckRepliesResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCloseChatRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doCloseChatResponse")>  _
        Function doCloseChat(ByVal request As doCloseChatRequest1) As doCloseChatResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doAddPayRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doAddPayResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doAddPay(ByVal request As doAddPayRequest1) As doAddPayResponse1
        
        ''' <summary>
        ''' doGetAll and doGetAllCustomers return their lists inside the response wrappers. In the
        ''' second contract the same operations return allMessages() and customers() arrays
        ''' directly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAllRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAllResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetAll(ByVal request As doGetAllRequest1) As doGetAllResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAllCustomersRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetAllCustomersResponse")>  _
        Function doGetAllCustomers(ByVal request As doGetAllCustomersRequest1) As doGetAllCustomersResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doUpdateCustomerRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doUpdateCustomerResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doUpdateCustomer(ByVal request As doUpdateCustomerRequest1) As doUpdateCustomerResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSendInviteRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSendInviteResponse")>  _
        Function doSendInvite(ByVal request As doSendInviteRequest1) As doSendInviteResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDLoginRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDLoginResponse")>  _
        Function doSDLogin(ByVal request As doSDLoginRequest1) As doSDLoginResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDPOSRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDPOSResponse")>  _
        Function doSDPOS(ByVal request As doSDPOSRequest1) As doSDPOSResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDWaiterRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDWaiterResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doSDWaiter(ByVal request As doSDWaiterRequest1) As doSDWaiterResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDReportsRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doSDReportsResponse")>  _
        Function doSDReports(ByVal request As doSDReportsRequest1) As doSDReportsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doValidateExtendRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doValidateExtendResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doValidateExtend(ByVal request As doValidateExtendRequest1) As doValidateExtendResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doValidateDoRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doValidateDoResponse")>  _
        Function doValidateDo(ByVal request As doValidateDoRequest1) As doValidateDoResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doStoreLogsRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doStoreLogsResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doStoreLogs(ByVal request As doStoreLogsRequest1) As doStoreLogsResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetCodesRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetCodesResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetCodes(ByVal request As doGetCodesRequest1) As doGetCodesResponse1
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetSupportCodeRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/doGetSupportCodeResponse")>  _
        Function doGetSupportCode(ByVal request As doGetSupportCodeRequest1) As doGetSupportCodeResponse1
        
        ''' <summary>
        ''' sendNotification is the only operation whose action lacks the do prefix, matching its
        ''' method name. The method name, this action string and the sendNotification method in the
        ''' second contract must stay in step when any of them changes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/ElrodexSupport_WSHttpPost/sendNotificationRequest", ReplyAction:="https://support-service.example/support/ElrodexSupport_WSHttpPost/sendNotificationResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sendNotification(ByVal request As sendNotificationRequest1) As sendNotificationResponse1
    End Interface
    
    ''' <summary>
    ''' This contract has the same operations as the wrapped one, but each method's parameters
    ''' become child elements of the request body, named after the parameters, and the return value
    ''' is read back from the response body. Its ConfigurationName differs from the first
    ''' contract's, so each contract needs its own endpoint entry in configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://support-service.example/support/", ConfigurationName:="ElrodexSupportWS.ElrodexSupport_WSSoap")>  _
    Public Interface ElrodexSupport_WSSoap
        
        ''' <summary>
        ''' The Action is the namespace followed by the operation name, with no Request suffix.
        ''' ReplyAction "*" leaves the reply action unspecified instead of tying it to one value.
        ''' Parameter names such as t_option1 or t_count become element names on the wire, so
        ''' renaming a parameter changes the message the service receives even though callers still
        ''' compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doCreate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCreate(ByVal key As Integer, ByVal t_option1 As String, ByVal t_option2 As String, ByVal t_option3 As String, ByVal t_option4 As String, ByVal t_staff As String, ByVal t_count As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetAccount", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetAccount(ByVal key As Integer, ByVal t_customerID As Integer) As account
        
        ''' <summary>
        ''' doGetMessage is the only operation in this contract whose parameters include neither key
        ''' nor secret. The request carries only the two integer IDs.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetMessage", ReplyAction:="*")>  _
        Function doGetMessage(ByVal t_customerID As Integer, ByVal t_messageID As Integer) As messages
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doAddNewMessage", ReplyAction:="*")>  _
        Function doAddNewMessage(ByVal key As Integer, ByVal t_customerID As Integer, ByVal t_message As String) As Integer
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doReply", ReplyAction:="*")>  _
        Function doReply(ByVal key As Integer, ByVal t_messageID As Integer, ByVal t_message As String, ByVal t_from As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doCheckReplies", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCheckReplies(ByVal key As Integer, ByVal t_customerID As Integer) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doCloseChat", ReplyAction:="*")>  _
        Function doCloseChat(ByVal key As Integer, ByVal t_messageID As Integer) As Integer
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doAddPay", ReplyAction:="*")>  _
        Function doAddPay(ByVal key As Integer, ByVal t_customerID As Integer) As Integer
        
        ''' <summary>
        ''' Array results are built by the XmlSerializer from repeated elements in the response.
        ''' allMessages, customers and installments must therefore stay serializable by it, with
        ''' public members it can set and a parameterless constructor.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetAll", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetAll(ByVal key As Integer, ByVal t_status As Integer) As allMessages()
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetAllCustomers", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetAllCustomers(ByVal key As Integer) As customers()
        
        ''' <summary>
        ''' Eight values are sent here, and all are Integer except t_team. Switching a parameter
        ''' between Integer and String changes how it is written as XML and whether the service can
        ''' read it, so the types must follow the service, not the caller's convenience.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doUpdateCustomer", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doUpdateCustomer(ByVal key As Integer, ByVal t_customerID As Integer, ByVal option1 As Integer, ByVal option2 As Integer, ByVal option3 As Integer, ByVal t_team As String, ByVal t_expiry As Integer, ByVal t_status As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doSendInvite", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doSendInvite(ByVal key As Integer, ByVal t_number As String, ByVal isAl As Integer) As Integer
        
        ''' <summary>
        ''' Unlike the Integer-keyed operations, doSDLogin takes key as a String. doSDPOS,
        ''' doSDWaiter and doSDReports likewise pass store and their key values as strings, with
        ''' key3 in doSDWaiter the one Integer, and all four return a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doSDLogin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doSDLogin(ByVal key As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doSDPOS", ReplyAction:="*")>  _
        Function doSDPOS(ByVal store As String, ByVal key As String) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doSDWaiter", ReplyAction:="*")>  _
        Function doSDWaiter(ByVal store As String, ByVal key1 As String, ByVal key2 As String, ByVal key3 As Integer) As String
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doSDReports", ReplyAction:="*")>  _
        Function doSDReports(ByVal store As String, ByVal key1 As String, ByVal key2 As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doValidateExtend", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doValidateExtend(ByVal key As Integer, ByVal t_value As String) As Integer
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doValidateDo", ReplyAction:="*")>  _
        Function doValidateDo(ByVal key As Integer, ByVal t_value As String, ByVal t_business As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doStoreLogs", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doStoreLogs(ByVal key As Integer, ByVal t_business As String, ByVal t_registry As String, ByVal t_invoice As Integer) As Integer
        
        ''' <summary>
        ''' doGetCodes is the only operation here that returns installments(). t_business is a
        ''' String here, as in doValidateDo, doStoreLogs and doGetSupportCode, so one value can be
        ''' passed to all four unchanged.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetCodes", ReplyAction:="*")>  _
        Function doGetCodes(ByVal key As Integer, ByVal t_business As String) As installments()
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/doGetSupportCode", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetSupportCode(ByVal key As Integer, ByVal t_business As String, ByVal t_address As String) As String
        
        ''' <summary>
        ''' sendNotification carries secret where the other Integer-keyed operations carry key, so
        ''' the first element of its request is named secret. The remaining parameters follow the
        ''' same rule that their names and types set the request's element names and value formats.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-service.example/support/sendNotification", ReplyAction:="*")>  _
        Function sendNotification(ByVal secret As Integer, ByVal theMSG As String, ByVal sendTo As String, ByVal userID As Integer, ByVal groupName As String) As Integer
    End Interface
    
End Namespace
