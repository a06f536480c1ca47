' Gives callers a typed client for the ClocksApp_WSHttpGet service contract, covering accounts,
' branches, staff, rosters, clock times, exports, e-mails and version checks. Each operation
' appears twice: a message-form method that implements the contract member and hands its request
' object straight to the base ClientBase channel, and a convenience overload that takes plain
' strings, copies them one by one into a fresh request object, calls the message form through the
' contract interface and returns one member of the response. The only state is the channel held by
' the base class, which every call on an instance shares, so all calls on one instance reach the
' single endpoint chosen by the constructor. No argument is checked, trimmed or converted here,
' and service faults and transport errors surface to the caller unchanged.
Option Strict On
Option Explicit On


Namespace clocksappWS
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them, so
    ''' stepping into any call here goes straight on into the WCF channel machinery and back out.
    ''' The class derives from ClientBase, which implements IDisposable; disposing a client whose
    ''' channel has faulted calls Close, and Close on a faulted channel throws, so callers that wrap
    ''' an instance in Using can see an exception at End Using that hides the original failure. The
    ''' usual pattern is Close on success and Abort in the failure path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ClocksApp_WSHttpGetClient
        Inherits System.ServiceModel.ClientBase(Of JALRATIX.clocksappWS.ClocksApp_WSHttpGet)
        Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet
        
        ''' <summary>
        ''' Reads the endpoint from the application's configuration file. ClientBase needs exactly
        ''' one client endpoint configured for this contract in that case, and it throws
        ''' InvalidOperationException when it finds none or more than one, so adding a second
        ''' endpoint for the same contract to configuration breaks every call site that uses this
        ''' constructor.
        ''' </summary>
        Public Sub New()
            ' No connection is made here; the base class opens the channel on the first operation
            ' call, or earlier if the caller calls Open, so configuration or address errors that
            ' only show at open time appear on the first call instead.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must match the name attribute of a client endpoint element for
        ''' this contract; binding, address and behaviours all come from that element.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' A name with no matching endpoint element makes the base constructor throw, so a
            ' mistyped name fails at construction rather than on the first call.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The binding and behaviours still come from the named configuration element, but the
        ''' address in configuration is replaced by remoteAddress. The string is turned into an
        ''' EndpointAddress, so it has to be an absolute URI; a relative or malformed value fails
        ''' with a URI format error before any call is made.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but an EndpointAddress can also carry an identity and address
        ''' headers, which are then used instead of anything the configuration element specifies for
        ''' the address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads nothing from configuration: the caller supplies the binding and the address in
        ''' code, so this is the form to use where no configuration file is present. Both objects
        ''' must agree on scheme, for example an http address with an HTTP-based binding, or the
        ''' channel fails when it opens.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides every message-form overload like this one from
        ''' IntelliSense by default, so callers normally see only the string overloads; the member
        ''' is still public and callable. Code that already holds a request object, or needs to set
        ''' a request member the string overload does not expose, calls this form directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function create(ByVal request As JALRATIX.clocksappWS.createRequest) As JALRATIX.clocksappWS.createResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.create
            ' MyBase.Channel is the base class's contract proxy for the open channel. A call after
            ' Close or Abort throws ObjectDisposedException, and a call after the channel has
            ' faulted throws CommunicationObjectFaultedException; the client does not reconnect,
            ' so a faulted instance has to be replaced with a new one.
            Return MyBase.Channel.create(request)
        End Function
        
        ''' <summary>
        ''' Every argument is a String, so nothing in the type system stops two of them from being
        ''' swapped; with eleven positional strings, passing t_branch where t_business belongs still
        ''' compiles and is sent as given. Named arguments at call sites keep the order from
        ''' mattering. Nothing here is required: a Nothing argument is copied into the request as
        ''' Nothing and the service decides what that means.
        ''' </summary>
        Public Function create(ByVal appID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As String, ByVal t_zone As String) As Integer
            ' A new request object is built on every call and never kept or shared between calls,
            ' so concurrent callers never see each other's field values through this method.
            Dim inValue As JALRATIX.clocksappWS.createRequest = New JALRATIX.clocksappWS.createRequest()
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
            ' Calling through the contract interface reaches whichever public method carries the
            ' matching Implements clause, whatever that method is called; doGetHours below relies
            ' on this because its message form has a different public name. Timeouts surface here
            ' as TimeoutException, service faults as FaultException and transport failures as
            ' CommunicationException.
            Dim retVal As JALRATIX.clocksappWS.createResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).create(inValue)
            ' Only the int member of the response is handed back; the meaning of the number is
            ' decided by the service, and this method does not turn any value into an exception.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sasGetBranchID(ByVal request As JALRATIX.clocksappWS.sasGetBranchIDRequest) As JALRATIX.clocksappWS.sasGetBranchIDResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.sasGetBranchID
            ' Passes the request object through unchanged; any member left unset on it is sent
            ' exactly as it is, with no defaults filled in on this side.
            Return MyBase.Channel.sasGetBranchID(request)
        End Function
        
        ''' <summary>
        ''' Unlike create, this returns an array of integers, and the three arguments are the same
        ''' appID, user and passcode strings that several other operations here take.
        ''' </summary>
        Public Function sasGetBranchID(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String) As Integer()
            Dim inValue As JALRATIX.clocksappWS.sasGetBranchIDRequest = New JALRATIX.clocksappWS.sasGetBranchIDRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_passcode = t_passcode
            Dim retVal As JALRATIX.clocksappWS.sasGetBranchIDResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).sasGetBranchID(inValue)
            ' The array is returned exactly as it sits in the response, with no copy and no
            ' substitution of an empty array, so whatever the response holds, including Nothing,
            ' reaches the caller.
            Return retVal.ArrayOfInt
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sasUpdateLastStaffID(ByVal request As JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest) As JALRATIX.clocksappWS.sasUpdateLastStaffIDResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.sasUpdateLastStaffID
            Return MyBase.Channel.sasUpdateLastStaffID(request)
        End Function
        
        ''' <summary>
        ''' t_elrodexID goes over as text even when it holds a number, so any formatting, such as
        ''' leading zeros, is preserved exactly as the caller wrote it.
        ''' </summary>
        Public Function sasUpdateLastStaffID(ByVal appID As String, ByVal t_userID As String, ByVal t_elrodexID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest = New JALRATIX.clocksappWS.sasUpdateLastStaffIDRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_elrodexID = t_elrodexID
            Dim retVal As JALRATIX.clocksappWS.sasUpdateLastStaffIDResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).sasUpdateLastStaffID(inValue)
            ' As with the other Integer-returning operations, the result is whatever the service
            ' put in the int member; success and failure codes are not distinguished here.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function update(ByVal request As JALRATIX.clocksappWS.updateRequest) As JALRATIX.clocksappWS.updateResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.update
            Return MyBase.Channel.update(request)
        End Function
        
        ''' <summary>
        ''' Takes a user identifier plus the account details to change. Compared with create it has
        ''' t_userID and lacks t_branch, t_device, t_country, t_branchpasscode and t_zone, so
        ''' branch-related values cannot be changed through this operation.
        ''' </summary>
        Public Function update(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateRequest = New JALRATIX.clocksappWS.updateRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_passcode = t_passcode
            inValue.t_business = t_business
            inValue.t_name = t_name
            inValue.t_mobile = t_mobile
            inValue.t_email = t_email
            ' The same call path as create: the request goes through the interface to the
            ' message-form update, then to the channel.
            Dim retVal As JALRATIX.clocksappWS.updateResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).update(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getAccountV1(ByVal request As JALRATIX.clocksappWS.getAccountV1Request) As JALRATIX.clocksappWS.getAccountV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getAccountV1
            Return MyBase.Channel.getAccountV1(request)
        End Function
        
        ''' <summary>
        ''' Takes only a user name and password, with no appID. t_password is copied into the
        ''' request as given, with no hashing or encoding here; any protection on the wire comes
        ''' from the binding chosen at construction.
        ''' </summary>
        Public Function getAccountV1(ByVal t_username As String, ByVal t_password As String) As JALRATIX.clocksappWS.accountV1DTO()
            Dim inValue As JALRATIX.clocksappWS.getAccountV1Request = New JALRATIX.clocksappWS.getAccountV1Request()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.getAccountV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getAccountV1(inValue)
            ' Returns the whole accountV1DTO array from the response, unexamined; the number of
            ' entries is set entirely by the service.
            Return retVal.ArrayOfAccountV1DTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doLogin(ByVal request As JALRATIX.clocksappWS.doLoginRequest) As JALRATIX.clocksappWS.doLoginResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doLogin
            Return MyBase.Channel.doLogin(request)
        End Function
        
        ''' <summary>
        ''' Takes the same two inputs as getAccountV1 and doLoginBranch; the three differ only in
        ''' which operation runs and what comes back, here a single Integer.
        ''' </summary>
        Public Function doLogin(ByVal t_username As String, ByVal t_password As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doLoginRequest = New JALRATIX.clocksappWS.doLoginRequest()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.doLoginResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doLogin(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doLoginBranch(ByVal request As JALRATIX.clocksappWS.doLoginBranchRequest) As JALRATIX.clocksappWS.doLoginBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doLoginBranch
            Return MyBase.Channel.doLoginBranch(request)
        End Function
        
        ''' <summary>
        ''' Returns one branchDTO rather than an array, so a caller expecting several branches for
        ''' one login uses searchBranch instead.
        ''' </summary>
        Public Function doLoginBranch(ByVal t_username As String, ByVal t_password As String) As JALRATIX.clocksappWS.branchDTO
            Dim inValue As JALRATIX.clocksappWS.doLoginBranchRequest = New JALRATIX.clocksappWS.doLoginBranchRequest()
            inValue.t_username = t_username
            inValue.t_password = t_password
            Dim retVal As JALRATIX.clocksappWS.doLoginBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doLoginBranch(inValue)
            ' The branchDTO member is returned as it came back; if the response carried none, the
            ' caller receives Nothing, since no check is made here.
            Return retVal.branchDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function checkAccount(ByVal request As JALRATIX.clocksappWS.checkAccountRequest) As JALRATIX.clocksappWS.checkAccountResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.checkAccount
            Return MyBase.Channel.checkAccount(request)
        End Function
        
        ''' <summary>
        ''' t_code is sent as text next to the user identifier; whatever format the service expects
        ''' for it has to be produced by the caller, as this method passes it unchanged.
        ''' </summary>
        Public Function checkAccount(ByVal appID As String, ByVal t_userID As String, ByVal t_code As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.checkAccountRequest = New JALRATIX.clocksappWS.checkAccountRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_code = t_code
            Dim retVal As JALRATIX.clocksappWS.checkAccountResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).checkAccount(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function updateStaffV4(ByVal request As JALRATIX.clocksappWS.updateStaffV4Request) As JALRATIX.clocksappWS.updateStaffV4Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.updateStaffV4
            Return MyBase.Channel.updateStaffV4(request)
        End Function
        
        ''' <summary>
        ''' updateStaffV4 and updateStaffV5 share every argument except t_elrodexID, which only V5
        ''' sends; both remain separate operations on the contract. t_wage, t_weekendWage and
        ''' t_wageHoliday are strings, so their number format is whatever the caller produced, with
        ''' no culture handling on this side.
        ''' </summary>
        Public Function updateStaffV4(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String) As Integer
            ' Compared with addStaffV5_oneBranch, this request carries t_staffID and lacks
            ' t_elrodexID; every field is assigned on each call, so an argument passed as Nothing
            ' is sent as Nothing rather than leaving that field out of the change.
            Dim inValue As JALRATIX.clocksappWS.updateStaffV4Request = New JALRATIX.clocksappWS.updateStaffV4Request()
            inValue.appID = appID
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
            Dim retVal As JALRATIX.clocksappWS.updateStaffV4Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).updateStaffV4(inValue)
            ' Returns the int member only; whether the update was applied has to be read from that
            ' number.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function addStaffV5_oneBranch(ByVal request As JALRATIX.clocksappWS.addStaffV5_oneBranchRequest) As JALRATIX.clocksappWS.addStaffV5_oneBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.addStaffV5_oneBranch
            Return MyBase.Channel.addStaffV5_oneBranch(request)
        End Function
        
        ''' <summary>
        ''' Twelve string arguments, with no t_staffID. t_email sits between t_weekendWage and
        ''' t_wageHoliday, so a positional call that lists the three wage values together puts an
        ''' e-mail address into a wage field and still compiles. The wage values are text, so a wage
        ''' formatted by the current culture, for example 25.50 written as "25,50" under a
        ''' comma-decimal culture, is sent that way.
        ''' </summary>
        Public Function addStaffV5_oneBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.addStaffV5_oneBranchRequest = New JALRATIX.clocksappWS.addStaffV5_oneBranchRequest()
            inValue.appID = appID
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
            inValue.t_elrodexID = t_elrodexID
            Dim retVal As JALRATIX.clocksappWS.addStaffV5_oneBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).addStaffV5_oneBranch(inValue)
            ' The int member is the only part of the response read here; the request object is
            ' discarded after the call.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function updateStaffV5(ByVal request As JALRATIX.clocksappWS.updateStaffV5Request) As JALRATIX.clocksappWS.updateStaffV5Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.updateStaffV5
            Return MyBase.Channel.updateStaffV5(request)
        End Function
        
        ''' <summary>
        ''' Differs from updateStaffV4 only by the trailing t_elrodexID. Dropping that argument
        ''' changes which operation runs, not just what is sent.
        ''' </summary>
        Public Function updateStaffV5(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String) As Integer
            ' Builds the same request as updateStaffV4 plus t_elrodexID; the assignment order here
            ' has no effect on the call, since each value lands in its own named member of the
            ' request.
            Dim inValue As JALRATIX.clocksappWS.updateStaffV5Request = New JALRATIX.clocksappWS.updateStaffV5Request()
            inValue.appID = appID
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
            inValue.t_elrodexID = t_elrodexID
            Dim retVal As JALRATIX.clocksappWS.updateStaffV5Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).updateStaffV5(inValue)
            ' The int member returned by the V5 operation may mean something different from the V4
            ' result; this method passes it through without interpretation.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function deleteStaff(ByVal request As JALRATIX.clocksappWS.deleteStaffRequest) As JALRATIX.clocksappWS.deleteStaffResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.deleteStaff
            Return MyBase.Channel.deleteStaff(request)
        End Function
        
        ''' <summary>
        ''' Takes both t_branchID and t_staffID, so the service receives the branch and the staff
        ''' identifier together; this method does not check that they belong to each other.
        ''' </summary>
        Public Function deleteStaff(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteStaffRequest = New JALRATIX.clocksappWS.deleteStaffRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            Dim retVal As JALRATIX.clocksappWS.deleteStaffResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).deleteStaff(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function searchStaffV2(ByVal request As JALRATIX.clocksappWS.searchStaffV2Request) As JALRATIX.clocksappWS.searchStaffV2Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.searchStaffV2
            Return MyBase.Channel.searchStaffV2(request)
        End Function
        
        ''' <summary>
        ''' One of the operations with no appID; only the user and branch identifiers are sent.
        ''' </summary>
        Public Function searchStaffV2(ByVal t_userID As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.staffDTO()
            Dim inValue As JALRATIX.clocksappWS.searchStaffV2Request = New JALRATIX.clocksappWS.searchStaffV2Request()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.searchStaffV2Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).searchStaffV2(inValue)
            ' The staffDTO array is returned unchanged; callers that loop over it should allow for
            ' Nothing as well as an empty array, since this method neither copies nor replaces it.
            Return retVal.ArrayOfStaffDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function addBranch(ByVal request As JALRATIX.clocksappWS.addBranchRequest) As JALRATIX.clocksappWS.addBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.addBranch
            Return MyBase.Channel.addBranch(request)
        End Function
        
        ''' <summary>
        ''' t_isMap is a String rather than a Boolean, so whatever flag form the service expects has
        ''' to be written by the caller; a VB Boolean converted with ToString becomes "True" or
        ''' "False".
        ''' </summary>
        Public Function addBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branch As String, ByVal t_passcode As String, ByVal t_isMap As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.addBranchRequest = New JALRATIX.clocksappWS.addBranchRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branch = t_branch
            inValue.t_passcode = t_passcode
            inValue.t_isMap = t_isMap
            Dim retVal As JALRATIX.clocksappWS.addBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).addBranch(inValue)
            ' As with the other Integer results, the number is returned as is and no branch object
            ' is built on this side.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function deleteBranch(ByVal request As JALRATIX.clocksappWS.deleteBranchRequest) As JALRATIX.clocksappWS.deleteBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.deleteBranch
            Return MyBase.Channel.deleteBranch(request)
        End Function
        
        ''' <summary>
        ''' Three identifiers only; the operation acts on t_branchID for t_userID, and nothing here
        ''' asks for confirmation or checks that the branch exists.
        ''' </summary>
        Public Function deleteBranch(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteBranchRequest = New JALRATIX.clocksappWS.deleteBranchRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.deleteBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).deleteBranch(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function searchBranch(ByVal request As JALRATIX.clocksappWS.searchBranchRequest) As JALRATIX.clocksappWS.searchBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.searchBranch
            Return MyBase.Channel.searchBranch(request)
        End Function
        
        ''' <summary>
        ''' Returns an array of branchDTO for a user and branch identifier, whereas doLoginBranch
        ''' and doCheckBranch return a single branchDTO.
        ''' </summary>
        Public Function searchBranch(ByVal t_userID As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.branchDTO()
            Dim inValue As JALRATIX.clocksappWS.searchBranchRequest = New JALRATIX.clocksappWS.searchBranchRequest()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.searchBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).searchBranch(inValue)
            ' The array reference from the response is handed back directly, so changes a caller
            ' makes to its elements change the response object too.
            Return retVal.ArrayOfBranchDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getTimesHomepage(ByVal request As JALRATIX.clocksappWS.getTimesHomepageRequest) As JALRATIX.clocksappWS.getTimesHomepageResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getTimesHomepage
            Return MyBase.Channel.getTimesHomepage(request)
        End Function
        
        ''' <summary>
        ''' getTimesHomepage, getTimesHomepageV1 and getLate take the same four strings and return
        ''' the same whosWorkingDTO array type; only the operation name sent differs, so switching a
        ''' caller between them needs no other code change.
        ''' </summary>
        Public Function getTimesHomepage(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getTimesHomepageRequest = New JALRATIX.clocksappWS.getTimesHomepageRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getTimesHomepageResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getTimesHomepage(inValue)
            ' The array is returned without copying or filtering, in the order the service
            ' produced.
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getTimesHomepageV1(ByVal request As JALRATIX.clocksappWS.getTimesHomepageV1Request) As JALRATIX.clocksappWS.getTimesHomepageV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getTimesHomepageV1
            Return MyBase.Channel.getTimesHomepageV1(request)
        End Function
        
        ''' <summary>
        ''' Identical in inputs and output type to getTimesHomepage; the V1 suffix selects a
        ''' different contract operation, which may fill the DTOs differently.
        ''' </summary>
        Public Function getTimesHomepageV1(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getTimesHomepageV1Request = New JALRATIX.clocksappWS.getTimesHomepageV1Request()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getTimesHomepageV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getTimesHomepageV1(inValue)
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getLate(ByVal request As JALRATIX.clocksappWS.getLateRequest) As JALRATIX.clocksappWS.getLateResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getLate
            Return MyBase.Channel.getLate(request)
        End Function
        
        ''' <summary>
        ''' t_zone is sent as text alongside the branch; how it shifts the times is decided by the
        ''' service, as this method only copies it.
        ''' </summary>
        Public Function getLate(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String) As JALRATIX.clocksappWS.whosWorkingDTO()
            Dim inValue As JALRATIX.clocksappWS.getLateRequest = New JALRATIX.clocksappWS.getLateRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.getLateResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getLate(inValue)
            ' Returns the same element type as the home page calls, so one display routine can
            ' take either result.
            Return retVal.ArrayOfWhosWorkingDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function createRoster(ByVal request As JALRATIX.clocksappWS.createRosterRequest) As JALRATIX.clocksappWS.createRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.createRoster
            Return MyBase.Channel.createRoster(request)
        End Function
        
        ''' <summary>
        ''' The start is split into day, month, year, hour and minute strings and the finish into
        ''' hour and minute only, with no finish date. For a shift from 9:30 to 17:00 a caller sends
        ''' "9" and "30" as start hour and minute and "17" and "0" as finish; no check is made that
        ''' the finish follows the start or that a minute is below 60, and zero padding such as "09"
        ''' is sent only if the caller writes it.
        ''' </summary>
        Public Function createRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_zone As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.createRosterRequest = New JALRATIX.clocksappWS.createRosterRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_day_start = t_day_start
            inValue.t_month_start = t_month_start
            inValue.t_year_start = t_year_start
            inValue.t_hour_start = t_hour_start
            inValue.t_minute_start = t_minute_start
            inValue.t_hour_finish = t_hour_finish
            inValue.t_minute_finish = t_minute_finish
            inValue.t_zone = t_zone
            ' The request goes out with all twelve fields set; a value such as "75" for a minute
            ' is sent as is and only the service can reject it.
            Dim retVal As JALRATIX.clocksappWS.createRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).createRoster(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function deleteRoster(ByVal request As JALRATIX.clocksappWS.deleteRosterRequest) As JALRATIX.clocksappWS.deleteRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.deleteRoster
            Return MyBase.Channel.deleteRoster(request)
        End Function
        
        ''' <summary>
        ''' Deletes by t_rosterID for t_userID; no branch or staff identifier is sent, so the roster
        ''' identifier alone selects the record.
        ''' </summary>
        Public Function deleteRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteRosterRequest = New JALRATIX.clocksappWS.deleteRosterRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            Dim retVal As JALRATIX.clocksappWS.deleteRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).deleteRoster(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function updateTimes(ByVal request As JALRATIX.clocksappWS.updateTimesRequest) As JALRATIX.clocksappWS.updateTimesResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.updateTimes
            Return MyBase.Channel.updateTimes(request)
        End Function
        
        ''' <summary>
        ''' Uses the same date and time split as createRoster but identifies the record by
        ''' t_rosterID instead of branch and staff. t_both and storeOrHR are plain strings; their
        ''' accepted values are defined by the service, so a caller must pass exactly the text it
        ''' expects.
        ''' </summary>
        Public Function updateTimes(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_both As String, ByVal storeOrHR As String, ByVal t_zone As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.updateTimesRequest = New JALRATIX.clocksappWS.updateTimesRequest()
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
            inValue.t_both = t_both
            inValue.storeOrHR = storeOrHR
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.updateTimesResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).updateTimes(inValue)
            ' The result is the int member only; whichever of start or finish the service actually
            ' changed is not reported back here.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function searchTimesV2(ByVal request As JALRATIX.clocksappWS.searchTimesV2Request) As JALRATIX.clocksappWS.searchTimesV2Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.searchTimesV2
            Return MyBase.Channel.searchTimesV2(request)
        End Function
        
        ''' <summary>
        ''' The range is given as two dates of three strings each, from and to; nothing here checks
        ''' that the from date is not later than the to date or that the days exist, so a reversed
        ''' range is sent unchanged.
        ''' </summary>
        Public Function searchTimesV2(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String) As JALRATIX.clocksappWS.timesDTO()
            Dim inValue As JALRATIX.clocksappWS.searchTimesV2Request = New JALRATIX.clocksappWS.searchTimesV2Request()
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
            Dim retVal As JALRATIX.clocksappWS.searchTimesV2Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).searchTimesV2(inValue)
            ' The timesDTO array comes back as the service built it, with no sorting or trimming
            ' to the requested range on this side.
            Return retVal.ArrayOfTimesDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doUpdateRoster(ByVal request As JALRATIX.clocksappWS.doUpdateRosterRequest) As JALRATIX.clocksappWS.doUpdateRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doUpdateRoster
            Return MyBase.Channel.doUpdateRoster(request)
        End Function
        
        ''' <summary>
        ''' Sends t_rosterID together with a t_staffID, so the pairing of roster and staff is
        ''' decided by the caller and passed on unchecked.
        ''' </summary>
        Public Function doUpdateRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doUpdateRosterRequest = New JALRATIX.clocksappWS.doUpdateRosterRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            inValue.t_staffID = t_staffID
            Dim retVal As JALRATIX.clocksappWS.doUpdateRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doUpdateRoster(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCopyPasteV1(ByVal request As JALRATIX.clocksappWS.doCopyPasteV1Request) As JALRATIX.clocksappWS.doCopyPasteV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doCopyPasteV1
            Return MyBase.Channel.doCopyPasteV1(request)
        End Function
        
        ''' <summary>
        ''' One date as day, month and year strings plus a days value that is also a string; a count
        ''' of seven is sent as the text "7", and parsing it is left to the service. t_branchID
        ''' comes last, after t_zone, unlike most operations here.
        ''' </summary>
        Public Function doCopyPasteV1(ByVal appID As String, ByVal t_userID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal days As String, ByVal t_zone As String, ByVal t_branchID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doCopyPasteV1Request = New JALRATIX.clocksappWS.doCopyPasteV1Request()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_day = t_day
            inValue.t_month = t_month
            inValue.t_year = t_year
            inValue.days = days
            inValue.t_zone = t_zone
            inValue.t_branchID = t_branchID
            Dim retVal As JALRATIX.clocksappWS.doCopyPasteV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doCopyPasteV1(inValue)
            ' Returns the int member of the copy operation's response, with no detail of what was
            ' copied.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getPicturesForTimes(ByVal request As JALRATIX.clocksappWS.getPicturesForTimesRequest) As JALRATIX.clocksappWS.getPicturesForTimesResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getPicturesForTimes
            Return MyBase.Channel.getPicturesForTimes(request)
        End Function
        
        ''' <summary>
        ''' Returns a single timesPicturesDTO for one t_timesID rather than an array.
        ''' </summary>
        Public Function getPicturesForTimes(ByVal t_userID As String, ByVal t_timesID As String) As JALRATIX.clocksappWS.timesPicturesDTO
            Dim inValue As JALRATIX.clocksappWS.getPicturesForTimesRequest = New JALRATIX.clocksappWS.getPicturesForTimesRequest()
            inValue.t_userID = t_userID
            inValue.t_timesID = t_timesID
            Dim retVal As JALRATIX.clocksappWS.getPicturesForTimesResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getPicturesForTimes(inValue)
            ' The DTO is returned directly from the response; if the service sends none, the
            ' caller receives Nothing.
            Return retVal.timesPicturesDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doExportToEmail(ByVal request As JALRATIX.clocksappWS.doExportToEmailRequest) As JALRATIX.clocksappWS.doExportToEmailResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doExportToEmail
            Return MyBase.Channel.doExportToEmail(request)
        End Function
        
        ''' <summary>
        ''' doExportToEmail, doExport, doEmailRoster, doPrintRoster, doCustomExport and
        ''' doStandardExport take the same eleven strings in the same order: user, branch, a from
        ''' date, a to date, zone, e-mail and store. The Integer-returning ones give back only a
        ''' status number, while doExport, doPrintRoster, doCustomExport and doStandardExport return
        ''' a String.
        ''' </summary>
        Public Function doExportToEmail(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doExportToEmailRequest = New JALRATIX.clocksappWS.doExportToEmailRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doExportToEmailResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doExportToEmail(inValue)
            ' Only the int member is read, so any exported content this operation produces does
            ' not come back through this method.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doExport(ByVal request As JALRATIX.clocksappWS.doExportRequest) As JALRATIX.clocksappWS.doExportResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doExport
            Return MyBase.Channel.doExport(request)
        End Function
        
        ''' <summary>
        ''' Same eleven inputs as doExportToEmail but returns the service's String result instead of
        ''' a status number.
        ''' </summary>
        Public Function doExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doExportRequest = New JALRATIX.clocksappWS.doExportRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doExportResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doExport(inValue)
            ' The brackets escape the keyword String so it can be used as the member name; the
            ' member is the String returned by the operation.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doEmailRoster(ByVal request As JALRATIX.clocksappWS.doEmailRosterRequest) As JALRATIX.clocksappWS.doEmailRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doEmailRoster
            Return MyBase.Channel.doEmailRoster(request)
        End Function
        
        ''' <summary>
        ''' Same eleven inputs as the export operations; the result is the int member only.
        ''' </summary>
        Public Function doEmailRoster(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterRequest = New JALRATIX.clocksappWS.doEmailRosterRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doEmailRoster(inValue)
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doEmailRosterStaff(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffRequest) As JALRATIX.clocksappWS.doEmailRosterStaffResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doEmailRosterStaff
            Return MyBase.Channel.doEmailRosterStaff(request)
        End Function
        
        ''' <summary>
        ''' Adds t_include after t_store to the eleven inputs of doEmailRoster. The three staff
        ''' roster e-mail operations differ by trailing arguments: this one ends at t_include, V1
        ''' adds t_staffID and V2 adds t_note after that, so the number of arguments at a call site
        ''' chooses which operation runs.
        ''' </summary>
        Public Function doEmailRosterStaff(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffRequest = New JALRATIX.clocksappWS.doEmailRosterStaffRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doEmailRosterStaff(inValue)
            ' Returns the int member; the e-mail itself is produced on the service side, never in
            ' this client.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doEmailRosterStaffV1(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV1Request) As JALRATIX.clocksappWS.doEmailRosterStaffV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doEmailRosterStaffV1
            Return MyBase.Channel.doEmailRosterStaffV1(request)
        End Function
        
        ''' <summary>
        ''' Like doEmailRosterStaff with a trailing t_staffID, which narrows the request to one
        ''' staff identifier passed as text.
        ''' </summary>
        Public Function doEmailRosterStaffV1(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffV1Request = New JALRATIX.clocksappWS.doEmailRosterStaffV1Request()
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
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doEmailRosterStaffV1(inValue)
            ' Returns the int member of the V1 response unchanged.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doEmailRosterStaffV2(ByVal request As JALRATIX.clocksappWS.doEmailRosterStaffV2Request) As JALRATIX.clocksappWS.doEmailRosterStaffV2Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doEmailRosterStaffV2
            Return MyBase.Channel.doEmailRosterStaffV2(request)
        End Function
        
        ''' <summary>
        ''' The fourteen-argument form: everything doEmailRosterStaffV1 takes plus t_note, sent as
        ''' given, including any line breaks the caller puts in it.
        ''' </summary>
        Public Function doEmailRosterStaffV2(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String, ByVal t_note As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doEmailRosterStaffV2Request = New JALRATIX.clocksappWS.doEmailRosterStaffV2Request()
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
            Dim retVal As JALRATIX.clocksappWS.doEmailRosterStaffV2Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doEmailRosterStaffV2(inValue)
            ' Returns the int member of the V2 response unchanged.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doNotifyStaffRosterChange(ByVal request As JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest) As JALRATIX.clocksappWS.doNotifyStaffRosterChangeResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doNotifyStaffRosterChange
            Return MyBase.Channel.doNotifyStaffRosterChange(request)
        End Function
        
        ''' <summary>
        ''' Takes no appID and no user identifier, only the staff identifier, a name and
        ''' businessName; businessName is also the only argument here without the t_ prefix.
        ''' </summary>
        Public Function doNotifyStaffRosterChange(ByVal t_staffID As String, ByVal t_name As String, ByVal businessName As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest = New JALRATIX.clocksappWS.doNotifyStaffRosterChangeRequest()
            inValue.t_staffID = t_staffID
            inValue.t_name = t_name
            inValue.businessName = businessName
            Dim retVal As JALRATIX.clocksappWS.doNotifyStaffRosterChangeResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doNotifyStaffRosterChange(inValue)
            ' The returned number is the int member of the response, with nothing here tracking
            ' whether a notification was actually delivered.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doPrintRoster(ByVal request As JALRATIX.clocksappWS.doPrintRosterRequest) As JALRATIX.clocksappWS.doPrintRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doPrintRoster
            Return MyBase.Channel.doPrintRoster(request)
        End Function
        
        ''' <summary>
        ''' Takes the same eleven inputs as doExport and also returns a String; nothing here prints
        ''' anything, and the returned text is left for the caller to use.
        ''' </summary>
        Public Function doPrintRoster(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doPrintRosterRequest = New JALRATIX.clocksappWS.doPrintRosterRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doPrintRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doPrintRoster(inValue)
            ' Returns the String member escaped as [string], exactly as received.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCustomExport(ByVal request As JALRATIX.clocksappWS.doCustomExportRequest) As JALRATIX.clocksappWS.doCustomExportResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doCustomExport
            Return MyBase.Channel.doCustomExport(request)
        End Function
        
        ''' <summary>
        ''' Same inputs and String return as doStandardExport and doExport; the operation name alone
        ''' decides what the service produces.
        ''' </summary>
        Public Function doCustomExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doCustomExportRequest = New JALRATIX.clocksappWS.doCustomExportRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doCustomExportResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doCustomExport(inValue)
            ' Returns the String member as received, without decoding or saving it anywhere.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doStandardExport(ByVal request As JALRATIX.clocksappWS.doStandardExportRequest) As JALRATIX.clocksappWS.doStandardExportResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doStandardExport
            Return MyBase.Channel.doStandardExport(request)
        End Function
        
        ''' <summary>
        ''' Same eleven inputs and String return as doCustomExport; only the contract operation
        ''' differs.
        ''' </summary>
        Public Function doStandardExport(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
            Dim inValue As JALRATIX.clocksappWS.doStandardExportRequest = New JALRATIX.clocksappWS.doStandardExportRequest()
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
            Dim retVal As JALRATIX.clocksappWS.doStandardExportResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doStandardExport(inValue)
            ' Returns the String member of the standard export response unchanged.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doAdjustRoster(ByVal request As JALRATIX.clocksappWS.doAdjustRosterRequest) As JALRATIX.clocksappWS.doAdjustRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doAdjustRoster
            Return MyBase.Channel.doAdjustRoster(request)
        End Function
        
        ''' <summary>
        ''' orientation and duration are strings, so the amount of any adjustment has to be written
        ''' as text by the caller; t_hoOrBranch is a string flag whose accepted values are set by
        ''' the service. The roster is identified by t_rosterID alone.
        ''' </summary>
        Public Function doAdjustRoster(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal orientation As String, ByVal duration As String, ByVal t_zone As String, ByVal t_hoOrBranch As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doAdjustRosterRequest = New JALRATIX.clocksappWS.doAdjustRosterRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_rosterID = t_rosterID
            inValue.orientation = orientation
            inValue.duration = duration
            inValue.t_zone = t_zone
            inValue.t_hoOrBranch = t_hoOrBranch
            Dim retVal As JALRATIX.clocksappWS.doAdjustRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doAdjustRoster(inValue)
            ' Returns the int member of the adjust response without interpreting it.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function deleteTimes(ByVal request As JALRATIX.clocksappWS.deleteTimesRequest) As JALRATIX.clocksappWS.deleteTimesResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.deleteTimes
            Return MyBase.Channel.deleteTimes(request)
        End Function
        
        ''' <summary>
        ''' Takes t_secret in the first position where most operations take appID, and isHead as a
        ''' string; all four are copied into the request without inspection.
        ''' </summary>
        Public Function deleteTimes(ByVal t_secret As String, ByVal t_userID As String, ByVal t_timesID As String, ByVal isHead As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.deleteTimesRequest = New JALRATIX.clocksappWS.deleteTimesRequest()
            inValue.t_secret = t_secret
            inValue.t_userID = t_userID
            inValue.t_timesID = t_timesID
            inValue.isHead = isHead
            Dim retVal As JALRATIX.clocksappWS.deleteTimesResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).deleteTimes(inValue)
            ' The int member is returned; a deletion that the service refuses still comes back as
            ' a number here unless the service raises a fault.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function downloadRoster(ByVal request As JALRATIX.clocksappWS.downloadRosterRequest) As JALRATIX.clocksappWS.downloadRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.downloadRoster
            Return MyBase.Channel.downloadRoster(request)
        End Function
        
        ''' <summary>
        ''' Like deleteTimes, starts with t_secret rather than appID; the result is an array of
        ''' downloadRosterDTO for one branch and zone.
        ''' </summary>
        Public Function downloadRoster(ByVal t_secret As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.downloadRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.downloadRosterRequest = New JALRATIX.clocksappWS.downloadRosterRequest()
            inValue.t_secret = t_secret
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.downloadRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).downloadRoster(inValue)
            ' The array is returned unchanged; downloadRosterStaff below returns the same element
            ' type, so both results can share one handler.
            Return retVal.ArrayOfDownloadRosterDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getDidNotShowUp(ByVal request As JALRATIX.clocksappWS.getDidNotShowUpRequest) As JALRATIX.clocksappWS.getDidNotShowUpResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getDidNotShowUp
            Return MyBase.Channel.getDidNotShowUp(request)
        End Function
        
        ''' <summary>
        ''' Takes no branch identifier, only appID, user and zone, so the result is not scoped to a
        ''' branch by anything this method sends.
        ''' </summary>
        Public Function getDidNotShowUp(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.whoDidNotShowUp()
            Dim inValue As JALRATIX.clocksappWS.getDidNotShowUpRequest = New JALRATIX.clocksappWS.getDidNotShowUpRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.getDidNotShowUpResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getDidNotShowUp(inValue)
            ' Returns the whoDidNotShowUp array from the response without copying or filtering.
            Return retVal.ArrayOfWhoDidNotShowUp
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMapPoints(ByVal request As JALRATIX.clocksappWS.getMapPointsRequest) As JALRATIX.clocksappWS.getMapPointsResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getMapPoints
            Return MyBase.Channel.getMapPoints(request)
        End Function
        
        ''' <summary>
        ''' Asks for GPS points for one staff member on a single day, given as day, month and year
        ''' strings, within a branch and zone.
        ''' </summary>
        Public Function getMapPoints(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_zone As String) As JALRATIX.clocksappWS.gpsDTO()
            Dim inValue As JALRATIX.clocksappWS.getMapPointsRequest = New JALRATIX.clocksappWS.getMapPointsRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_day = t_day
            inValue.t_month = t_month
            inValue.t_year = t_year
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.getMapPointsResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getMapPoints(inValue)
            ' Returns the gpsDTO array as received; any ordering of points comes from the service.
            Return retVal.ArrayOfGpsDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function requestHelp(ByVal request As JALRATIX.clocksappWS.requestHelpRequest) As JALRATIX.clocksappWS.requestHelpResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.requestHelp
            Return MyBase.Channel.requestHelp(request)
        End Function
        
        ''' <summary>
        ''' t_mobile is sent as text, so any country code or spacing is kept exactly as the caller
        ''' wrote it.
        ''' </summary>
        Public Function requestHelp(ByVal appID As String, ByVal t_userID As String, ByVal t_mobile As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.requestHelpRequest = New JALRATIX.clocksappWS.requestHelpRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            inValue.t_mobile = t_mobile
            Dim retVal As JALRATIX.clocksappWS.requestHelpResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).requestHelp(inValue)
            ' Returns the int member of the help request response.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getMessages(ByVal request As JALRATIX.clocksappWS.getMessagesRequest) As JALRATIX.clocksappWS.getMessagesResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getMessages
            Return MyBase.Channel.getMessages(request)
        End Function
        
        ''' <summary>
        ''' Returns one String for appID and user rather than a list of messages; any splitting of
        ''' that text is up to the caller.
        ''' </summary>
        Public Function getMessages(ByVal appID As String, ByVal t_userID As String) As String
            Dim inValue As JALRATIX.clocksappWS.getMessagesRequest = New JALRATIX.clocksappWS.getMessagesRequest()
            inValue.appID = appID
            inValue.t_userID = t_userID
            Dim retVal As JALRATIX.clocksappWS.getMessagesResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getMessages(inValue)
            ' The String member is returned as received, escaped with brackets because String is a
            ' keyword.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getNewVersionHR(ByVal request As JALRATIX.clocksappWS.getNewVersionHRRequest) As JALRATIX.clocksappWS.getNewVersionHRResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getNewVersionHR
            Return MyBase.Channel.getNewVersionHR(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, but an empty getNewVersionHRRequest is still built and sent, because
        ''' the contract operation takes a request message.
        ''' </summary>
        Public Function getNewVersionHR() As Double
            Dim inValue As JALRATIX.clocksappWS.getNewVersionHRRequest = New JALRATIX.clocksappWS.getNewVersionHRRequest()
            Dim retVal As JALRATIX.clocksappWS.getNewVersionHRResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getNewVersionHR(inValue)
            ' The brackets escape the keyword Double; the value is the response's double member,
            ' and comparing it with a local version number is left to the caller.
            Return retVal.[double]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function saveSession(ByVal request As JALRATIX.clocksappWS.saveSessionRequest) As JALRATIX.clocksappWS.saveSessionResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.saveSession
            Return MyBase.Channel.saveSession(request)
        End Function
        
        ''' <summary>
        ''' All eight values are strings, including t_branchCount, so a count of three goes over as
        ''' "3". t_n, t_c, t_em, t_ey, t_cv and t_am are copied into the request members of the same
        ''' names, unchanged and in that order.
        ''' </summary>
        Public Function saveSession(ByVal t_userID As String, ByVal t_branchCount As String, ByVal t_n As String, ByVal t_c As String, ByVal t_em As String, ByVal t_ey As String, ByVal t_cv As String, ByVal t_am As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.saveSessionRequest = New JALRATIX.clocksappWS.saveSessionRequest()
            inValue.t_userID = t_userID
            inValue.t_branchCount = t_branchCount
            inValue.t_n = t_n
            inValue.t_c = t_c
            inValue.t_em = t_em
            inValue.t_ey = t_ey
            inValue.t_cv = t_cv
            inValue.t_am = t_am
            Dim retVal As JALRATIX.clocksappWS.saveSessionResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).saveSession(inValue)
            ' Returns the int member of the save response unchanged.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function manuallyAdd(ByVal request As JALRATIX.clocksappWS.manuallyAddRequest) As JALRATIX.clocksappWS.manuallyAddResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.manuallyAdd
            Return MyBase.Channel.manuallyAdd(request)
        End Function
        
        ''' <summary>
        ''' The day is split into day, month and year strings, and each end of the span into an hour
        ''' string plus a quarter string; none of the parts are checked here, so any combination the
        ''' caller passes is sent as is.
        ''' </summary>
        Public Function manuallyAdd(ByVal appID As String, ByVal t_userID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_fromHour As String, ByVal t_fromQuarter As String, ByVal t_toHour As String, ByVal t_toQuarter As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.manuallyAddRequest = New JALRATIX.clocksappWS.manuallyAddRequest()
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
            Dim retVal As JALRATIX.clocksappWS.manuallyAddResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).manuallyAdd(inValue)
            ' Returns the int member; this method does not build or return the added time record.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getNewVersion(ByVal request As JALRATIX.clocksappWS.getNewVersionRequest) As JALRATIX.clocksappWS.getNewVersionResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getNewVersion
            Return MyBase.Channel.getNewVersion(request)
        End Function
        
        ''' <summary>
        ''' The same shape as getNewVersionHR: an empty request goes out and the double member comes
        ''' back, but for a different contract operation.
        ''' </summary>
        Public Function getNewVersion() As Double
            Dim inValue As JALRATIX.clocksappWS.getNewVersionRequest = New JALRATIX.clocksappWS.getNewVersionRequest()
            Dim retVal As JALRATIX.clocksappWS.getNewVersionResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getNewVersion(inValue)
            ' Returns the double member of this response, escaped as [double] because Double is a
            ' keyword.
            Return retVal.[double]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCheckBranch(ByVal request As JALRATIX.clocksappWS.doCheckBranchRequest) As JALRATIX.clocksappWS.doCheckBranchResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doCheckBranch
            Return MyBase.Channel.doCheckBranch(request)
        End Function
        
        ''' <summary>
        ''' Takes both appID and t_appid; they are separate parameters because of the t_ prefix. VB
        ''' identifiers ignore case, so t_appid here and t_appID in sendRosterInvitation are spelled
        ''' differently but name the same member only within their own request classes. The result
        ''' is a single branchDTO.
        ''' </summary>
        Public Function doCheckBranch(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_branchid As String, ByVal t_device As String, ByVal t_country As String) As JALRATIX.clocksappWS.branchDTO
            Dim inValue As JALRATIX.clocksappWS.doCheckBranchRequest = New JALRATIX.clocksappWS.doCheckBranchRequest()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_passcode = t_passcode
            inValue.t_branchid = t_branchid
            inValue.t_device = t_device
            inValue.t_country = t_country
            Dim retVal As JALRATIX.clocksappWS.doCheckBranchResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doCheckBranch(inValue)
            ' Returns the branchDTO member directly; Nothing reaches the caller if the response
            ' holds none.
            Return retVal.branchDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doClockInV1(ByVal request As JALRATIX.clocksappWS.doClockInV1Request) As JALRATIX.clocksappWS.doClockInV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doClockInV1
            Return MyBase.Channel.doClockInV1(request)
        End Function
        
        ''' <summary>
        ''' t_long and t_lat are strings, so coordinates keep whatever decimal separator the caller
        ''' produced; a value formatted under a comma-decimal culture is sent as "151,2", not
        ''' "151.2". t_pic is a String too, so any picture must already be in text form before this
        ''' call. Unlike doClockOutV1, which takes the same eight inputs, this returns a String.
        ''' </summary>
        Public Function doClockInV1(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String) As String
            Dim inValue As JALRATIX.clocksappWS.doClockInV1Request = New JALRATIX.clocksappWS.doClockInV1Request()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_branchid = t_branchid
            inValue.t_staffid = t_staffid
            inValue.t_pic = t_pic
            inValue.t_zone = t_zone
            inValue.t_long = t_long
            inValue.t_lat = t_lat
            Dim retVal As JALRATIX.clocksappWS.doClockInV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doClockInV1(inValue)
            ' Returns the String member of the clock-in response, where doClockOutV1 returns an
            ' int, so callers cannot share one result check between the two.
            Return retVal.[string]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doClockOutV1(ByVal request As JALRATIX.clocksappWS.doClockOutV1Request) As JALRATIX.clocksappWS.doClockOutV1Response Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doClockOutV1
            Return MyBase.Channel.doClockOutV1(request)
        End Function
        
        ''' <summary>
        ''' Same eight inputs as doClockInV1 in the same order, with the same string handling of
        ''' coordinates and picture; only the operation and the Integer result differ.
        ''' </summary>
        Public Function doClockOutV1(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.doClockOutV1Request = New JALRATIX.clocksappWS.doClockOutV1Request()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_branchid = t_branchid
            inValue.t_staffid = t_staffid
            inValue.t_pic = t_pic
            inValue.t_zone = t_zone
            inValue.t_long = t_long
            inValue.t_lat = t_lat
            Dim retVal As JALRATIX.clocksappWS.doClockOutV1Response = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doClockOutV1(inValue)
            ' Returns the int member of the clock-out response.
            Return retVal.int
        End Function
        
        ''' <summary>
        ''' This message-form method implements the contract member doGetHours under a longer public
        ''' name, so code holding a doGetHoursRequest calls it by this name or through the
        ''' interface. Renaming it is harmless as long as the Implements clause stays, because the
        ''' convenience doGetHours below reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function clocksappWS_ClocksApp_WSHttpGet_doGetHours(ByVal request As JALRATIX.clocksappWS.doGetHoursRequest) As JALRATIX.clocksappWS.doGetHoursResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doGetHours
            Return MyBase.Channel.doGetHours(request)
        End Function
        
        ''' <summary>
        ''' The only convenience overload with a single argument; t_appid alone is sent and a Double
        ''' comes back.
        ''' </summary>
        Public Function doGetHours(ByVal t_appid As String) As Double
            Dim inValue As JALRATIX.clocksappWS.doGetHoursRequest = New JALRATIX.clocksappWS.doGetHoursRequest()
            inValue.t_appid = t_appid
            ' The interface cast is what makes this work: the class has no public message-form
            ' method named doGetHours, so the call resolves to
            ' clocksappWS_ClocksApp_WSHttpGet_doGetHours through its Implements clause.
            Dim retVal As JALRATIX.clocksappWS.doGetHoursResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doGetHours(inValue)
            Return retVal.[double]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doCheckStaff(ByVal request As JALRATIX.clocksappWS.doCheckStaffRequest) As JALRATIX.clocksappWS.doCheckStaffResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doCheckStaff
            Return MyBase.Channel.doCheckStaff(request)
        End Function
        
        ''' <summary>
        ''' Sends both t_passcode and t_staffpasscode together with device and country; the result
        ''' is a single myStaffDTO rather than an array.
        ''' </summary>
        Public Function doCheckStaff(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_staffpasscode As String, ByVal t_device As String, ByVal t_country As String) As JALRATIX.clocksappWS.myStaffDTO
            Dim inValue As JALRATIX.clocksappWS.doCheckStaffRequest = New JALRATIX.clocksappWS.doCheckStaffRequest()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_passcode = t_passcode
            inValue.t_staffpasscode = t_staffpasscode
            inValue.t_device = t_device
            inValue.t_country = t_country
            Dim retVal As JALRATIX.clocksappWS.doCheckStaffResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doCheckStaff(inValue)
            ' Returns the myStaffDTO member directly, Nothing included, without checking it.
            Return retVal.myStaffDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function doGetRoster(ByVal request As JALRATIX.clocksappWS.doGetRosterRequest) As JALRATIX.clocksappWS.doGetRosterResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.doGetRoster
            Return MyBase.Channel.doGetRoster(request)
        End Function
        
        ''' <summary>
        ''' Returns this staff member's rosters as an array of myRosterDTO, selected by appID,
        ''' t_appid and t_staffid.
        ''' </summary>
        Public Function doGetRoster(ByVal appID As String, ByVal t_appid As String, ByVal t_staffid As String) As JALRATIX.clocksappWS.myRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.doGetRosterRequest = New JALRATIX.clocksappWS.doGetRosterRequest()
            inValue.appID = appID
            inValue.t_appid = t_appid
            inValue.t_staffid = t_staffid
            Dim retVal As JALRATIX.clocksappWS.doGetRosterResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).doGetRoster(inValue)
            ' The array is returned exactly as deserialized, with no copy.
            Return retVal.ArrayOfMyRosterDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function downloadRosterStaff(ByVal request As JALRATIX.clocksappWS.downloadRosterStaffRequest) As JALRATIX.clocksappWS.downloadRosterStaffResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.downloadRosterStaff
            Return MyBase.Channel.downloadRosterStaff(request)
        End Function
        
        ''' <summary>
        ''' Like downloadRoster but without t_secret and with a t_staffID, returning the same
        ''' downloadRosterDTO element type for a single staff member.
        ''' </summary>
        Public Function downloadRosterStaff(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_zone As String) As JALRATIX.clocksappWS.downloadRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.downloadRosterStaffRequest = New JALRATIX.clocksappWS.downloadRosterStaffRequest()
            inValue.t_userID = t_userID
            inValue.t_branchID = t_branchID
            inValue.t_staffID = t_staffID
            inValue.t_zone = t_zone
            Dim retVal As JALRATIX.clocksappWS.downloadRosterStaffResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).downloadRosterStaff(inValue)
            ' Returns the downloadRosterDTO array unchanged.
            Return retVal.ArrayOfDownloadRosterDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function getRosterByHour(ByVal request As JALRATIX.clocksappWS.getRosterByHourRequest) As JALRATIX.clocksappWS.getRosterByHourResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.getRosterByHour
            Return MyBase.Channel.getRosterByHour(request)
        End Function
        
        ''' <summary>
        ''' Takes a user identifier and t_code and returns chartRosterDTO entries; no date or branch
        ''' is sent, so whatever period the result covers is chosen by the service.
        ''' </summary>
        Public Function getRosterByHour(ByVal t_userID As String, ByVal t_code As String) As JALRATIX.clocksappWS.chartRosterDTO()
            Dim inValue As JALRATIX.clocksappWS.getRosterByHourRequest = New JALRATIX.clocksappWS.getRosterByHourRequest()
            inValue.t_userID = t_userID
            inValue.t_code = t_code
            Dim retVal As JALRATIX.clocksappWS.getRosterByHourResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).getRosterByHour(inValue)
            ' Returns the chartRosterDTO array as received.
            Return retVal.ArrayOfChartRosterDTO
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function sendRosterInvitation(ByVal request As JALRATIX.clocksappWS.sendRosterInvitationRequest) As JALRATIX.clocksappWS.sendRosterInvitationResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.sendRosterInvitation
            Return MyBase.Channel.sendRosterInvitation(request)
        End Function
        
        ''' <summary>
        ''' Uses t_appID, with a t_ prefix, where most operations take appID, and identifies branch
        ''' and staff by code strings rather than identifiers. The e-mail address is sent as given,
        ''' with no format check here.
        ''' </summary>
        Public Function sendRosterInvitation(ByVal t_appID As String, ByVal t_branchCode As String, ByVal t_staffCode As String, ByVal t_email As String, ByVal t_name As String, ByVal t_store As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.sendRosterInvitationRequest = New JALRATIX.clocksappWS.sendRosterInvitationRequest()
            inValue.t_appID = t_appID
            inValue.t_branchCode = t_branchCode
            inValue.t_staffCode = t_staffCode
            inValue.t_email = t_email
            inValue.t_name = t_name
            inValue.t_store = t_store
            Dim retVal As JALRATIX.clocksappWS.sendRosterInvitationResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).sendRosterInvitation(inValue)
            ' Returns the int member; the invitation is sent by the service, not by this client.
            Return retVal.int
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function welcomeEmail(ByVal request As JALRATIX.clocksappWS.welcomeEmailRequest) As JALRATIX.clocksappWS.welcomeEmailResponse Implements JALRATIX.clocksappWS.ClocksApp_WSHttpGet.welcomeEmail
            Return MyBase.Channel.welcomeEmail(request)
        End Function
        
        ''' <summary>
        ''' Three strings only, application identifier, e-mail and name, copied unchanged into the
        ''' request.
        ''' </summary>
        Public Function welcomeEmail(ByVal t_appID As String, ByVal t_email As String, ByVal t_name As String) As Integer
            Dim inValue As JALRATIX.clocksappWS.welcomeEmailRequest = New JALRATIX.clocksappWS.welcomeEmailRequest()
            inValue.t_appID = t_appID
            inValue.t_email = t_email
            inValue.t_name = t_name
            Dim retVal As JALRATIX.clocksappWS.welcomeEmailResponse = CType(Me,JALRATIX.clocksappWS.ClocksApp_WSHttpGet).welcomeEmail(inValue)
            ' Returns the int member of the welcome e-mail response, with no confirmation of
            ' delivery on this side.
            Return retVal.int
        End Function
    End Class
End Namespace
