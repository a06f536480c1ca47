' Declares the client-side WCF service contract for a remote SOAP endpoint and holds no logic of
' its own. A channel or proxy built on this interface turns each method call into one
' request-reply exchange. The request object is serialized with XmlSerializer and sent with the
' operation's Action header, and the reply is accepted only when it carries the matching
' ReplyAction, then deserialized into the response type. Every operation follows one naming rule:
' the contract namespace, then the interface name, a slash, the operation name and finally
' "Request" or "Response". Calls are synchronous and block until a reply, a fault or a timeout.
Namespace clocksappWS
    
    ''' <summary>
    ''' The Namespace value becomes the XML namespace of the messages and the prefix of every Action
    ''' below, so it must match the service exactly. ConfigurationName is the string that an
    ''' endpoint's contract setting in the application configuration must name for WCF to pair this
    ''' interface with an address and binding. Renaming the VB interface alone therefore leaves
    ''' config lookup working, but changing this value breaks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", ConfigurationName:="clocksappWS.ClocksApp_WSHttpPost")>  _
    Public Interface ClocksApp_WSHttpPost
        
        ''' <summary>
        ''' Action and ReplyAction are compared as whole strings, not prefixes. If the server knows
        ''' no operation with this exact Action it cannot dispatch the call and returns a fault,
        ''' which surfaces in the caller as an exception. XmlSerializerFormat routes both bodies
        ''' through XmlSerializer instead of DataContractSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/createRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/createResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function create(ByVal request As JALRATIX.clocksappWS.createRequest1) As JALRATIX.clocksappWS.createResponse1
        
        ''' <summary>
        ''' Like create, this takes one request object and returns one response object. Both types
        ''' are written fully qualified as JALRATIX.clocksappWS, so moving or renaming that
        ''' namespace means editing every signature here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sasGetBranchIDRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sasGetBranchIDResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasGetBranchID(ByVal request As JALRATIX.clocksappWS.sasGetBranchIDRequest1) As JALRATIX.clocksappWS.sasGetBranchIDResponse1
        
        ''' <summary>
        ''' The literal is split with &amp; and a line continuation only to keep lines short.
        ''' "sasUpdateLastS" plus "taffIDRequest" joins to "sasUpdateLastStaffIDRequest". Edit the
        ''' joined text, not one fragment in isolation, or the action gains a break the server will
        ''' reject.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sasUpdateLastS"& _ 
            "taffIDRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sasUpdateLastS"& _ 
            "taffIDResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasUpdateLastStaffID(ByVal request As JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest1) As JALRATIX.clocksappWS.sasUpdateLastStaffIDResponse1
        
        ''' <summary>
        ''' Dispatch keys on the Action string stated here, not on the VB method name. Keep this
        ''' string unchanged even if the method is renamed for local reasons.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function update(ByVal request As JALRATIX.clocksappWS.updateRequest1) As JALRATIX.clocksappWS.updateResponse1
        
        ''' <summary>
        ''' "getAccountV1Re" plus "quest" gives "getAccountV1Request". The version suffix is part of
        ''' the wire name, so this is its own server operation, not an alias.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getAccountV1Re"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getAccountV1Re"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getAccountV1(ByVal request As JALRATIX.clocksappWS.getAccountV1Request1) As JALRATIX.clocksappWS.getAccountV1Response1
        
        ''' <summary>
        ''' doLogin and doLoginBranch below differ only by a suffix. Exact matching keeps them
        ''' apart: "doLoginRequest" never reaches the branch operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doLoginRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doLoginResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doLogin(ByVal request As JALRATIX.clocksappWS.doLoginRequest1) As JALRATIX.clocksappWS.doLoginResponse1
        
        ''' <summary>
        ''' The Action joins to "doLoginBranchRequest" and the ReplyAction to
        ''' "doLoginBranchResponse". If a reply arrives with any other action, WCF raises a protocol
        ''' error instead of handing the caller a response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doLoginBranchR"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doLoginBranchR"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doLoginBranch(ByVal request As JALRATIX.clocksappWS.doLoginBranchRequest1) As JALRATIX.clocksappWS.doLoginBranchResponse1
        
        ''' <summary>
        ''' "checkAccountRe" plus "quest" gives "checkAccountRequest", and the reply is split the
        ''' same way into "checkAccountResponse".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/checkAccountRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/checkAccountRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function checkAccount(ByVal request As JALRATIX.clocksappWS.checkAccountRequest1) As JALRATIX.clocksappWS.checkAccountResponse1
        
        ''' <summary>
        ''' updateStaffV4 and updateStaffV5 below each carry their own request type, response type
        ''' and action. A call site picks a version by which method it calls, and each works only
        ''' while the server still exposes that exact action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateStaffV4Re"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateStaffV4Re"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateStaffV4(ByVal request As JALRATIX.clocksappWS.updateStaffV4Request1) As JALRATIX.clocksappWS.updateStaffV4Response1
        
        ''' <summary>
        ''' The underscore belongs to the wire name: "addStaffV5_one" plus "BranchRequest" joins to
        ''' "addStaffV5_oneBranchRequest". Dropping it would address an operation the server does
        ''' not list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/addStaffV5_one"& _ 
            "BranchRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/addStaffV5_one"& _ 
            "BranchResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addStaffV5_oneBranch(ByVal request As JALRATIX.clocksappWS.addStaffV5_oneBranchRequest1) As JALRATIX.clocksappWS.addStaffV5_oneBranchResponse1
        
        ''' <summary>
        ''' Switching a call site between this and updateStaffV4 also changes which request object
        ''' it must build and which response object it reads. The two operations share no types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateStaffV5Re"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateStaffV5Re"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateStaffV5(ByVal request As JALRATIX.clocksappWS.updateStaffV5Request1) As JALRATIX.clocksappWS.updateStaffV5Response1
        
        ''' <summary>
        ''' The request and reply literals are split at different points, "deleteStaffReq" plus
        ''' "uest" and "deleteStaffRes" plus "ponse". Both still join to the standard forms
        ''' "deleteStaffRequest" and "deleteStaffResponse".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteStaffReq"& _ 
            "uest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteStaffRes"& _ 
            "ponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteStaff(ByVal request As JALRATIX.clocksappWS.deleteStaffRequest1) As JALRATIX.clocksappWS.deleteStaffResponse1
        
        ''' <summary>
        ''' "searchStaffV2R" plus "equest" gives "searchStaffV2Request". The reply is split the same
        ''' way into "searchStaffV2Response".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchStaffV2R"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchStaffV2R"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchStaffV2(ByVal request As JALRATIX.clocksappWS.searchStaffV2Request1) As JALRATIX.clocksappWS.searchStaffV2Response1
        
        ''' <summary>
        ''' Here the full action fits on one line, which shows the naming rule with no
        ''' concatenation: contract prefix, then "ClocksApp_WSHttpPost/addBranchRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/addBranchRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/addBranchResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addBranch(ByVal request As JALRATIX.clocksappWS.addBranchRequest1) As JALRATIX.clocksappWS.addBranchResponse1
        
        ''' <summary>
        ''' "deleteBranchRe" plus "quest" gives "deleteBranchRequest". Like every operation here, it
        ''' is one request and one reply, with no callback or one-way form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteBranchRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteBranchRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteBranch(ByVal request As JALRATIX.clocksappWS.deleteBranchRequest1) As JALRATIX.clocksappWS.deleteBranchResponse1
        
        ''' <summary>
        ''' "searchBranchRe" plus "quest" gives "searchBranchRequest". Whatever the server finds
        ''' comes back inside the single response object, not as a stream.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchBranchRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchBranchRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchBranch(ByVal request As JALRATIX.clocksappWS.searchBranchRequest1) As JALRATIX.clocksappWS.searchBranchResponse1
        
        ''' <summary>
        ''' getTimesHomepage and getTimesHomepageV1 below split identically after "getTimesHomepag".
        ''' Only the second fragments, "eRequest" and "eV1Request", tell them apart, so check those
        ''' fragments when editing either one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getTimesHomepag"& _ 
            "eRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getTimesHomepag"& _ 
            "eResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getTimesHomepage(ByVal request As JALRATIX.clocksappWS.getTimesHomepageRequest1) As JALRATIX.clocksappWS.getTimesHomepageResponse1
        
        ''' <summary>
        ''' Joins to "getTimesHomepageV1Request" and "getTimesHomepageV1Response". It coexists with
        ''' the unversioned operation above rather than replacing it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getTimesHomepag"& _ 
            "eV1Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getTimesHomepag"& _ 
            "eV1Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getTimesHomepageV1(ByVal request As JALRATIX.clocksappWS.getTimesHomepageV1Request1) As JALRATIX.clocksappWS.getTimesHomepageV1Response1
        
        ''' <summary>
        ''' The odd split points "getLateReques" plus "t" and "getLateRespo" plus "nse" still
        ''' produce "getLateRequest" and "getLateResponse".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getLateReques"& _ 
            "t", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getLateRespo"& _ 
            "nse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getLate(ByVal request As JALRATIX.clocksappWS.getLateRequest1) As JALRATIX.clocksappWS.getLateResponse1
        
        ''' <summary>
        ''' "createRosterR" plus "equest" gives "createRosterRequest". The response type is the only
        ''' channel for any result the server returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/createRosterR"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/createRosterR"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function createRoster(ByVal request As JALRATIX.clocksappWS.createRosterRequest1) As JALRATIX.clocksappWS.createRosterResponse1
        
        ''' <summary>
        ''' "deleteRosterRe" plus "quest" gives "deleteRosterRequest", with the reply split the same
        ''' way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteRosterRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteRosterRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteRoster(ByVal request As JALRATIX.clocksappWS.deleteRosterRequest1) As JALRATIX.clocksappWS.deleteRosterResponse1
        
        ''' <summary>
        ''' "updateTimesRe" plus "quest" gives "updateTimesRequest". A SOAP fault from the server
        ''' arrives as a FaultException and not as a response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateTimesRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/updateTimesRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateTimes(ByVal request As JALRATIX.clocksappWS.updateTimesRequest1) As JALRATIX.clocksappWS.updateTimesResponse1
        
        ''' <summary>
        ''' "searchTimesV2R" plus "equest" gives "searchTimesV2Request". The version suffix is part
        ''' of the wire name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchTimesV2R"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/searchTimesV2R"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchTimesV2(ByVal request As JALRATIX.clocksappWS.searchTimesV2Request1) As JALRATIX.clocksappWS.searchTimesV2Response1
        
        ''' <summary>
        ''' "doUpdateRoster" plus "Request" gives "doUpdateRosterRequest". This is a distinct action
        ''' from updateTimes and createRoster, even though all three may touch similar data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doUpdateRoster"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doUpdateRoster"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doUpdateRoster(ByVal request As JALRATIX.clocksappWS.doUpdateRosterRequest1) As JALRATIX.clocksappWS.doUpdateRosterResponse1
        
        ''' <summary>
        ''' "doCopyPasteV1" plus "Request" gives "doCopyPasteV1Request". Because serialization uses
        ''' XmlSerializer, the request type needs public read/write members and a parameterless
        ''' constructor for its data to be sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCopyPasteV1"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCopyPasteV1"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCopyPasteV1(ByVal request As JALRATIX.clocksappWS.doCopyPasteV1Request1) As JALRATIX.clocksappWS.doCopyPasteV1Response1
        
        ''' <summary>
        ''' "getPicturesFor" plus "TimesRequest" gives "getPicturesForTimesRequest". Large replies
        ''' are still bounded by the binding's message size limits, which are set outside this
        ''' interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getPicturesFor"& _ 
            "TimesRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getPicturesFor"& _ 
            "TimesResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getPicturesForTimes(ByVal request As JALRATIX.clocksappWS.getPicturesForTimesRequest1) As JALRATIX.clocksappWS.getPicturesForTimesResponse1
        
        ''' <summary>
        ''' "doExportToE" plus "mailRequest" gives "doExportToEmailRequest". doExport below has the
        ''' shorter action "doExportRequest", and because matching is exact, neither one intercepts
        ''' the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doExportToE"& _ 
            "mailRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doExportToE"& _ 
            "mailResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doExportToEmail(ByVal request As JALRATIX.clocksappWS.doExportToEmailRequest1) As JALRATIX.clocksappWS.doExportToEmailResponse1
        
        ''' <summary>
        ''' This is a single-line action, "doExportRequest". Renaming it to look like
        ''' doExportToEmail would send calls to a different server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doExportRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doExportResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doExport(ByVal request As JALRATIX.clocksappWS.doExportRequest1) As JALRATIX.clocksappWS.doExportResponse1
        
        ''' <summary>
        ''' Four operations share the first fragment "doEmailRoster". The second fragment,
        ''' "Request", "StaffRequest", "StaffV1Request" or "StaffV2Request", alone selects which one
        ''' is called.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRoster(ByVal request As JALRATIX.clocksappWS.doEmailRosterRequest1) As JALRATIX.clocksappWS.doEmailRosterResponse1
        
        ''' <summary>
        ''' Joins to "doEmailRosterStaffRequest". This is the unversioned staff variant, with its
        ''' own request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaff(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffRequest1) As JALRATIX.clocksappWS.doEmailRosterStaffResponse1
        
        ''' <summary>
        ''' Joins to "doEmailRosterStaffV1Request". Its types are separate from those of the
        ''' unversioned and V2 variants, so objects cannot be passed between them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffV1Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffV1Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV1(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV1Request1) As JALRATIX.clocksappWS.doEmailRosterStaffV1Response1
        
        ''' <summary>
        ''' Joins to "doEmailRosterStaffV2Request" and "doEmailRosterStaffV2Response", the last of
        ''' the four operations that share the "doEmailRoster" prefix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffV2Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doEmailRoster"& _ 
            "StaffV2Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV2(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV2Request1) As JALRATIX.clocksappWS.doEmailRosterStaffV2Response1
        
        ''' <summary>
        ''' "doNotifyStaffR" plus "osterChangeRequest" gives "doNotifyStaffRosterChangeRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doNotifyStaffR"& _ 
            "osterChangeRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doNotifyStaffR"& _ 
            "osterChangeResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doNotifyStaffRosterChange(ByVal request As JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest1) As JALRATIX.clocksappWS.doNotifyStaffRosterChangeResponse1
        
        ''' <summary>
        ''' "doPrintRoster" plus "Request" gives "doPrintRosterRequest". Any result comes back only
        ''' in the response object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doPrintRoster"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doPrintRoster"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doPrintRoster(ByVal request As JALRATIX.clocksappWS.doPrintRosterRequest1) As JALRATIX.clocksappWS.doPrintRosterResponse1
        
        ''' <summary>
        ''' "doCustomExpor" plus "tRequest" gives "doCustomExportRequest". This is unrelated on the
        ''' wire to doExport and doStandardExport.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCustomExpor"& _ 
            "tRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCustomExpor"& _ 
            "tResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCustomExport(ByVal request As JALRATIX.clocksappWS.doCustomExportRequest1) As JALRATIX.clocksappWS.doCustomExportResponse1
        
        ''' <summary>
        ''' "doStandardExpo" plus "rtRequest" gives "doStandardExportRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doStandardExpo"& _ 
            "rtRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doStandardExpo"& _ 
            "rtResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doStandardExport(ByVal request As JALRATIX.clocksappWS.doStandardExportRequest1) As JALRATIX.clocksappWS.doStandardExportResponse1
        
        ''' <summary>
        ''' "doAdjustRoste" plus "rRequest" gives "doAdjustRosterRequest", a separate action from
        ''' doUpdateRoster.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doAdjustRoste"& _ 
            "rRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doAdjustRoste"& _ 
            "rResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doAdjustRoster(ByVal request As JALRATIX.clocksappWS.doAdjustRosterRequest1) As JALRATIX.clocksappWS.doAdjustRosterResponse1
        
        ''' <summary>
        ''' "deleteTimesRe" plus "quest" gives "deleteTimesRequest". After a communication failure
        ''' the underlying channel may be left faulted, and it must then be aborted and recreated
        ''' before further calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteTimesRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/deleteTimesRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteTimes(ByVal request As JALRATIX.clocksappWS.deleteTimesRequest1) As JALRATIX.clocksappWS.deleteTimesResponse1
        
        ''' <summary>
        ''' "download" plus "RosterRequest" gives "downloadRosterRequest". downloadRosterStaff
        ''' further down splits as "downloadRost" plus "erStaffRequest", so the two look less alike
        ''' in source than on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/download"& _ 
            "RosterRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/download"& _ 
            "RosterResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function downloadRoster(ByVal request As JALRATIX.clocksappWS.downloadRosterRequest1) As JALRATIX.clocksappWS.downloadRosterResponse1
        
        ''' <summary>
        ''' "getDidNotShow" plus "UpRequest" gives "getDidNotShowUpRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getDidNotShow"& _ 
            "UpRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getDidNotShow"& _ 
            "UpResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getDidNotShowUp(ByVal request As JALRATIX.clocksappWS.getDidNotShowUpRequest1) As JALRATIX.clocksappWS.getDidNotShowUpResponse1
        
        ''' <summary>
        ''' "getMapPointsR" plus "equest" gives "getMapPointsRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getMapPointsR"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getMapPointsR"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getMapPoints(ByVal request As JALRATIX.clocksappWS.getMapPointsRequest1) As JALRATIX.clocksappWS.getMapPointsResponse1
        
        ''' <summary>
        ''' The wire name is "requestHelpRequest", with the word appearing twice. The parameter also
        ''' named request is unrelated to the action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/requestHelpRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/requestHelpRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function requestHelp(ByVal request As JALRATIX.clocksappWS.requestHelpRequest1) As JALRATIX.clocksappWS.requestHelpResponse1
        
        ''' <summary>
        ''' "getMessagesRe" plus "quest" gives "getMessagesRequest", with the reply split the same
        ''' way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getMessagesRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getMessagesRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getMessages(ByVal request As JALRATIX.clocksappWS.getMessagesRequest1) As JALRATIX.clocksappWS.getMessagesResponse1
        
        ''' <summary>
        ''' getNewVersionHR and getNewVersion below both split right after "getNewVersion".
        ''' "HRRequest" versus "Request" is the only difference, so take care that edits to one do
        ''' not land in the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getNewVersion"& _ 
            "HRRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getNewVersion"& _ 
            "HRResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getNewVersionHR(ByVal request As JALRATIX.clocksappWS.getNewVersionHRRequest1) As JALRATIX.clocksappWS.getNewVersionHRResponse1
        
        ''' <summary>
        ''' Split like deleteStaff: "saveSessionReq" plus "uest" and "saveSessionRes" plus "ponse",
        ''' joining to "saveSessionRequest" and "saveSessionResponse".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/saveSessionReq"& _ 
            "uest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/saveSessionRes"& _ 
            "ponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function saveSession(ByVal request As JALRATIX.clocksappWS.saveSessionRequest1) As JALRATIX.clocksappWS.saveSessionResponse1
        
        ''' <summary>
        ''' "manuallyAddRe" plus "quest" gives "manuallyAddRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/manuallyAddRe"& _ 
            "quest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/manuallyAddRe"& _ 
            "sponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function manuallyAdd(ByVal request As JALRATIX.clocksappWS.manuallyAddRequest1) As JALRATIX.clocksappWS.manuallyAddResponse1
        
        ''' <summary>
        ''' Joins to "getNewVersionRequest", which differs from getNewVersionHR above only by the
        ''' missing "HR".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getNewVersion"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getNewVersion"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getNewVersion(ByVal request As JALRATIX.clocksappWS.getNewVersionRequest1) As JALRATIX.clocksappWS.getNewVersionResponse1
        
        ''' <summary>
        ''' "doCheckBranc" plus "hRequest" gives "doCheckBranchRequest". This is a distinct
        ''' operation from doLoginBranch and searchBranch.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCheckBranc"& _ 
            "hRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCheckBranc"& _ 
            "hResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCheckBranch(ByVal request As JALRATIX.clocksappWS.doCheckBranchRequest1) As JALRATIX.clocksappWS.doCheckBranchResponse1
        
        ''' <summary>
        ''' "doClockInV1R" plus "equest" gives "doClockInV1Request". If the reply exceeds the
        ''' binding's send timeout, the call throws a TimeoutException instead of returning.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doClockInV1R"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doClockInV1R"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockInV1(ByVal request As JALRATIX.clocksappWS.doClockInV1Request1) As JALRATIX.clocksappWS.doClockInV1Response1
        
        ''' <summary>
        ''' "doClockOutV1" plus "Request" gives "doClockOutV1Request". Its types are separate from
        ''' those of doClockInV1 even though the two calls are paired by name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doClockOutV1"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doClockOutV1"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockOutV1(ByVal request As JALRATIX.clocksappWS.doClockOutV1Request1) As JALRATIX.clocksappWS.doClockOutV1Response1
        
        ''' <summary>
        ''' Split at "Req" and "Res" like deleteStaff, joining to "doGetHoursRequest" and
        ''' "doGetHoursResponse".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doGetHoursReq"& _ 
            "uest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doGetHoursRes"& _ 
            "ponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetHours(ByVal request As JALRATIX.clocksappWS.doGetHoursRequest1) As JALRATIX.clocksappWS.doGetHoursResponse1
        
        ''' <summary>
        ''' "doCheckStaffR" plus "equest" gives "doCheckStaffRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCheckStaffR"& _ 
            "equest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doCheckStaffR"& _ 
            "esponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCheckStaff(ByVal request As JALRATIX.clocksappWS.doCheckStaffRequest1) As JALRATIX.clocksappWS.doCheckStaffResponse1
        
        ''' <summary>
        ''' "doGetRoster" plus "Request" gives "doGetRosterRequest", a separate action from
        ''' downloadRoster and getRosterByHour.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doGetRoster"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/doGetRoster"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetRoster(ByVal request As JALRATIX.clocksappWS.doGetRosterRequest1) As JALRATIX.clocksappWS.doGetRosterResponse1
        
        ''' <summary>
        ''' "downloadRost" plus "erStaffRequest" gives "downloadRosterStaffRequest". Exact matching
        ''' keeps it apart from "downloadRosterRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/downloadRost"& _ 
            "erStaffRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/downloadRost"& _ 
            "erStaffResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function downloadRosterStaff(ByVal request As JALRATIX.clocksappWS.downloadRosterStaffRequest1) As JALRATIX.clocksappWS.downloadRosterStaffResponse1
        
        ''' <summary>
        ''' "getRosterByHo" plus "urRequest" gives "getRosterByHourRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getRosterByHo"& _ 
            "urRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/getRosterByHo"& _ 
            "urResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getRosterByHour(ByVal request As JALRATIX.clocksappWS.getRosterByHourRequest1) As JALRATIX.clocksappWS.getRosterByHourResponse1
        
        ''' <summary>
        ''' "sendRosterI" plus "nvitationRequest" gives "sendRosterInvitationRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sendRosterI"& _ 
            "nvitationRequest", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/sendRosterI"& _ 
            "nvitationResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sendRosterInvitation(ByVal request As JALRATIX.clocksappWS.sendRosterInvitationRequest1) As JALRATIX.clocksappWS.sendRosterInvitationResponse1
        
        ''' <summary>
        ''' "welcomeEmail" plus "Request" gives "welcomeEmailRequest". This last operation follows
        ''' the same one-request, one-reply pattern as all the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/welcomeEmail"& _ 
            "Request", ReplyAction:="https://elrodex.com.au/ElrodexAWS/ClocksApp/ClocksApp_WSHttpPost/welcomeEmail"& _ 
            "Response"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function welcomeEmail(ByVal request As JALRATIX.clocksappWS.welcomeEmailRequest1) As JALRATIX.clocksappWS.welcomeEmailResponse1
    End Interface
End Namespace
