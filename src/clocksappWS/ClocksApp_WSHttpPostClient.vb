' Turns the ClocksApp_WSHttpPost service contract into a WCF client that callers use with plain
' string arguments. Each operation appears twice. One form implements the contract: it takes a
' ready request message and hands it to the base class channel. The other is public: it copies its
' arguments into a new request message, calls the first form through the contract interface, and
' returns one field of the response message. The channel comes from the endpoint that the chosen
' constructor selects, and it opens on the first operation call, so binding, address and
' credential settings must be in place before then. No argument is parsed, checked or converted
' here; every value goes out as the exact text the caller passed.
Namespace clocksappWS
    
    ''' <summary>
    ''' Inherits ClientBase for channel creation, configuration and lifetime, and implements the
    ''' contract itself, so an instance can be passed wherever the contract interface is expected.
    ''' As with any ClientBase, an instance whose channel has faulted cannot be used again: it has
    ''' to be aborted and replaced. Close or Abort ends an instance's life and releases its
    ''' connection. DebuggerStepThrough makes a debugger run over these members instead of stepping
    ''' into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ClocksApp_WSHttpPostClient
        Inherits System.ServiceModel.ClientBase(Of JALRATIX.clocksappWS.ClocksApp_WSHttpPost)
        Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost
        
        ''' <summary>
        ''' Reads the endpoint from the application configuration whose contract is this interface.
        ''' Construction fails if the configuration holds no such endpoint or more than one; in that
        ''' case, use one of the named overloads below.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must equal the name of a client endpoint entry in
        ''' configuration. Binding, address and endpoint behaviors all come from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named entry's binding and behaviors but replaces its address with
        ''' remoteAddress. The same configuration can therefore reach different servers. The string
        ''' must be a well-formed absolute URI, or building the EndpointAddress from it throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but the caller supplies a ready EndpointAddress, which can also
        ''' carry an identity and address headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no client endpoint entry from configuration. Binding and address both come from
        ''' code, so settings such as timeouts and message size limits must be set on the binding
        ''' before it is passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Passes a prepared createRequest1 straight to the base channel. On a new instance, the
        ''' first call through any operation opens the channel, so a failure to reach the server
        ''' appears on that call rather than in the constructor.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function create(ByVal request As JALRATIX.clocksappWS.createRequest1) As JALRATIX.clocksappWS.createResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.create
            Return MyBase.Channel.create(request)
        End Function
        
        ''' <summary>
        ''' Copies eleven strings into a createRequest1 and returns the response's Int field without
        ''' interpreting it. t_passcode and t_branchpasscode are both plain strings in positions 2
        ''' and 10. Swapping them still compiles and sends the values in the wrong fields, so
        ''' positional call sites need care.
        ''' </summary>
        Public Function create(ByVal appID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As String, ByVal t_zone As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.createRequest1 = New JALRATIX.clocksappWS.createRequest1()
            inValue.appID = appID
            inValue.t_passcode = t_passcode
            inValue.t_business = t_business
            inValue.t_branch = t_branch
            inValue.t_name = t_name
            inValue.t_mobile = t_mobile
            inValue.t_email = t_email
            inValue.t_device = t_device
            inValue.t_country = t_country
            inValue.t_branchpasscode = t_branchpasscode
            inValue.t_zone = t_zone
            ' Calls through the contract interface rather than MyBase.Channel, so the call reaches
            ' the request-message form above. Every public overload in this class takes this same
            ' route.
            Dim retVal As JALRATIX.clocksappWS.createResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).create(inValue)
            ' Only this one field of the response message reaches the caller; the request and
            ' response objects go out of scope when the method returns.
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an sasGetBranchIDRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function sasGetBranchID(ByVal request As JALRATIX.clocksappWS.sasGetBranchIDRequest1) As JALRATIX.clocksappWS.sasGetBranchIDResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.sasGetBranchID
            Return MyBase.Channel.sasGetBranchID(request)
        End Function
        
        ''' <summary>
        ''' Sends appID, t_userID and t_passcode. Returns the ArrayOfInt field as received, so one
        ''' call can yield several integers. The array is handed back with no Nothing or length
        ''' check, so a caller that indexes it must check first.
        ''' </summary>
        Public Function sasGetBranchID(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String) As Integer()
            Dim inValue As JALRATIX.clocksappWS.sasGetBranchIDRequest1 = New JALRATIX.clocksappWS.sasGetBranchIDRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_passcode = t_passcode
            Dim retVal As JALRATIX.clocksappWS.sasGetBranchIDResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).sasGetBranchID(inValue)
            Return retVal.ArrayOfInt
        End Function
        
        ''' <summary>
        ''' Forwards an sasUpdateLastStaffIDRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function sasUpdateLastStaffID(ByVal request As JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest1) As JALRATIX.clocksappWS.sasUpdateLastStaffIDResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.sasUpdateLastStaffID
            Return MyBase.Channel.sasUpdateLastStaffID(request)
        End Function
        
        ''' <summary>
        ''' t_elrodexID is passed through unread. addStaffV5_oneBranch and updateStaffV5 send the
        ''' same field.
        ''' </summary>
        Public Function sasUpdateLastStaffID(ByVal appID As String, ByVal t_userID As String, ByVal t_elrodexID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest1 = New JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_elrodexID = t_elrodexID
            ' Unlike sasGetBranchID, this request carries no passcode, only appID, t_userID and
            ' t_elrodexID. The Int field of the response is the whole result.
            Dim retVal As JALRATIX.clocksappWS.sasUpdateLastStaffIDResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).sasUpdateLastStaffID(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an updateRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function update(ByVal request As JALRATIX.clocksappWS.updateRequest1) As JALRATIX.clocksappWS.updateResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.update
            Return MyBase.Channel.update(request)
        End Function
        
        ''' <summary>
        ''' Shares t_passcode, t_business, t_name, t_mobile and t_email with create. It adds
        ''' t_userID and leaves out t_branch, t_device, t_country, t_branchpasscode and t_zone. The
        ''' Int field of the response is returned unchanged.
        ''' </summary>
        Public Function update(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateRequest1 = New JALRATIX.clocksappWS.updateRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_passcode = t_passcode
            inValue.t_business = t_business
            inValue.t_name = t_name
            inValue.t_mobile = t_mobile
            inValue.t_email = t_email
            Dim retVal As JALRATIX.clocksappWS.updateResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).update(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a getAccountV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getAccountV1(ByVal request As JALRATIX.clocksappWS.getAccountV1Request1) As JALRATIX.clocksappWS.getAccountV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getAccountV1
            Return MyBase.Channel.getAccountV1(request)
        End Function
        
        ''' <summary>
        ''' Takes only a username and password, with no appID, and returns the ArrayOfAccountV1DTO
        ''' field. The credentials go into the message exactly as passed. Whether they are protected
        ''' in transit depends only on the binding chosen at construction.
        ''' </summary>
        Public Function getAccountV1(ByVal t_username As String, ByVal t_password As String) As JALRATIX.clocksappWS.accountV1DTO()
            Dim inValue As JALRATIX.clocksappWS.getAccountV1Request1 = New JALRATIX.clocksappWS.getAccountV1Request1()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.getAccountV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getAccountV1(inValue)
            Return retVal.ArrayOfAccountV1DTO
        End Function
        
        ''' <summary>
        ''' Forwards a doLoginRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doLogin(ByVal request As JALRATIX.clocksappWS.doLoginRequest1) As JALRATIX.clocksappWS.doLoginResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doLogin
            Return MyBase.Channel.doLogin(request)
        End Function
        
        ''' <summary>
        ''' Takes the same two credential arguments as getAccountV1 and doLoginBranch, but reduces
        ''' the response to its Int field.
        ''' </summary>
        Public Function doLogin(ByVal t_username As String, ByVal t_password As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doLoginRequest1 = New JALRATIX.clocksappWS.doLoginRequest1()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.doLoginResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doLogin(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doLoginBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doLoginBranch(ByVal request As JALRATIX.clocksappWS.doLoginBranchRequest1) As JALRATIX.clocksappWS.doLoginBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doLoginBranch
            Return MyBase.Channel.doLoginBranch(request)
        End Function
        
        ''' <summary>
        ''' Same inputs as doLogin, but the result is a single branchDTO object taken from the
        ''' BranchDTO field, not an Int or an array.
        ''' </summary>
        Public Function doLoginBranch(ByVal t_username As String, ByVal t_password As String) As JALRATIX.clocksappWS.branchDTO
            Dim inValue As JALRATIX.clocksappWS.doLoginBranchRequest1 = New JALRATIX.clocksappWS.doLoginBranchRequest1()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.doLoginBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doLoginBranch(inValue)
            Return retVal.BranchDTO
        End Function
        
        ''' <summary>
        ''' Forwards a checkAccountRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function checkAccount(ByVal request As JALRATIX.clocksappWS.checkAccountRequest1) As JALRATIX.clocksappWS.checkAccountResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.checkAccount
            Return MyBase.Channel.checkAccount(request)
        End Function
        
        ''' <summary>
        ''' Sends t_code together with appID and t_userID, and returns the Int field as received.
        ''' </summary>
        Public Function checkAccount(ByVal appID As String, ByVal t_userID As String, ByVal t_code As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.checkAccountRequest1 = New JALRATIX.clocksappWS.checkAccountRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_code = t_code
            Dim retVal As JALRATIX.clocksappWS.checkAccountResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).checkAccount(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an updateStaffV4Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function updateStaffV4(ByVal request As JALRATIX.clocksappWS.updateStaffV4Request1) As JALRATIX.clocksappWS.updateStaffV4Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.updateStaffV4
            Return MyBase.Channel.updateStaffV4(request)
        End Function
        
        ''' <summary>
        ''' Sends the same fields as updateStaffV5 except t_elrodexID. The wage fields are Strings,
        ''' so the number text is sent exactly as the caller formatted it. A value formatted with a
        ''' comma as the decimal separator goes out with that comma.
        ''' </summary>
        Public Function updateStaffV4(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateStaffV4Request1 = New JALRATIX.clocksappWS.updateStaffV4Request1()
            inValue.appID = appID
            ' t_staffID is what separates this call from addStaffV5_oneBranch, which takes the
            ' same staff details without a staff id.
            inValue.t_staffID = t_staffID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staff = t_staff
            inValue.t_passcode = t_passcode
            inValue.t_title = t_title
            inValue.t_contact = t_contact
            inValue.t_wage = t_wage
            inValue.t_weekendWage = t_weekendWage
            inValue.t_email = t_email
            inValue.t_wageHoliday = t_wageHoliday
            ' Twelve fields go out. The Int field of the response is the only thing returned.
            Dim retVal As JALRATIX.clocksappWS.updateStaffV4Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).updateStaffV4(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an addStaffV5_oneBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function addStaffV5_oneBranch(ByVal request As JALRATIX.clocksappWS.addStaffV5_oneBranchRequest1) As JALRATIX.clocksappWS.addStaffV5_oneBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.addStaffV5_oneBranch
            Return MyBase.Channel.addStaffV5_oneBranch(request)
        End Function
        
        ''' <summary>
        ''' Takes the same staff details as updateStaffV5 without t_staffID. t_branchID is a single
        ''' string field, so each call names one branch id. Eleven of the twelve arguments are
        ''' copied field by field, followed by t_elrodexID. The Int field is returned.
        ''' </summary>
        Public Function addStaffV5_oneBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.addStaffV5_oneBranchRequest1 = New JALRATIX.clocksappWS.addStaffV5_oneBranchRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staff = t_staff
            inValue.t_passcode = t_passcode
            inValue.t_title = t_title
            inValue.t_contact = t_contact
            ' The wage arguments sit at positions 8, 9 and 11, with t_email between weekend wage
            ' and holiday wage. For example, wages "12.50", "15" and "20" must go in those slots
            ' with the email in slot 10, or they land in the wrong fields.
            inValue.t_wage = t_wage
            inValue.t_weekendWage = t_weekendWage
            inValue.t_email = t_email
            inValue.t_wageHoliday = t_wageHoliday
            inValue.t_elrodexID = t_elrodexID
            Dim retVal As JALRATIX.clocksappWS.addStaffV5_oneBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).addStaffV5_oneBranch(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an updateStaffV5Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function updateStaffV5(ByVal request As JALRATIX.clocksappWS.updateStaffV5Request1) As JALRATIX.clocksappWS.updateStaffV5Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.updateStaffV5
            Return MyBase.Channel.updateStaffV5(request)
        End Function
        
        ''' <summary>
        ''' Takes the same twelve arguments as updateStaffV4, in the same order, with t_elrodexID
        ''' appended as the thirteenth. Moving a call site from V4 to V5 therefore means adding one
        ''' trailing argument and changing nothing else.
        ''' </summary>
        Public Function updateStaffV5(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateStaffV5Request1 = New JALRATIX.clocksappWS.updateStaffV5Request1()
            inValue.appID = appID
            inValue.t_staffID = t_staffID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staff = t_staff
            inValue.t_passcode = t_passcode
            inValue.t_title = t_title
            inValue.t_contact = t_contact
            ' As in addStaffV5_oneBranch, t_email comes between t_weekendWage and t_wageHoliday. A
            ' call that lists the three wages together shifts one of them into the email field.
            inValue.t_wage = t_wage
            inValue.t_weekendWage = t_weekendWage
            inValue.t_email = t_email
            inValue.t_wageHoliday = t_wageHoliday
            inValue.t_elrodexID = t_elrodexID
            Dim retVal As JALRATIX.clocksappWS.updateStaffV5Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).updateStaffV5(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a deleteStaffRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function deleteStaff(ByVal request As JALRATIX.clocksappWS.deleteStaffRequest1) As JALRATIX.clocksappWS.deleteStaffResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.deleteStaff
            Return MyBase.Channel.deleteStaff(request)
        End Function
        
        ''' <summary>
        ''' Sends both t_branchID and t_staffID, along with appID and t_userID, and returns the Int
        ''' field of the response.
        ''' </summary>
        Public Function deleteStaff(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteStaffRequest1 = New JALRATIX.clocksappWS.deleteStaffRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            Dim retVal As JALRATIX.clocksappWS.deleteStaffResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).deleteStaff(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a searchStaffV2Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function searchStaffV2(ByVal request As JALRATIX.clocksappWS.searchStaffV2Request1) As JALRATIX.clocksappWS.searchStaffV2Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.searchStaffV2
            Return MyBase.Channel.searchStaffV2(request)
        End Function
        
        ''' <summary>
        ''' Sends no appID, only t_userID and t_branchID. Returns the staffDTO array from the
        ''' ArrayOfStaffDTO field as received.
        ''' </summary>
        Public Function searchStaffV2(ByVal t_userID As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.staffDTO()
            Dim inValue As JALRATIX.clocksappWS.searchStaffV2Request1 = New JALRATIX.clocksappWS.searchStaffV2Request1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.searchStaffV2Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).searchStaffV2(inValue)
            Return retVal.ArrayOfStaffDTO
        End Function
        
        ''' <summary>
        ''' Forwards an addBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function addBranch(ByVal request As JALRATIX.clocksappWS.addBranchRequest1) As JALRATIX.clocksappWS.addBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.addBranch
            Return MyBase.Channel.addBranch(request)
        End Function
        
        ''' <summary>
        ''' t_isMap is typed String, not Boolean, so the caller decides its text form. Whatever text
        ''' is passed is what the service receives.
        ''' </summary>
        Public Function addBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branch As String, ByVal t_passcode As String, ByVal t_isMap As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.addBranchRequest1 = New JALRATIX.clocksappWS.addBranchRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branch = t_branch
            inValue.t_passcode = t_passcode
            inValue.t_isMap = t_isMap
            Dim retVal As JALRATIX.clocksappWS.addBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).addBranch(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a deleteBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function deleteBranch(ByVal request As JALRATIX.clocksappWS.deleteBranchRequest1) As JALRATIX.clocksappWS.deleteBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.deleteBranch
            Return MyBase.Channel.deleteBranch(request)
        End Function
        
        ''' <summary>
        ''' Sends appID, t_userID and t_branchID, and returns the Int field.
        ''' </summary>
        Public Function deleteBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteBranchRequest1 = New JALRATIX.clocksappWS.deleteBranchRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.deleteBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).deleteBranch(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a searchBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function searchBranch(ByVal request As JALRATIX.clocksappWS.searchBranchRequest1) As JALRATIX.clocksappWS.searchBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.searchBranch
            Return MyBase.Channel.searchBranch(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of branchDTO, the same type that doLoginBranch and doCheckBranch return
        ''' as a single object.
        ''' </summary>
        Public Function searchBranch(ByVal t_userID As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.branchDTO()
            Dim inValue As JALRATIX.clocksappWS.searchBranchRequest1 = New JALRATIX.clocksappWS.searchBranchRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.searchBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).searchBranch(inValue)
            Return retVal.ArrayOfBranchDTO
        End Function
        
        ''' <summary>
        ''' Forwards a getTimesHomepageRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getTimesHomepage(ByVal request As JALRATIX.clocksappWS.getTimesHomepageRequest1) As JALRATIX.clocksappWS.getTimesHomepageResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getTimesHomepage
            Return MyBase.Channel.getTimesHomepage(request)
        End Function
        
        ''' <summary>
        ''' getTimesHomepage, getTimesHomepageV1 and getLate take the same four arguments in the
        ''' same order and return whosWorkingDTO arrays. Here the array comes from the
        ''' ArrayOfWhosWorkingDTO field.
        ''' </summary>
        Public Function getTimesHomepage(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getTimesHomepageRequest1 = New JALRATIX.clocksappWS.getTimesHomepageRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getTimesHomepageResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getTimesHomepage(inValue)
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        ''' <summary>
        ''' Forwards a getTimesHomepageV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getTimesHomepageV1(ByVal request As JALRATIX.clocksappWS.getTimesHomepageV1Request1) As JALRATIX.clocksappWS.getTimesHomepageV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getTimesHomepageV1
            Return MyBase.Channel.getTimesHomepageV1(request)
        End Function
        
        ''' <summary>
        ''' Same as getTimesHomepage on the client side. Only the request type and operation differ,
        ''' so switching a call site between the two changes only which service operation runs.
        ''' </summary>
        Public Function getTimesHomepageV1(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getTimesHomepageV1Request1 = New JALRATIX.clocksappWS.getTimesHomepageV1Request1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getTimesHomepageV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getTimesHomepageV1(inValue)
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        ''' <summary>
        ''' Forwards a getLateRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getLate(ByVal request As JALRATIX.clocksappWS.getLateRequest1) As JALRATIX.clocksappWS.getLateResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getLate
            Return MyBase.Channel.getLate(request)
        End Function
        
        ''' <summary>
        ''' Same argument list and return type as getTimesHomepage, sent to the getLate operation
        ''' instead.
        ''' </summary>
        Public Function getLate(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getLateRequest1 = New JALRATIX.clocksappWS.getLateRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getLateResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getLate(inValue)
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        ''' <summary>
        ''' Forwards a createRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function createRoster(ByVal request As JALRATIX.clocksappWS.createRosterRequest1) As JALRATIX.clocksappWS.createRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.createRoster
            Return MyBase.Channel.createRoster(request)
        End Function
        
        ''' <summary>
        ''' The start is given as separate day, month, year, hour and minute strings, but the finish
        ''' has only hour and minute, with no finish day. A shift from 22:00 to 06:00 goes out as
        ''' start hour "22" and finish hour "6", with nothing in the message marking the next day.
        ''' Returns the Int field.
        ''' </summary>
        Public Function createRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_zone As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.createRosterRequest1 = New JALRATIX.clocksappWS.createRosterRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_day_start = t_day_start
            inValue.t_month_start = t_month_start
            inValue.t_year_start = t_year_start
            ' Each time part is its own string, sent exactly as formatted. Minute five passed as
            ' "5" and as "05" reach the service as different text.
            inValue.t_hour_start = t_hour_start
            inValue.t_minute_start = t_minute_start
            inValue.t_hour_finish = t_hour_finish
            inValue.t_minute_finish = t_minute_finish
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.createRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).createRoster(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a deleteRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function deleteRoster(ByVal request As JALRATIX.clocksappWS.deleteRosterRequest1) As JALRATIX.clocksappWS.deleteRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.deleteRoster
            Return MyBase.Channel.deleteRoster(request)
        End Function
        
        ''' <summary>
        ''' Identifies the entry only by t_rosterID, with appID and t_userID. No branch or staff id
        ''' is sent.
        ''' </summary>
        Public Function deleteRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteRosterRequest1 = New JALRATIX.clocksappWS.deleteRosterRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            Dim retVal As JALRATIX.clocksappWS.deleteRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).deleteRoster(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards an updateTimesRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function updateTimes(ByVal request As JALRATIX.clocksappWS.updateTimesRequest1) As JALRATIX.clocksappWS.updateTimesResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.updateTimes
            Return MyBase.Channel.updateTimes(request)
        End Function
        
        ''' <summary>
        ''' Uses the same time layout as createRoster, with full start parts and finish hour and
        ''' minute only. The entry is identified by t_rosterID instead of branch and staff. t_both
        ''' and storeOrHR are extra String arguments passed as given.
        ''' </summary>
        Public Function updateTimes(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_both As String, ByVal storeOrHR As String, ByVal t_zone As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateTimesRequest1 = New JALRATIX.clocksappWS.updateTimesRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            inValue.t_day_start = t_day_start
            inValue.t_month_start = t_month_start
            inValue.t_year_start = t_year_start
            inValue.t_hour_start = t_hour_start
            inValue.t_minute_start = t_minute_start
            inValue.t_hour_finish = t_hour_finish
            inValue.t_minute_finish = t_minute_finish
            ' t_both and storeOrHR come before t_zone. Thirteen positional strings make slips
            ' easy, so named arguments are clearer at call sites.
            inValue.t_both = t_both
            inValue.storeOrHR = storeOrHR
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.updateTimesResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).updateTimes(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a searchTimesV2Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function searchTimesV2(ByVal request As JALRATIX.clocksappWS.searchTimesV2Request1) As JALRATIX.clocksappWS.searchTimesV2Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.searchTimesV2
            Return MyBase.Channel.searchTimesV2(request)
        End Function
        
        ''' <summary>
        ''' The range is two day, month and year triples with no time of day, followed by t_zone.
        ''' Returns the timesDTO array from ArrayOfTimesDTO as received.
        ''' </summary>
        Public Function searchTimesV2(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String) As JALRATIX.clocksappWS.timesDTO()
            Dim inValue As JALRATIX.clocksappWS.searchTimesV2Request1 = New JALRATIX.clocksappWS.searchTimesV2Request1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.searchTimesV2Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).searchTimesV2(inValue)
            Return retVal.ArrayOfTimesDTO
        End Function
        
        ''' <summary>
        ''' Forwards a doUpdateRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doUpdateRoster(ByVal request As JALRATIX.clocksappWS.doUpdateRosterRequest1) As JALRATIX.clocksappWS.doUpdateRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doUpdateRoster
            Return MyBase.Channel.doUpdateRoster(request)
        End Function
        
        ''' <summary>
        ''' Carries t_rosterID and t_staffID but no time fields. Times for an entry are sent through
        ''' updateTimes or doAdjustRoster, not through this call.
        ''' </summary>
        Public Function doUpdateRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doUpdateRosterRequest1 = New JALRATIX.clocksappWS.doUpdateRosterRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            inValue.t_staffID = t_staffID
            Dim retVal As JALRATIX.clocksappWS.doUpdateRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doUpdateRoster(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doCopyPasteV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doCopyPasteV1(ByVal request As JALRATIX.clocksappWS.doCopyPasteV1Request1) As JALRATIX.clocksappWS.doCopyPasteV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doCopyPasteV1
            Return MyBase.Channel.doCopyPasteV1(request)
        End Function
        
        ''' <summary>
        ''' Takes one day, month and year plus days, which is also a string: a count of seven goes
        ''' out as the text "7". t_branchID comes last, after t_zone, unlike most calls here where
        ''' the branch comes before the dates.
        ''' </summary>
        Public Function doCopyPasteV1(ByVal appID As String, ByVal t_userID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal days As String, ByVal t_zone As String, ByVal t_branchID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doCopyPasteV1Request1 = New JALRATIX.clocksappWS.doCopyPasteV1Request1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_day = t_day
            inValue.t_month = t_month
            inValue.t_year = t_year
            inValue.days = days
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.doCopyPasteV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doCopyPasteV1(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a getPicturesForTimesRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getPicturesForTimes(ByVal request As JALRATIX.clocksappWS.getPicturesForTimesRequest1) As JALRATIX.clocksappWS.getPicturesForTimesResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getPicturesForTimes
            Return MyBase.Channel.getPicturesForTimes(request)
        End Function
        
        ''' <summary>
        ''' Looks up one t_timesID and returns a single timesPicturesDTO from the TimesPicturesDTO
        ''' field, not an array.
        ''' </summary>
        Public Function getPicturesForTimes(ByVal t_userID As String, ByVal t_timesID As String) As JALRATIX.clocksappWS.timesPicturesDTO
            Dim inValue As JALRATIX.clocksappWS.getPicturesForTimesRequest1 = New JALRATIX.clocksappWS.getPicturesForTimesRequest1()
            inValue.t_userID = t_userID
            inValue.t_timesID = t_timesID
            Dim retVal As JALRATIX.clocksappWS.getPicturesForTimesResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getPicturesForTimes(inValue)
            Return retVal.TimesPicturesDTO
        End Function
        
        ''' <summary>
        ''' Forwards a doExportToEmailRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doExportToEmail(ByVal request As JALRATIX.clocksappWS.doExportToEmailRequest1) As JALRATIX.clocksappWS.doExportToEmailResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doExportToEmail
            Return MyBase.Channel.doExportToEmail(request)
        End Function
        
        ''' <summary>
        ''' doExportToEmail, doExport, doEmailRoster, doPrintRoster, doCustomExport and
        ''' doStandardExport take the same eleven arguments in the same order: user, branch, from
        ''' triple, to triple, zone, email and store. This one returns the Int field.
        ''' </summary>
        Public Function doExportToEmail(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doExportToEmailRequest1 = New JALRATIX.clocksappWS.doExportToEmailRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doExportToEmailResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doExportToEmail(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doExportRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doExport(ByVal request As JALRATIX.clocksappWS.doExportRequest1) As JALRATIX.clocksappWS.doExportResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doExport
            Return MyBase.Channel.doExport(request)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments as doExportToEmail, but returns the response's String field
        ''' instead of an Int, even though t_email is still sent.
        ''' </summary>
        Public Function doExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doExportRequest1 = New JALRATIX.clocksappWS.doExportRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doExportResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doExport(inValue)
            ' The String field is returned as received; no length or content check is made here.
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a doEmailRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doEmailRoster(ByVal request As JALRATIX.clocksappWS.doEmailRosterRequest1) As JALRATIX.clocksappWS.doEmailRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doEmailRoster
            Return MyBase.Channel.doEmailRoster(request)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments as doExportToEmail, sent to the roster email operation. Returns
        ''' the Int field.
        ''' </summary>
        Public Function doEmailRoster(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterRequest1 = New JALRATIX.clocksappWS.doEmailRosterRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doEmailRoster(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doEmailRosterStaffRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doEmailRosterStaff(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffRequest1) As JALRATIX.clocksappWS.doEmailRosterStaffResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doEmailRosterStaff
            Return MyBase.Channel.doEmailRosterStaff(request)
        End Function
        
        ''' <summary>
        ''' The eleven export arguments followed by t_include, twelve in all. Returns the Int field.
        ''' </summary>
        Public Function doEmailRosterStaff(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffRequest1 = New JALRATIX.clocksappWS.doEmailRosterStaffRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            inValue.t_include = t_include
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doEmailRosterStaff(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doEmailRosterStaffV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doEmailRosterStaffV1(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV1Request1) As JALRATIX.clocksappWS.doEmailRosterStaffV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doEmailRosterStaffV1
            Return MyBase.Channel.doEmailRosterStaffV1(request)
        End Function
        
        ''' <summary>
        ''' Same as doEmailRosterStaff with t_staffID appended as the thirteenth argument. Moving
        ''' from the unversioned call means adding one trailing argument.
        ''' </summary>
        Public Function doEmailRosterStaffV1(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffV1Request1 = New JALRATIX.clocksappWS.doEmailRosterStaffV1Request1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            inValue.t_include = t_include
            inValue.t_staffID = t_staffID
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doEmailRosterStaffV1(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doEmailRosterStaffV2Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doEmailRosterStaffV2(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV2Request1) As JALRATIX.clocksappWS.doEmailRosterStaffV2Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doEmailRosterStaffV2
            Return MyBase.Channel.doEmailRosterStaffV2(request)
        End Function
        
        ''' <summary>
        ''' Same as doEmailRosterStaffV1 with t_note appended, fourteen arguments in all. Each of
        ''' the three roster staff email calls extends the previous one at the end, so earlier
        ''' positions never shift.
        ''' </summary>
        Public Function doEmailRosterStaffV2(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String, ByVal t_note As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffV2Request1 = New JALRATIX.clocksappWS.doEmailRosterStaffV2Request1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            inValue.t_include = t_include
            inValue.t_staffID = t_staffID
            inValue.t_note = t_note
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffV2Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doEmailRosterStaffV2(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doNotifyStaffRosterChangeRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doNotifyStaffRosterChange(ByVal request As JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest1) As JALRATIX.clocksappWS.doNotifyStaffRosterChangeResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doNotifyStaffRosterChange
            Return MyBase.Channel.doNotifyStaffRosterChange(request)
        End Function
        
        ''' <summary>
        ''' Sends no appID and no t_userID, only t_staffID, t_name and businessName. Returns the Int
        ''' field.
        ''' </summary>
        Public Function doNotifyStaffRosterChange(ByVal t_staffID As String, ByVal t_name As String, ByVal businessName As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest1 = New JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest1()
            inValue.t_staffID = t_staffID
            inValue.t_name = t_name
            inValue.businessName = businessName
            Dim retVal As JALRATIX.clocksappWS.doNotifyStaffRosterChangeResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doNotifyStaffRosterChange(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a doPrintRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doPrintRoster(ByVal request As JALRATIX.clocksappWS.doPrintRosterRequest1) As JALRATIX.clocksappWS.doPrintRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doPrintRoster
            Return MyBase.Channel.doPrintRoster(request)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments as doExport, and also returns the String field of the response.
        ''' </summary>
        Public Function doPrintRoster(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doPrintRosterRequest1 = New JALRATIX.clocksappWS.doPrintRosterRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doPrintRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doPrintRoster(inValue)
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a doCustomExportRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doCustomExport(ByVal request As JALRATIX.clocksappWS.doCustomExportRequest1) As JALRATIX.clocksappWS.doCustomExportResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doCustomExport
            Return MyBase.Channel.doCustomExport(request)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments and String result as doExport, sent to the custom export
        ''' operation.
        ''' </summary>
        Public Function doCustomExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doCustomExportRequest1 = New JALRATIX.clocksappWS.doCustomExportRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doCustomExportResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doCustomExport(inValue)
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a doStandardExportRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doStandardExport(ByVal request As JALRATIX.clocksappWS.doStandardExportRequest1) As JALRATIX.clocksappWS.doStandardExportResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doStandardExport
            Return MyBase.Channel.doStandardExport(request)
        End Function
        
        ''' <summary>
        ''' Same eleven arguments and String result as doCustomExport. Only the operation called
        ''' differs.
        ''' </summary>
        Public Function doStandardExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doStandardExportRequest1 = New JALRATIX.clocksappWS.doStandardExportRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_day_from = t_day_from
            inValue.t_month_from = t_month_from
            inValue.t_year_from = t_year_from
            inValue.t_day_to = t_day_to
            inValue.t_month_to = t_month_to
            inValue.t_year_to = t_year_to
            inValue.t_zone = t_zone
            inValue.t_email = t_email
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.doStandardExportResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doStandardExport(inValue)
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a doAdjustRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doAdjustRoster(ByVal request As JALRATIX.clocksappWS.doAdjustRosterRequest1) As JALRATIX.clocksappWS.doAdjustRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doAdjustRoster
            Return MyBase.Channel.doAdjustRoster(request)
        End Function
        
        ''' <summary>
        ''' orientation and duration are strings passed as given; a duration of 15 goes out as "15".
        ''' t_hoOrBranch is also plain text. Returns the Int field.
        ''' </summary>
        Public Function doAdjustRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal orientation As String, ByVal duration As String, ByVal t_zone As String, ByVal t_hoOrBranch As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doAdjustRosterRequest1 = New JALRATIX.clocksappWS.doAdjustRosterRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            inValue.orientation = orientation
            inValue.duration = duration
            inValue.t_zone = t_zone
            inValue.t_hoOrBranch = t_hoOrBranch
            Dim retVal As JALRATIX.clocksappWS.doAdjustRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doAdjustRoster(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a deleteTimesRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function deleteTimes(ByVal request As JALRATIX.clocksappWS.deleteTimesRequest1) As JALRATIX.clocksappWS.deleteTimesResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.deleteTimes
            Return MyBase.Channel.deleteTimes(request)
        End Function
        
        ''' <summary>
        ''' Sends t_secret in the first position where most calls send appID. isHead is a String,
        ''' not a Boolean. Returns the Int field.
        ''' </summary>
        Public Function deleteTimes(ByVal t_secret As String, ByVal t_userID As String, ByVal t_timesID As String, ByVal isHead As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteTimesRequest1 = New JALRATIX.clocksappWS.deleteTimesRequest1()
            inValue.t_secret = t_secret
            inValue.t_userID = t_userID
            inValue.t_timesID = t_timesID
            inValue.isHead = isHead
            Dim retVal As JALRATIX.clocksappWS.deleteTimesResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).deleteTimes(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a downloadRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function downloadRoster(ByVal request As JALRATIX.clocksappWS.downloadRosterRequest1) As JALRATIX.clocksappWS.downloadRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.downloadRoster
            Return MyBase.Channel.downloadRoster(request)
        End Function
        
        ''' <summary>
        ''' Like deleteTimes, this call sends t_secret first instead of appID. Returns the
        ''' downloadRosterDTO array, the same type that downloadRosterStaff returns.
        ''' </summary>
        Public Function downloadRoster(ByVal t_secret As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.downloadRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.downloadRosterRequest1 = New JALRATIX.clocksappWS.downloadRosterRequest1()
            inValue.t_secret = t_secret
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.downloadRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).downloadRoster(inValue)
            Return retVal.ArrayOfDownloadRosterDTO
        End Function
        
        ''' <summary>
        ''' Forwards a getDidNotShowUpRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getDidNotShowUp(ByVal request As JALRATIX.clocksappWS.getDidNotShowUpRequest1) As JALRATIX.clocksappWS.getDidNotShowUpResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getDidNotShowUp
            Return MyBase.Channel.getDidNotShowUp(request)
        End Function
        
        ''' <summary>
        ''' Sends no branch id, only appID, t_userID and t_zone. Returns the whoDidNotShowUp array
        ''' from ArrayOfWhoDidNotShowUp.
        ''' </summary>
        Public Function getDidNotShowUp(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.whoDidNotShowUp()
            Dim inValue As JALRATIX.clocksappWS.getDidNotShowUpRequest1 = New JALRATIX.clocksappWS.getDidNotShowUpRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.getDidNotShowUpResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getDidNotShowUp(inValue)
            Return retVal.ArrayOfWhoDidNotShowUp
        End Function
        
        ''' <summary>
        ''' Forwards a getMapPointsRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getMapPoints(ByVal request As JALRATIX.clocksappWS.getMapPointsRequest1) As JALRATIX.clocksappWS.getMapPointsResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getMapPoints
            Return MyBase.Channel.getMapPoints(request)
        End Function
        
        ''' <summary>
        ''' Covers one day for one staff member in one branch, given as a day, month and year
        ''' triple. Returns the gpsDTO array.
        ''' </summary>
        Public Function getMapPoints(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_zone As String) As JALRATIX.clocksappWS.gpsDTO()
            Dim inValue As JALRATIX.clocksappWS.getMapPointsRequest1 = New JALRATIX.clocksappWS.getMapPointsRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_day = t_day
            inValue.t_month = t_month
            inValue.t_year = t_year
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.getMapPointsResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getMapPoints(inValue)
            Return retVal.ArrayOfGpsDTO
        End Function
        
        ''' <summary>
        ''' Forwards a requestHelpRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function requestHelp(ByVal request As JALRATIX.clocksappWS.requestHelpRequest1) As JALRATIX.clocksappWS.requestHelpResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.requestHelp
            Return MyBase.Channel.requestHelp(request)
        End Function
        
        ''' <summary>
        ''' Sends appID, t_userID and t_mobile, and returns the Int field.
        ''' </summary>
        Public Function requestHelp(ByVal appID As String, ByVal t_userID As String, ByVal t_mobile As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.requestHelpRequest1 = New JALRATIX.clocksappWS.requestHelpRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_mobile = t_mobile
            Dim retVal As JALRATIX.clocksappWS.requestHelpResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).requestHelp(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a getMessagesRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getMessages(ByVal request As JALRATIX.clocksappWS.getMessagesRequest1) As JALRATIX.clocksappWS.getMessagesResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getMessages
            Return MyBase.Channel.getMessages(request)
        End Function
        
        ''' <summary>
        ''' Returns the String field of the response as received; any structure inside it is left to
        ''' the caller to read.
        ''' </summary>
        Public Function getMessages(ByVal appID As String, ByVal t_userID As String) As String
            Dim inValue As JALRATIX.clocksappWS.getMessagesRequest1 = New JALRATIX.clocksappWS.getMessagesRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            Dim retVal As JALRATIX.clocksappWS.getMessagesResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getMessages(inValue)
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a getNewVersionHRRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getNewVersionHR(ByVal request As JALRATIX.clocksappWS.getNewVersionHRRequest1) As JALRATIX.clocksappWS.getNewVersionHRResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getNewVersionHR
            Return MyBase.Channel.getNewVersionHR(request)
        End Function
        
        ''' <summary>
        ''' The request carries no fields. The result is a Double, so compared as numbers 1.10 and
        ''' 1.1 are equal, and 1.9 counts as greater than 1.10.
        ''' </summary>
        Public Function getNewVersionHR() As Double
            Dim inValue As JALRATIX.clocksappWS.getNewVersionHRRequest1 = New JALRATIX.clocksappWS.getNewVersionHRRequest1()
            Dim retVal As JALRATIX.clocksappWS.getNewVersionHRResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getNewVersionHR(inValue)
            Return retVal.Double
        End Function
        
        ''' <summary>
        ''' Forwards a saveSessionRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function saveSession(ByVal request As JALRATIX.clocksappWS.saveSessionRequest1) As JALRATIX.clocksappWS.saveSessionResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.saveSession
            Return MyBase.Channel.saveSession(request)
        End Function
        
        ''' <summary>
        ''' Sends t_userID, t_branchCount and six short-named fields: t_n, t_c, t_em, t_ey, t_cv and
        ''' t_am. All are copied as given, and since they are all strings, a mix-up between them is
        ''' not caught at compile time. Returns the Int field.
        ''' </summary>
        Public Function saveSession(ByVal t_userID As String, ByVal t_branchCount As String, ByVal t_n As String, ByVal t_c As String, ByVal t_em As String, ByVal t_ey As String, ByVal t_cv As String, ByVal t_am As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.saveSessionRequest1 = New JALRATIX.clocksappWS.saveSessionRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchCount = t_branchCount
            inValue.t_n = t_n
            inValue.t_c = t_c
            inValue.t_em = t_em
            inValue.t_ey = t_ey
            inValue.t_cv = t_cv
            inValue.t_am = t_am
            Dim retVal As JALRATIX.clocksappWS.saveSessionResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).saveSession(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a manuallyAddRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function manuallyAdd(ByVal request As JALRATIX.clocksappWS.manuallyAddRequest1) As JALRATIX.clocksappWS.manuallyAddResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.manuallyAdd
            Return MyBase.Channel.manuallyAdd(request)
        End Function
        
        ''' <summary>
        ''' Takes a day, month and year triple, then from and to values each given as an hour and a
        ''' quarter argument, all strings. Returns the Int field.
        ''' </summary>
        Public Function manuallyAdd(ByVal appID As String, ByVal t_userID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_fromHour As String, ByVal t_fromQuarter As String, ByVal t_toHour As String, ByVal t_toQuarter As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.manuallyAddRequest1 = New JALRATIX.clocksappWS.manuallyAddRequest1()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_staffID = t_staffID
            inValue.t_day = t_day
            inValue.t_month = t_month
            inValue.t_year = t_year
            inValue.t_fromHour = t_fromHour
            inValue.t_fromQuarter = t_fromQuarter
            inValue.t_toHour = t_toHour
            inValue.t_toQuarter = t_toQuarter
            Dim retVal As JALRATIX.clocksappWS.manuallyAddResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).manuallyAdd(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a getNewVersionRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getNewVersion(ByVal request As JALRATIX.clocksappWS.getNewVersionRequest1) As JALRATIX.clocksappWS.getNewVersionResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getNewVersion
            Return MyBase.Channel.getNewVersion(request)
        End Function
        
        ''' <summary>
        ''' Same shape as getNewVersionHR: an empty request and a Double result, with the same
        ''' numeric comparison behavior.
        ''' </summary>
        Public Function getNewVersion() As Double
            Dim inValue As JALRATIX.clocksappWS.getNewVersionRequest1 = New JALRATIX.clocksappWS.getNewVersionRequest1()
            Dim retVal As JALRATIX.clocksappWS.getNewVersionResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getNewVersion(inValue)
            Return retVal.Double
        End Function
        
        ''' <summary>
        ''' Forwards a doCheckBranchRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doCheckBranch(ByVal request As JALRATIX.clocksappWS.doCheckBranchRequest1) As JALRATIX.clocksappWS.doCheckBranchResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doCheckBranch
            Return MyBase.Channel.doCheckBranch(request)
        End Function
        
        ''' <summary>
        ''' appID and t_appid are separate fields in the request, and both are sent. Passing the
        ''' same value to both, or swapping them, compiles either way. Returns a single branchDTO.
        ''' </summary>
        Public Function doCheckBranch(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_branchid As String, ByVal t_device As String, ByVal t_country As String) As JALRATIX.clocksappWS.branchDTO
            Dim inValue As JALRATIX.clocksappWS.doCheckBranchRequest1 = New JALRATIX.clocksappWS.doCheckBranchRequest1()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_passcode = t_passcode
            inValue.t_branchid = t_branchid
            inValue.t_device = t_device
            inValue.t_country = t_country
            Dim retVal As JALRATIX.clocksappWS.doCheckBranchResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doCheckBranch(inValue)
            Return retVal.BranchDTO
        End Function
        
        ''' <summary>
        ''' Forwards a doClockInV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doClockInV1(ByVal request As JALRATIX.clocksappWS.doClockInV1Request1) As JALRATIX.clocksappWS.doClockInV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doClockInV1
            Return MyBase.Channel.doClockInV1(request)
        End Function
        
        ''' <summary>
        ''' t_pic, t_long and t_lat are strings formatted by the caller, so a longitude of 12.5
        ''' written with a comma separator goes out as "12,5". This call returns the String field,
        ''' unlike doClockOutV1.
        ''' </summary>
        Public Function doClockInV1(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String) As String
            Dim inValue As JALRATIX.clocksappWS.doClockInV1Request1 = New JALRATIX.clocksappWS.doClockInV1Request1()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_branchid = t_branchid
            inValue.t_staffid = t_staffid
            inValue.t_pic = t_pic
            inValue.t_zone = t_zone
            inValue.t_long = t_long
            inValue.t_lat = t_lat
            Dim retVal As JALRATIX.clocksappWS.doClockInV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doClockInV1(inValue)
            Return retVal.String
        End Function
        
        ''' <summary>
        ''' Forwards a doClockOutV1Request1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doClockOutV1(ByVal request As JALRATIX.clocksappWS.doClockOutV1Request1) As JALRATIX.clocksappWS.doClockOutV1Response1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doClockOutV1
            Return MyBase.Channel.doClockOutV1(request)
        End Function
        
        ''' <summary>
        ''' Same eight arguments in the same order as doClockInV1, but returns the Int field rather
        ''' than a String. Code that handles both results has to treat them differently.
        ''' </summary>
        Public Function doClockOutV1(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doClockOutV1Request1 = New JALRATIX.clocksappWS.doClockOutV1Request1()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_branchid = t_branchid
            inValue.t_staffid = t_staffid
            inValue.t_pic = t_pic
            inValue.t_zone = t_zone
            inValue.t_long = t_long
            inValue.t_lat = t_lat
            Dim retVal As JALRATIX.clocksappWS.doClockOutV1Response1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doClockOutV1(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Implements the contract's doGetHours under a different name. Calling doGetHours with a
        ''' request object on the class itself therefore finds only the String overload below, and
        ''' only a cast to the contract interface reaches this method.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function clocksappWS_ClocksApp_WSHttpPost_doGetHours(ByVal request As JALRATIX.clocksappWS.doGetHoursRequest1) As JALRATIX.clocksappWS.doGetHoursResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doGetHours
            Return MyBase.Channel.doGetHours(request)
        End Function
        
        ''' <summary>
        ''' Sends only t_appid and returns the Double field. The cast to the contract interface is
        ''' required here, as the method above explains.
        ''' </summary>
        Public Function doGetHours(ByVal t_appid As String) As Double
            Dim inValue As JALRATIX.clocksappWS.doGetHoursRequest1 = New JALRATIX.clocksappWS.doGetHoursRequest1()
            inValue.t_appid = t_appid
            Dim retVal As JALRATIX.clocksappWS.doGetHoursResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doGetHours(inValue)
            Return retVal.Double
        End Function
        
        ''' <summary>
        ''' Forwards a doCheckStaffRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doCheckStaff(ByVal request As JALRATIX.clocksappWS.doCheckStaffRequest1) As JALRATIX.clocksappWS.doCheckStaffResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doCheckStaff
            Return MyBase.Channel.doCheckStaff(request)
        End Function
        
        ''' <summary>
        ''' Sends appID and t_appid as separate fields, as doCheckBranch does. t_passcode and
        ''' t_staffpasscode are also separate strings. Returns a single myStaffDTO.
        ''' </summary>
        Public Function doCheckStaff(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_staffpasscode As String, ByVal t_device As String, ByVal t_country As String) As JALRATIX.clocksappWS.myStaffDTO
            Dim inValue As JALRATIX.clocksappWS.doCheckStaffRequest1 = New JALRATIX.clocksappWS.doCheckStaffRequest1()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_passcode = t_passcode
            inValue.t_staffpasscode = t_staffpasscode
            inValue.t_device = t_device
            inValue.t_country = t_country
            Dim retVal As JALRATIX.clocksappWS.doCheckStaffResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doCheckStaff(inValue)
            Return retVal.MyStaffDTO
        End Function
        
        ''' <summary>
        ''' Forwards a doGetRosterRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function doGetRoster(ByVal request As JALRATIX.clocksappWS.doGetRosterRequest1) As JALRATIX.clocksappWS.doGetRosterResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.doGetRoster
            Return MyBase.Channel.doGetRoster(request)
        End Function
        
        ''' <summary>
        ''' Sends appID, t_appid and t_staffid, and returns the myRosterDTO array from
        ''' ArrayOfMyRosterDTO.
        ''' </summary>
        Public Function doGetRoster(ByVal appID As String, ByVal t_appid As String, ByVal t_staffid As String) As JALRATIX.clocksappWS.myRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.doGetRosterRequest1 = New JALRATIX.clocksappWS.doGetRosterRequest1()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_staffid = t_staffid
            Dim retVal As JALRATIX.clocksappWS.doGetRosterResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).doGetRoster(inValue)
            Return retVal.ArrayOfMyRosterDTO
        End Function
        
        ''' <summary>
        ''' Forwards a downloadRosterStaffRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function downloadRosterStaff(ByVal request As JALRATIX.clocksappWS.downloadRosterStaffRequest1) As JALRATIX.clocksappWS.downloadRosterStaffResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.downloadRosterStaff
            Return MyBase.Channel.downloadRosterStaff(request)
        End Function
        
        ''' <summary>
        ''' Returns the same downloadRosterDTO array type as downloadRoster. It sends t_staffID in
        ''' place of t_secret, and its argument order begins with t_userID.
        ''' </summary>
        Public Function downloadRosterStaff(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.downloadRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.downloadRosterStaffRequest1 = New JALRATIX.clocksappWS.downloadRosterStaffRequest1()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.downloadRosterStaffResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).downloadRosterStaff(inValue)
            Return retVal.ArrayOfDownloadRosterDTO
        End Function
        
        ''' <summary>
        ''' Forwards a getRosterByHourRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function getRosterByHour(ByVal request As JALRATIX.clocksappWS.getRosterByHourRequest1) As JALRATIX.clocksappWS.getRosterByHourResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.getRosterByHour
            Return MyBase.Channel.getRosterByHour(request)
        End Function
        
        ''' <summary>
        ''' Sends t_userID and t_code only, and returns the chartRosterDTO array from
        ''' ArrayOfChartRosterDTO.
        ''' </summary>
        Public Function getRosterByHour(ByVal t_userID As String, ByVal t_code As String) As JALRATIX.clocksappWS.chartRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.getRosterByHourRequest1 = New JALRATIX.clocksappWS.getRosterByHourRequest1()
            inValue.t_userID = t_userID
            inValue.t_code = t_code
            Dim retVal As JALRATIX.clocksappWS.getRosterByHourResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).getRosterByHour(inValue)
            Return retVal.ArrayOfChartRosterDTO
        End Function
        
        ''' <summary>
        ''' Forwards a sendRosterInvitationRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function sendRosterInvitation(ByVal request As JALRATIX.clocksappWS.sendRosterInvitationRequest1) As JALRATIX.clocksappWS.sendRosterInvitationResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.sendRosterInvitation
            Return MyBase.Channel.sendRosterInvitation(request)
        End Function
        
        ''' <summary>
        ''' Sends t_appID without a separate appID field, followed by branch code, staff code,
        ''' email, name and store. Returns the Int field.
        ''' </summary>
        Public Function sendRosterInvitation(ByVal t_appID As String, ByVal t_branchCode As String, ByVal t_staffCode As String, ByVal t_email As String, ByVal t_name As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.sendRosterInvitationRequest1 = New JALRATIX.clocksappWS.sendRosterInvitationRequest1()
            inValue.t_appID = t_appID
            inValue.t_branchCode = t_branchCode
            inValue.t_staffCode = t_staffCode
            inValue.t_email = t_email
            inValue.t_name = t_name
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.sendRosterInvitationResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).sendRosterInvitation(inValue)
            Return retVal.Int
        End Function
        
        ''' <summary>
        ''' Forwards a welcomeEmailRequest1 unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function welcomeEmail(ByVal request As JALRATIX.clocksappWS.welcomeEmailRequest1) As JALRATIX.clocksappWS.welcomeEmailResponse1 Implements JALRATIX.clocksappWS.ClocksApp_WSHttpPost.welcomeEmail
            Return MyBase.Channel.welcomeEmail(request)
        End Function
        
        ''' <summary>
        ''' Like sendRosterInvitation, this call uses t_appID as its only app field, then t_email
        ''' and t_name. Returns the Int field.
        ''' </summary>
        Public Function welcomeEmail(ByVal t_appID As String, ByVal t_email As String, ByVal t_name As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.welcomeEmailRequest1 = New JALRATIX.clocksappWS.welcomeEmailRequest1()
            inValue.t_appID = t_appID
            inValue.t_email = t_email
            inValue.t_name = t_name
            Dim retVal As JALRATIX.clocksappWS.welcomeEmailResponse1 = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpPost).welcomeEmail(inValue)
            Return retVal.Int
        End Function
    End Class
End Namespace
