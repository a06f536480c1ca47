' Declares the client-side WCF service contract through which the program calls a remote clocks
' service. It offers one synchronous request-reply operation per remote action, covering accounts
' and login, staff, branches, clock times, rosters, exports, emails and version checks. A caller
' gets an implementation from a WCF channel or client bound to this interface, fills in the
' request object that matches the operation, and receives its typed response. Each operation is
' serialized with XmlSerializer and carries its own Action header, and the remote side matches
' those attribute strings rather than the VB member names. The interface holds no state, and
' nothing here enforces an order of calls, such as logging in before other operations.
Namespace clocksappWS
    
    ''' <summary>
    ''' GeneratedCodeAttribute marks this interface as produced by the System.ServiceModel proxy
    ''' generator. Regenerating from the service metadata rewrites the file, so edits made by hand
    ''' are lost. The ServiceContract namespace becomes the XML namespace of the messages, and it
    ''' must equal the service's namespace exactly. ConfigurationName is the key WCF uses to find
    ''' the endpoint in the application config: an endpoint's contract attribute must read
    ''' "clocksappWS.ClocksApp_WSHttpGet". Because the key is given explicitly, renaming the
    ''' interface does not change it, and changing the key does break config lookup.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.ServiceContractAttribute(Namespace:="https://clocksapp.example/ElrodexAWS/ClocksApp/", ConfigurationName:="clocksappWS.ClocksApp_WSHttpGet")>  _
    Public Interface ClocksApp_WSHttpGet
        
        ''' <summary>
        ''' XmlSerializerFormat makes WCF use XmlSerializer instead of the DataContractSerializer
        ''' for this operation's request and response, with the default document/literal style. It
        ''' is applied per operation, so a new operation without it would serialize differently from
        ''' its neighbours. The Action is the contract namespace, then the interface name, a slash,
        ''' the operation name and "Request". For create, that yields the namespace followed by
        ''' "ClocksApp_WSHttpGet/createRequest", and the reply must carry the matching
        ''' "createResponse" action.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/createRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/createResponse")>  _
        Function create(ByVal request As createRequest) As createResponse
        
        ''' <summary>
        ''' The two attributes here appear in the opposite order from the operation above. Attribute
        ''' order has no effect in .NET, so both layouts behave the same. sasGetBranchID follows the
        ''' same naming rule: the request type, the Action suffix and the method name all share the
        ''' operation name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sasGetBranchIDRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sasGetBranchIDResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasGetBranchID(ByVal request As sasGetBranchIDRequest) As sasGetBranchIDResponse
        
        ''' <summary>
        ''' Every operation declares a ReplyAction and none sets IsOneWay, so each call blocks until
        ''' the service replies. Service faults and transport failures reach the caller as
        ''' exceptions from the WCF channel, not as a special response value. That holds even for
        ''' update-style calls such as sasUpdateLastStaffID, whose caller may not need the result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sasUpdateLastStaffIDRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sasUpdateLastStaffIDResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasUpdateLastStaffID(ByVal request As sasUpdateLastStaffIDRequest) As sasUpdateLastStaffIDResponse
        
        ''' <summary>
        ''' No Name is set on the OperationContract, so WCF takes the operation name from the method
        ''' name. Renaming update in VB is therefore not purely local, even though the Action string
        ''' stays fixed. update and create are separate operations with separate Actions and
        ''' separate request types, so the service tells them apart by header, not by payload.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateResponse")>  _
        Function update(ByVal request As updateRequest) As updateResponse
        
        ''' <summary>
        ''' The V1 suffix belongs to the operation name and to its Action string. Reaching another
        ''' version of getAccount would mean declaring another operation with its own Action and
        ''' message types, not passing a version value in the request.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getAccountV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getAccountV1Response")>  _
        Function getAccountV1(ByVal request As getAccountV1Request) As getAccountV1Response
        
        ''' <summary>
        ''' doLogin and the doLoginBranch operation below are two independent contract entries. Any
        ''' result of one, such as an identifier or session value, has to be copied into the other's
        ''' request by the caller; the contract does not carry it over.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doLoginRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doLoginResponse")>  _
        Function doLogin(ByVal request As doLoginRequest) As doLoginResponse
        
        ''' <summary>
        ''' doLoginBranch takes its own request type, so its fields are set independently of
        ''' doLogin's even where the two look alike.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doLoginBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doLoginBranchResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doLoginBranch(ByVal request As doLoginBranchRequest) As doLoginBranchResponse
        
        ''' <summary>
        ''' checkAccount is an ordinary request-reply call. What a negative check looks like depends
        ''' on the response type's fields and on the service; this interface only fixes the message
        ''' shapes and actions.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/checkAccountRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/checkAccountResponse")>  _
        Function checkAccount(ByVal request As checkAccountRequest) As checkAccountResponse
        
        ''' <summary>
        ''' updateStaffV4 and the updateStaffV5 operation further down coexist, each with its own
        ''' Action and its own request and response types. Both stay callable. A request built for
        ''' one version cannot be passed to the other, because the types differ at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateStaffV4Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateStaffV4Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateStaffV4(ByVal request As updateStaffV4Request) As updateStaffV4Response
        
        ''' <summary>
        ''' Action matching is an exact string comparison, so the underscore and the "_oneBranch"
        ''' suffix must appear exactly as the service publishes them. The request type name follows
        ''' the same spelling, which keeps the method, message types and Action aligned for the
        ''' generator.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/addStaffV5_oneBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/addStaffV5_oneBranchResponse")>  _
        Function addStaffV5_oneBranch(ByVal request As addStaffV5_oneBranchRequest) As addStaffV5_oneBranchResponse
        
        ''' <summary>
        ''' updateStaffV5 uses the same V5 generation of messages as addStaffV5_oneBranch above, but
        ''' the two share no types. Each operation declares its own request and response classes.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateStaffV5Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateStaffV5Response")>  _
        Function updateStaffV5(ByVal request As updateStaffV5Request) As updateStaffV5Response
        
        ''' <summary>
        ''' deleteStaff returns a response like every other operation here, so the caller always
        ''' waits for the service's answer before it treats the delete as done.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteStaffRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteStaffResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteStaff(ByVal request As deleteStaffRequest) As deleteStaffResponse
        
        ''' <summary>
        ''' searchStaffV2 is the only staff search in this contract. Its version suffix is part of
        ''' the wire name, so the Action string must keep the V2.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchStaffV2Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchStaffV2Response")>  _
        Function searchStaffV2(ByVal request As searchStaffV2Request) As searchStaffV2Response
        
        ''' <summary>
        ''' addBranch, deleteBranch and searchBranch form the branch operations. Each has its own
        ''' message pair, and nothing in the contract links a branch returned by one to the request
        ''' of another beyond what the caller copies across.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/addBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/addBranchResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addBranch(ByVal request As addBranchRequest) As addBranchResponse
        
        ''' <summary>
        ''' deleteBranch, like deleteStaff, is request-reply. Failures surface as exceptions from
        ''' the channel, not as a missing reply.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteBranchResponse")>  _
        Function deleteBranch(ByVal request As deleteBranchRequest) As deleteBranchResponse
        
        ''' <summary>
        ''' searchBranch keeps the attribute order seen in most operations. As noted earlier, the
        ''' order is irrelevant to WCF.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchBranchResponse")>  _
        Function searchBranch(ByVal request As searchBranchRequest) As searchBranchResponse
        
        ''' <summary>
        ''' getTimesHomepage and getTimesHomepageV1 are distinct operations with distinct Actions.
        ''' Keeping both lets callers built against either message shape work against the same
        ''' service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getTimesHomepageRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getTimesHomepageResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getTimesHomepage(ByVal request As getTimesHomepageRequest) As getTimesHomepageResponse
        
        ''' <summary>
        ''' The V1 variant has its own request and response types, so moving a caller from
        ''' getTimesHomepage to getTimesHomepageV1 means building a different request object, not
        ''' just changing the method called.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getTimesHomepageV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getTimesHomepageV1Response")>  _
        Function getTimesHomepageV1(ByVal request As getTimesHomepageV1Request) As getTimesHomepageV1Response
        
        ''' <summary>
        ''' getLate and getDidNotShowUp, further down, are separate read operations with their own
        ''' messages; neither shares a type with the clock-time search operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getLateRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getLateResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getLate(ByVal request As getLateRequest) As getLateResponse
        
        ''' <summary>
        ''' createRoster, deleteRoster, doUpdateRoster and doAdjustRoster each go to their own
        ''' Action. The service decides from the header which roster change to apply, never from the
        ''' request contents alone.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/createRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/createRosterResponse")>  _
        Function createRoster(ByVal request As createRosterRequest) As createRosterResponse
        
        ''' <summary>
        ''' deleteRoster follows the same pattern as the other deletes: a typed request and a typed
        ''' reply, with the call blocking until the reply arrives.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteRosterResponse")>  _
        Function deleteRoster(ByVal request As deleteRosterRequest) As deleteRosterResponse
        
        ''' <summary>
        ''' updateTimes, searchTimesV2 and deleteTimes work on clock time records through three
        ''' independent operations. Any identifiers a caller passes between them come from the
        ''' response types, which this interface leaves undescribed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateTimesRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/updateTimesResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateTimes(ByVal request As updateTimesRequest) As updateTimesResponse
        
        ''' <summary>
        ''' searchTimesV2 carries the V2 suffix in both its method name and its Action, and it has
        ''' no unversioned sibling in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchTimesV2Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/searchTimesV2Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchTimesV2(ByVal request As searchTimesV2Request) As searchTimesV2Response
        
        ''' <summary>
        ''' doUpdateRoster is separate from updateTimes and from doAdjustRoster. The three differ on
        ''' the wire only by Action and message type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doUpdateRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doUpdateRosterResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doUpdateRoster(ByVal request As doUpdateRosterRequest) As doUpdateRosterResponse
        
        ''' <summary>
        ''' doCopyPasteV1, like the other versioned operations, must keep its suffix exact in the
        ''' Action string, or the service will not dispatch the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCopyPasteV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCopyPasteV1Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCopyPasteV1(ByVal request As doCopyPasteV1Request) As doCopyPasteV1Response
        
        ''' <summary>
        ''' getPicturesForTimes is a plain request-reply call. Whatever picture data comes back
        ''' travels inside the XmlSerializer-formatted response body, not as a separate stream.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getPicturesForTimesRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getPicturesForTimesResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getPicturesForTimes(ByVal request As getPicturesForTimesRequest) As getPicturesForTimesResponse
        
        ''' <summary>
        ''' doExportToEmail, doExport, doCustomExport and doStandardExport are four separate export
        ''' operations. Choosing among them means calling a different method, because no shared
        ''' export request selects the kind.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doExportToEmailRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doExportToEmailResponse")>  _
        Function doExportToEmail(ByVal request As doExportToEmailRequest) As doExportToEmailResponse
        
        ''' <summary>
        ''' doExport returns its result in the typed response like every other operation here. The
        ''' contract declares no streaming or one-way form for it.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doExportRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doExportResponse")>  _
        Function doExport(ByVal request As doExportRequest) As doExportResponse
        
        ''' <summary>
        ''' doEmailRoster and the doEmailRosterStaff family send through the service, yet the caller
        ''' still waits for each reply, since none of these operations is one-way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRoster(ByVal request As doEmailRosterRequest) As doEmailRosterResponse
        
        ''' <summary>
        ''' doEmailRosterStaff, doEmailRosterStaffV1 and doEmailRosterStaffV2 are three coexisting
        ''' versions. Each has its own request and response types and its own Action, so all three
        ''' remain callable at once.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffResponse")>  _
        Function doEmailRosterStaff(ByVal request As doEmailRosterStaffRequest) As doEmailRosterStaffResponse
        
        ''' <summary>
        ''' The V1 operation's Action differs from the unversioned one only by the suffix, and the
        ''' exact comparison on the service side keeps the two apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffV1Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV1(ByVal request As doEmailRosterStaffV1Request) As doEmailRosterStaffV1Response
        
        ''' <summary>
        ''' doEmailRosterStaffV2 is the third operation of the family. Swapping between versions
        ''' requires building that version's own request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffV2Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doEmailRosterStaffV2Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV2(ByVal request As doEmailRosterStaffV2Request) As doEmailRosterStaffV2Response
        
        ''' <summary>
        ''' doNotifyStaffRosterChange is request-reply despite its notification role, so the caller
        ''' learns of a failure through an exception rather than losing it silently.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doNotifyStaffRosterChangeRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doNotifyStaffRosterChangeResponse")>  _
        Function doNotifyStaffRosterChange(ByVal request As doNotifyStaffRosterChangeRequest) As doNotifyStaffRosterChangeResponse
        
        ''' <summary>
        ''' doPrintRoster returns a typed response. The contract does not say whether printing
        ''' happens remotely or whether the response carries printable content.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doPrintRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doPrintRosterResponse")>  _
        Function doPrintRoster(ByVal request As doPrintRosterRequest) As doPrintRosterResponse
        
        ''' <summary>
        ''' doCustomExport and doStandardExport have separate request types, so options for one
        ''' cannot be passed to the other at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCustomExportRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCustomExportResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCustomExport(ByVal request As doCustomExportRequest) As doCustomExportResponse
        
        ''' <summary>
        ''' doStandardExport follows the same Action naming as the rest of the contract, with the
        ''' operation name plus "Request" and "Response".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doStandardExportRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doStandardExportResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doStandardExport(ByVal request As doStandardExportRequest) As doStandardExportResponse
        
        ''' <summary>
        ''' doAdjustRoster is one more roster-changing operation, kept apart from doUpdateRoster by
        ''' its own Action and messages.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doAdjustRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doAdjustRosterResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doAdjustRoster(ByVal request As doAdjustRosterRequest) As doAdjustRosterResponse
        
        ''' <summary>
        ''' deleteTimes completes the clock-time operations. Like the other deletes, it blocks until
        ''' the service replies.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteTimesRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/deleteTimesResponse")>  _
        Function deleteTimes(ByVal request As deleteTimesRequest) As deleteTimesResponse
        
        ''' <summary>
        ''' downloadRoster and downloadRosterStaff, further down, are two download operations with
        ''' unrelated message types, so a request for one cannot serve the other.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/downloadRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/downloadRosterResponse")>  _
        Function downloadRoster(ByVal request As downloadRosterRequest) As downloadRosterResponse
        
        ''' <summary>
        ''' getDidNotShowUp is a read operation whose results come back entirely in its response
        ''' type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getDidNotShowUpRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getDidNotShowUpResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getDidNotShowUp(ByVal request As getDidNotShowUpRequest) As getDidNotShowUpResponse
        
        ''' <summary>
        ''' getMapPoints returns whatever the service places in getMapPointsResponse. The interface
        ''' fixes only its shape and action.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getMapPointsRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getMapPointsResponse")>  _
        Function getMapPoints(ByVal request As getMapPointsRequest) As getMapPointsResponse
        
        ''' <summary>
        ''' requestHelp and getMessages are independent calls. Neither takes or returns a type
        ''' shared with the other operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/requestHelpRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/requestHelpResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function requestHelp(ByVal request As requestHelpRequest) As requestHelpResponse
        
        ''' <summary>
        ''' getMessages is synchronous like every operation here, so a caller that polls it blocks
        ''' on each round trip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getMessagesRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getMessagesResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getMessages(ByVal request As getMessagesRequest) As getMessagesResponse
        
        ''' <summary>
        ''' getNewVersionHR and getNewVersion, further down, are two separate version-check
        ''' operations with their own Actions. The caller picks the one that matches the app it runs
        ''' in.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getNewVersionHRRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getNewVersionHRResponse")>  _
        Function getNewVersionHR(ByVal request As getNewVersionHRRequest) As getNewVersionHRResponse
        
        ''' <summary>
        ''' saveSession is an ordinary request-reply operation. Any session data it saves travels in
        ''' its request type, and the contract itself keeps nothing between calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/saveSessionRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/saveSessionResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function saveSession(ByVal request As saveSessionRequest) As saveSessionResponse
        
        ''' <summary>
        ''' manuallyAdd is separate from doClockInV1 and doClockOutV1. The service tells the three
        ''' apart by their Actions.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/manuallyAddRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/manuallyAddResponse")>  _
        Function manuallyAdd(ByVal request As manuallyAddRequest) As manuallyAddResponse
        
        ''' <summary>
        ''' getNewVersion is the second version-check operation in this contract. Its messages are
        ''' unrelated to those of getNewVersionHR.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getNewVersionRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getNewVersionResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getNewVersion(ByVal request As getNewVersionRequest) As getNewVersionResponse
        
        ''' <summary>
        ''' doCheckBranch and doCheckStaff are separate check operations, each answered through its
        ''' own response type.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCheckBranchRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCheckBranchResponse")>  _
        Function doCheckBranch(ByVal request As doCheckBranchRequest) As doCheckBranchResponse
        
        ''' <summary>
        ''' doClockInV1 and doClockOutV1 are two separate operations, not one operation with a
        ''' direction flag. The Action header alone decides which of them the service runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doClockInV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doClockInV1Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockInV1(ByVal request As doClockInV1Request) As doClockInV1Response
        
        ''' <summary>
        ''' doClockOutV1 mirrors doClockInV1 with its own V1 message pair, and both suffixes must
        ''' match the service exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doClockOutV1Request", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doClockOutV1Response")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockOutV1(ByVal request As doClockOutV1Request) As doClockOutV1Response
        
        ''' <summary>
        ''' doGetHours returns its result in doGetHoursResponse. How hours are computed lies
        ''' entirely with the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doGetHoursRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doGetHoursResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetHours(ByVal request As doGetHoursRequest) As doGetHoursResponse
        
        ''' <summary>
        ''' doCheckStaff is request-reply. A failed check arrives either as data in the response or
        ''' as a fault exception, depending on the service.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCheckStaffRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doCheckStaffResponse")>  _
        Function doCheckStaff(ByVal request As doCheckStaffRequest) As doCheckStaffResponse
        
        ''' <summary>
        ''' doGetRoster, getRosterByHour and downloadRoster all read roster data through separate
        ''' operations with unrelated message types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doGetRosterRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/doGetRosterResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetRoster(ByVal request As doGetRosterRequest) As doGetRosterResponse
        
        ''' <summary>
        ''' downloadRosterStaff has its own request type, distinct from downloadRoster's, even
        ''' though both download roster data.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/downloadRosterStaffRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/downloadRosterStaffResponse")>  _
        Function downloadRosterStaff(ByVal request As downloadRosterStaffRequest) As downloadRosterStaffResponse
        
        ''' <summary>
        ''' getRosterByHour follows the same synchronous, XmlSerializer-formatted pattern as every
        ''' other operation in this interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getRosterByHourRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/getRosterByHourResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getRosterByHour(ByVal request As getRosterByHourRequest) As getRosterByHourResponse
        
        ''' <summary>
        ''' sendRosterInvitation and welcomeEmail close the email operations. Both wait for a reply,
        ''' so a caller learns of a send failure before continuing.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sendRosterInvitationRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/sendRosterInvitationResponse")>  _
        Function sendRosterInvitation(ByVal request As sendRosterInvitationRequest) As sendRosterInvitationResponse
        
        ''' <summary>
        ''' welcomeEmail is the last operation of the contract. Any operation added after it needs
        ''' its own OperationContract with matching Action and ReplyAction strings, plus
        ''' XmlSerializerFormat, to serialize like the rest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/welcomeEmailRequest", ReplyAction:="https://clocksapp.example/ElrodexAWS/ClocksApp/ClocksApp_WSHttpGet/welcomeEmailResponse")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function welcomeEmail(ByVal request As welcomeEmailRequest) As welcomeEmailResponse
        
    End Interface
    
End Namespace
