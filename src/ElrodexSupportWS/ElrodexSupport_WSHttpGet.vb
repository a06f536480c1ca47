' Declares the client-side contract for a remote support SOAP service. A proxy or ChannelFactory
' built over the interface below turns each method call into one SOAP request and waits for the
' matching reply. Every operation takes one request object from JALRATIX.ElrodexSupportWS and
' returns its paired response object, so all inputs and outputs live in those types rather than in
' method parameters. Every operation is marked for XmlSerializer formatting and has explicit
' Action and ReplyAction strings built on one pattern; the service matches on those strings, not
' on the VB method names. The contract declares no session mode and no initiating or terminating
' operations, so it does not enforce any order the service expects between calls.
Imports System
Imports System.ServiceModel

Namespace ElrodexSupportWS
    
    ''' <summary>
    ''' Namespace sets the XML namespace of the contract and is the prefix of every action string
    ''' below. ConfigurationName is the name a client endpoint's contract attribute in the config
    ''' file must give to be bound to this interface. Renaming the interface changes nothing on its
    ''' own, but changing this value without updating config leaves the endpoint unresolved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://support-host.example/support/", ConfigurationName:="ElrodexSupportWS.ElrodexSupport_WSHttpGet")>  _
    Public Interface ElrodexSupport_WSHttpGet
        
        ''' <summary>
        ''' XmlSerializerFormat makes WCF serialize doCreateRequest and doCreateResponse with
        ''' XmlSerializer, which needs public parameterless constructors and public read/write
        ''' members on those types. Removing the attribute from one operation would switch only that
        ''' operation to DataContractSerializer and change its wire format. As an example of the
        ''' action pattern, the outgoing message is tagged with the contract namespace, then
        ''' "ElrodexSupport_WSHttpGet/", then "doCreateRequest". The reply carries the same string
        ''' ending in "doCreateResponse".
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCreateRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCreateResponse")>  _
        Function doCreate(ByVal request As JALRATIX.ElrodexSupportWS.doCreateRequest) As JALRATIX.ElrodexSupportWS.doCreateResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAccountRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAccountResponse")>  _
        Function doGetAccount(ByVal request As JALRATIX.ElrodexSupportWS.doGetAccountRequest) As JALRATIX.ElrodexSupportWS.doGetAccountResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetMessageRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetMessageResponse")>  _
        Function doGetMessage(ByVal request As JALRATIX.ElrodexSupportWS.doGetMessageRequest) As JALRATIX.ElrodexSupportWS.doGetMessageResponse
        
        ''' <summary>
        ''' Each Action within this contract must be unique, and WCF refuses to build the channel if
        ''' two operations share one. An operation copied from an existing one therefore needs both
        ''' its Action and ReplyAction strings changed.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doAddNewMessageRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doAddNewMessageResponse")>  _
        Function doAddNewMessage(ByVal request As JALRATIX.ElrodexSupportWS.doAddNewMessageRequest) As JALRATIX.ElrodexSupportWS.doAddNewMessageResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doReplyRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doReplyResponse")>  _
        Function doReply(ByVal request As JALRATIX.ElrodexSupportWS.doReplyRequest) As JALRATIX.ElrodexSupportWS.doReplyResponse
        
        ''' <summary>
        ''' No operation here sets IsOneWay, so each call waits for its reply message. If the reply
        ''' does not arrive within the binding's send timeout, the call ends with a
        ''' TimeoutException.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCheckRepliesRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCheckRepliesResponse")>  _
        Function doCheckReplies(ByVal request As JALRATIX.ElrodexSupportWS.doCheckRepliesRequest) As JALRATIX.ElrodexSupportWS.doCheckRepliesResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCloseChatRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doCloseChatResponse")>  _
        Function doCloseChat(ByVal request As JALRATIX.ElrodexSupportWS.doCloseChatRequest) As JALRATIX.ElrodexSupportWS.doCloseChatResponse
        
        ''' <summary>
        ''' No FaultContract is declared on any operation, so a fault returned by the service
        ''' reaches the caller as an untyped FaultException rather than as a typed detail.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doAddPayRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doAddPayResponse")>  _
        Function doAddPay(ByVal request As JALRATIX.ElrodexSupportWS.doAddPayRequest) As JALRATIX.ElrodexSupportWS.doAddPayResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAllRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAllResponse")>  _
        Function doGetAll(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllRequest) As JALRATIX.ElrodexSupportWS.doGetAllResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAllCustomersRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetAllCustomersResponse")>  _
        Function doGetAllCustomers(ByVal request As JALRATIX.ElrodexSupportWS.doGetAllCustomersRequest) As JALRATIX.ElrodexSupportWS.doGetAllCustomersResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doUpdateCustomerRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doUpdateCustomerResponse")>  _
        Function doUpdateCustomer(ByVal request As JALRATIX.ElrodexSupportWS.doUpdateCustomerRequest) As JALRATIX.ElrodexSupportWS.doUpdateCustomerResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSendInviteRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSendInviteResponse")>  _
        Function doSendInvite(ByVal request As JALRATIX.ElrodexSupportWS.doSendInviteRequest) As JALRATIX.ElrodexSupportWS.doSendInviteResponse
        
        ''' <summary>
        ''' doSDLogin, doSDPOS, doSDWaiter and doSDReports follow the same Action and ReplyAction
        ''' pattern as the rest. Their names appear verbatim in the action strings, so the exact
        ''' casing must be kept when matching them against the service.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDLoginRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDLoginResponse")>  _
        Function doSDLogin(ByVal request As JALRATIX.ElrodexSupportWS.doSDLoginRequest) As JALRATIX.ElrodexSupportWS.doSDLoginResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDPOSRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDPOSResponse")>  _
        Function doSDPOS(ByVal request As JALRATIX.ElrodexSupportWS.doSDPOSRequest) As JALRATIX.ElrodexSupportWS.doSDPOSResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDWaiterRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDWaiterResponse")>  _
        Function doSDWaiter(ByVal request As JALRATIX.ElrodexSupportWS.doSDWaiterRequest) As JALRATIX.ElrodexSupportWS.doSDWaiterResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDReportsRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doSDReportsResponse")>  _
        Function doSDReports(ByVal request As JALRATIX.ElrodexSupportWS.doSDReportsRequest) As JALRATIX.ElrodexSupportWS.doSDReportsResponse
        
        ''' <summary>
        ''' doValidateExtend and doValidateDo are separate operations with separate request types,
        ''' and the contract itself does not require either one to be called before the other.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doValidateExtendRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doValidateExtendResponse")>  _
        Function doValidateExtend(ByVal request As JALRATIX.ElrodexSupportWS.doValidateExtendRequest) As JALRATIX.ElrodexSupportWS.doValidateExtendResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doValidateDoRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doValidateDoResponse")>  _
        Function doValidateDo(ByVal request As JALRATIX.ElrodexSupportWS.doValidateDoRequest) As JALRATIX.ElrodexSupportWS.doValidateDoResponse
        
        ''' <summary>
        ''' The request object is the only payload carrier, so whatever doStoreLogs sends must fit
        ''' in doStoreLogsRequest and be expressible to XmlSerializer. The size of that payload is
        ''' limited by the binding's message size quota, not by this contract.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doStoreLogsRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doStoreLogsResponse")>  _
        Function doStoreLogs(ByVal request As JALRATIX.ElrodexSupportWS.doStoreLogsRequest) As JALRATIX.ElrodexSupportWS.doStoreLogsResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetCodesRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetCodesResponse")>  _
        Function doGetCodes(ByVal request As JALRATIX.ElrodexSupportWS.doGetCodesRequest) As JALRATIX.ElrodexSupportWS.doGetCodesResponse
        
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetSupportCodeRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/doGetSupportCodeResponse")>  _
        Function doGetSupportCode(ByVal request As JALRATIX.ElrodexSupportWS.doGetSupportCodeRequest) As JALRATIX.ElrodexSupportWS.doGetSupportCodeResponse
        
        ''' <summary>
        ''' sendNotification is the only operation whose name and action segment do not begin with
        ''' "do". Its action still ends in Request and its reply action in Response, the same suffix
        ''' rule every other operation follows.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://support-host.example/support/ElrodexSupport_WSHttpGet/sendNotificationRequest", ReplyAction:="https://support-host.example/support/ElrodexSupport_WSHttpGet/sendNotificationResponse")>  _
        Function sendNotification(ByVal request As JALRATIX.ElrodexSupportWS.sendNotificationRequest) As JALRATIX.ElrodexSupportWS.sendNotificationResponse
    End Interface
    
End Namespace
