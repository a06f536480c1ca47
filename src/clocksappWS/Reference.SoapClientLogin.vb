Namespace clocksappWS
    
    ''' <summary>
    ''' Thin proxy: every operation forwards its arguments unchanged to the channel that ClientBase
    ''' supplies and returns the reply, with no checks in between. Calls are synchronous. A call
    ''' made on the Windows Forms UI thread blocks the form until the reply arrives or the binding's
    ''' send timeout expires. A failed call throws a communication, fault or timeout exception and
    ''' can leave the client Faulted. After that it must be aborted and a new instance created, and
    ''' Close on a faulted client throws. Edits here are lost when the service reference is updated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ClocksApp_WSSoapClient
        Inherits System.ServiceModel.ClientBase(Of JALRATIX.clocksappWS.ClocksApp_WSSoap)
        Implements JALRATIX.clocksappWS.ClocksApp_WSSoap
        
        ''' <summary>
        ''' Uses the single endpoint in the application configuration for this contract.
        ''' Construction throws if the configuration has none or more than one.
        ''' </summary>
        Public Sub New()
            ' Construction sends nothing over the network. The channel opens on the first
            ' operation call unless Open is called earlier, so connection failures first appear at
            ' that call, not here.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element with this name. The name must match a configured endpoint or
        ''' construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The lookup matches the endpoint's name attribute in the client section of the
            ' application configuration. The endpoint's contract must also match this client's
            ' contract, or the constructor throws.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours still come from the named configuration; only the address is
        ''' replaced. The string must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' A relative or malformed address string throws UriFormatException at this point,
            ' before any channel exists.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes an EndpointAddress the caller has already built, so URI parsing has happened
        ''' before this constructor runs. Anything carried on that object, such as headers, goes
        ''' with it.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry at all, because the caller supplies both binding and
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The binding passed in decides transport, encoding and timeouts, including the send
            ' timeout that bounds each synchronous call in this class.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Eleven positional arguments, seven of them adjacent strings (t_business through
        ''' t_country), so swapping any two still compiles and sends the wrong fields. t_passcode
        ''' and t_branchpasscode are Integer, so leading zeros are lost before sending: a passcode
        ''' typed as 0042 goes out as 42.
        ''' </summary>
        Public Function create(ByVal appID As Integer, ByVal t_passcode As Integer, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As Integer, ByVal t_zone As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.create
            ' Arguments reach the channel in the declared order, and the Integer reply comes back
            ' unchanged. This class gives that number no meaning, so callers must interpret it
            ' themselves.
            Return MyBase.Channel.create(appID, t_passcode, t_business, t_branch, t_name, t_mobile, t_email, t_device, t_country, t_branchpasscode, t_zone)
        End Function
        
        ''' <summary>
        ''' The result is an Integer array that may be Nothing or empty, so check both before
        ''' indexing. A zero-length array has no element 0.
        ''' </summary>
        Public Function sasGetBranchID(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_passcode As Integer) As Integer() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.sasGetBranchID
            Return MyBase.Channel.sasGetBranchID(appID, t_userID, t_passcode)
        End Function
        
        ''' <summary>
        ''' appID, t_userID and t_elrodexID are all Integer, so swapping any two compiles and sends
        ''' one ID in another's slot.
        ''' </summary>
        Public Function sasUpdateLastStaffID(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_elrodexID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.sasUpdateLastStaffID
            Return MyBase.Channel.sasUpdateLastStaffID(appID, t_userID, t_elrodexID)
        End Function
        
        ''' <summary>
        ''' Same positional hazard as create: t_business, t_name, t_mobile and t_email are adjacent
        ''' strings. t_passcode loses leading zeros as an Integer.
        ''' </summary>
        Public Function update(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_passcode As Integer, ByVal t_business As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.update
            ' t_userID sits between appID and t_passcode here. create has no t_userID and takes
            ' t_passcode second, so a call adapted from create must insert it, not just drop
            ' fields.
            Return MyBase.Channel.update(appID, t_userID, t_passcode, t_business, t_name, t_mobile, t_email)
        End Function
        
        ''' <summary>
        ''' t_username and t_password are Integer here, as in doLogin and doLoginBranch. Only
        ''' numeric credentials can be passed, and leading zeros are dropped, so 007 is sent as 7.
        ''' </summary>
        Public Function getAccountV1(ByVal t_username As Integer, ByVal t_password As Integer) As clocksappWS.accountV1DTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getAccountV1
            ' Returns an array of accountV1DTO. doLogin returns one Integer and doLoginBranch one
            ' branchDTO for the same two arguments, so the three calls need different result
            ' handling.
            Return MyBase.Channel.getAccountV1(t_username, t_password)
        End Function
        
        ''' <summary>
        ''' Same two Integer arguments as getAccountV1 and doLoginBranch. Only the operation name
        ''' and the return type differ.
        ''' </summary>
        Public Function doLogin(ByVal t_username As Integer, ByVal t_password As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doLogin
            Return MyBase.Channel.doLogin(t_username, t_password)
        End Function
        
        ''' <summary>
        ''' The result is a single branchDTO, not an array, so there is no empty case. Nothing is
        ''' the only absent value.
        ''' </summary>
        Public Function doLoginBranch(ByVal t_username As Integer, ByVal t_password As Integer) As clocksappWS.branchDTO Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doLoginBranch
            Return MyBase.Channel.doLoginBranch(t_username, t_password)
        End Function
        
        ''' <summary>
        ''' t_code is an Integer, like the passcodes, so leading zeros are lost: a code entered as
        ''' 0123 is sent as 123. This call shares its (Integer, Integer, Integer) As Integer shape
        ''' with sasUpdateLastStaffID, deleteBranch and deleteRoster.
        ''' </summary>
        Public Function checkAccount(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_code As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.checkAccount
            Return MyBase.Channel.checkAccount(appID, t_userID, t_code)
        End Function
        
        ''' <summary>
        ''' Takes an array of branch IDs, while updateStaffV4 takes a single one. t_wage and
        ''' t_weekendWage are adjacent Doubles, and t_wageHoliday comes last after t_email, so a
        ''' misplaced rate still compiles. Double holds binary fractions, so a rate such as 12.1 is
        ''' not stored exactly.
        ''' </summary>
        Public Function addStaffV4(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID() As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.addStaffV4
            ' The t_branchID array is forwarded without any check for Nothing, emptiness or
            ' duplicate IDs, so what the caller passes is what the service receives.
            Return MyBase.Channel.addStaffV4(appID, t_userID, t_branchID, t_staff, t_passcode, t_title, t_contact, t_wage, t_weekendWage, t_email, t_wageHoliday)
        End Function
        
        ''' <summary>
        ''' t_staffID comes before t_userID here. deleteStaff reverses this, with t_userID first and
        ''' t_staffID last. All are Integer, so a swap compiles and targets the wrong record.
        ''' </summary>
        Public Function updateStaffV4(ByVal appID As Integer, ByVal t_staffID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.updateStaffV4
            ' Compared with addStaffV4, the extra t_staffID shifts every later argument one place
            ' right. A call copied from addStaffV4 must be reordered, not just extended.
            Return MyBase.Channel.updateStaffV4(appID, t_staffID, t_userID, t_branchID, t_staff, t_passcode, t_title, t_contact, t_wage, t_weekendWage, t_email, t_wageHoliday)
        End Function
        
        ''' <summary>
        ''' Same arguments as addStaffV4 with t_elrodexID added at the end.
        ''' </summary>
        Public Function addStaffV5(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID() As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.addStaffV5
            ' t_elrodexID is an Integer and cannot be omitted, so this method has no way to mark
            ' it absent. Passing 0 still sends the value 0.
            Return MyBase.Channel.addStaffV5(appID, t_userID, t_branchID, t_staff, t_passcode, t_title, t_contact, t_wage, t_weekendWage, t_email, t_wageHoliday, t_elrodexID)
        End Function
        
        ''' <summary>
        ''' Same arguments as addStaffV5 except that t_branchID is one Integer, not an array.
        ''' </summary>
        Public Function addStaffV5_oneBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.addStaffV5_oneBranch
            ' A single ID cannot go to addStaffV5 without wrapping it in an array, such as New
            ' Integer() {id}. This method takes the Integer directly.
            Return MyBase.Channel.addStaffV5_oneBranch(appID, t_userID, t_branchID, t_staff, t_passcode, t_title, t_contact, t_wage, t_weekendWage, t_email, t_wageHoliday, t_elrodexID)
        End Function
        
        ''' <summary>
        ''' Keeps the updateStaffV4 order, with t_staffID before t_userID, and adds t_elrodexID
        ''' last.
        ''' </summary>
        Public Function updateStaffV5(ByVal appID As Integer, ByVal t_staffID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.updateStaffV5
            ' Compared with addStaffV5, both the added t_staffID and the scalar t_branchID change.
            ' The two calls are therefore not interchangeable by position even though both end
            ' with t_elrodexID.
            Return MyBase.Channel.updateStaffV5(appID, t_staffID, t_userID, t_branchID, t_staff, t_passcode, t_title, t_contact, t_wage, t_weekendWage, t_email, t_wageHoliday, t_elrodexID)
        End Function
        
        ''' <summary>
        ''' The order here is t_userID, t_branchID, t_staffID, which differs from updateStaffV4 and
        ''' updateStaffV5.
        ''' </summary>
        Public Function deleteStaff(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.deleteStaff
            ' For example, a call written as deleteStaff(app, staffID, userID, branchID) compiles
            ' and sends the staff ID as t_userID and the branch ID as t_staffID.
            Return MyBase.Channel.deleteStaff(appID, t_userID, t_branchID, t_staffID)
        End Function
        
        ''' <summary>
        ''' Takes no appID, unlike the add, update and delete staff calls. The staffDTO array result
        ''' can be Nothing or empty.
        ''' </summary>
        Public Function searchStaffV2(ByVal t_userID As Integer, ByVal t_branchID As Integer) As clocksappWS.staffDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.searchStaffV2
            Return MyBase.Channel.searchStaffV2(t_userID, t_branchID)
        End Function
        
        ''' <summary>
        ''' t_isMap is an Integer, not a Boolean, so any value, not just 0 or 1, is sent as given.
        ''' </summary>
        Public Function addBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branch As String, ByVal t_passcode As Integer, ByVal t_isMap As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.addBranch
            Return MyBase.Channel.addBranch(appID, t_userID, t_branch, t_passcode, t_isMap)
        End Function
        
        ''' <summary>
        ''' deleteRoster, checkAccount and sasUpdateLastStaffID share this exact (Integer, Integer,
        ''' Integer) As Integer signature, so the compiler cannot catch a call to the wrong one of
        ''' them.
        ''' </summary>
        Public Function deleteBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.deleteBranch
            Return MyBase.Channel.deleteBranch(appID, t_userID, t_branchID)
        End Function
        
        ''' <summary>
        ''' searchBranch and searchStaffV2 take the same two Integers, t_userID then t_branchID, and
        ''' differ only in the DTO array they return.
        ''' </summary>
        Public Function searchBranch(ByVal t_userID As Integer, ByVal t_branchID As Integer) As clocksappWS.branchDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.searchBranch
            Return MyBase.Channel.searchBranch(t_userID, t_branchID)
        End Function
        
        ''' <summary>
        ''' getTimesHomepage and getTimesHomepageV1 share an identical signature, so only the method
        ''' name selects the operation.
        ''' </summary>
        Public Function getTimesHomepage(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As clocksappWS.whosWorkingDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getTimesHomepage
            ' t_zone is a String sent as given; nothing here checks it against any list of zone
            ' names. The same holds for every t_zone argument in this class.
            Return MyBase.Channel.getTimesHomepage(appID, t_userID, t_zone, t_branchID)
        End Function
        
        Public Function getTimesHomepageV1(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As clocksappWS.whosWorkingDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getTimesHomepageV1
            Return MyBase.Channel.getTimesHomepageV1(appID, t_userID, t_zone, t_branchID)
        End Function
        
        ''' <summary>
        ''' getLate has the same four arguments and whosWorkingDTO array result as both
        ''' getTimesHomepage calls, so any of the three compiles in another's place.
        ''' </summary>
        Public Function getLate(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As clocksappWS.whosWorkingDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getLate
            Return MyBase.Channel.getLate(appID, t_userID, t_zone, t_branchID)
        End Function
        
        ''' <summary>
        ''' Only one date (day, month, year) is passed, and the finish is given as hour and minute
        ''' alone. Nothing here checks that the date exists: day 31 with month 2 is sent as is, and
        ''' any rejection happens at the service.
        ''' </summary>
        Public Function createRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_day_start As Integer, ByVal t_month_start As Integer, ByVal t_year_start As Integer, ByVal t_hour_start As Integer, ByVal t_minute_start As Integer, ByVal t_hour_finish As Integer, ByVal t_minute_finish As Integer, ByVal t_zone As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.createRoster
            ' Because the finish carries no date of its own, a shift from 22:00 to 02:00 is sent
            ' as hour 22 then hour 2 against one day, month and year. How that pair is read is
            ' decided by the service.
            Return MyBase.Channel.createRoster(appID, t_userID, t_branchID, t_staffID, t_day_start, t_month_start, t_year_start, t_hour_start, t_minute_start, t_hour_finish, t_minute_finish, t_zone)
        End Function
        
        ''' <summary>
        ''' Besides appID and t_userID, only the roster ID is passed; no branch or staff ID goes
        ''' with it.
        ''' </summary>
        Public Function deleteRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.deleteRoster
            Return MyBase.Channel.deleteRoster(appID, t_userID, t_rosterID)
        End Function
        
        ''' <summary>
        ''' t_both and storeOrHR are plain Integers with no checking here, so their values go out
        ''' exactly as given.
        ''' </summary>
        Public Function updateTimes(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal t_day_start As Integer, ByVal t_month_start As Integer, ByVal t_year_start As Integer, ByVal t_hour_start As Integer, ByVal t_minute_start As Integer, ByVal t_hour_finish As Integer, ByVal t_minute_finish As Integer, ByVal t_both As Integer, ByVal storeOrHR As Integer, ByVal t_zone As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.updateTimes
            ' t_rosterID comes third, the slot where createRoster has t_branchID. Both are
            ' Integer, so confusing the two compiles.
            Return MyBase.Channel.updateTimes(appID, t_userID, t_rosterID, t_day_start, t_month_start, t_year_start, t_hour_start, t_minute_start, t_hour_finish, t_minute_finish, t_both, storeOrHR, t_zone)
        End Function
        
        ''' <summary>
        ''' The from and to dates are not compared here, so a range whose from date is after its to
        ''' date is sent unchanged.
        ''' </summary>
        Public Function searchTimesV2(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String) As clocksappWS.timesDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.searchTimesV2
            ' The timesDTO array result may be Nothing or empty. A month of 13 or a day of 0 is
            ' also sent unchecked.
            Return MyBase.Channel.searchTimesV2(appID, t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone)
        End Function
        
        Public Function doUpdateRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal t_staffID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doUpdateRoster
            ' Takes no date or time values, unlike updateTimes; it pairs one roster ID with one
            ' staff ID.
            Return MyBase.Channel.doUpdateRoster(appID, t_userID, t_rosterID, t_staffID)
        End Function
        
        ''' <summary>
        ''' t_branchID is last here, after t_zone, unlike most calls where it follows t_userID.
        ''' </summary>
        Public Function doCopyPasteV1(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal days As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doCopyPasteV1
            ' days is an unchecked Integer, so zero or a negative count is sent as given.
            Return MyBase.Channel.doCopyPasteV1(appID, t_userID, t_day, t_month, t_year, days, t_zone, t_branchID)
        End Function
        
        ''' <summary>
        ''' Returns one timesPicturesDTO rather than an array, so an absent result can only show as
        ''' Nothing.
        ''' </summary>
        Public Function getPicturesForTimes(ByVal t_userID As Integer, ByVal t_timesID As Integer) As clocksappWS.timesPicturesDTO Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getPicturesForTimes
            Return MyBase.Channel.getPicturesForTimes(t_userID, t_timesID)
        End Function
        
        ''' <summary>
        ''' doExportToEmail and doEmailRoster have identical parameters and return type. doExport,
        ''' doPrintRoster, doCustomExport and doStandardExport share another identical signature
        ''' returning String. Calling the wrong one compiles, so only the operation name tells them
        ''' apart.
        ''' </summary>
        Public Function doExportToEmail(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doExportToEmail
            ' Returns Integer, while doExport with the same arguments returns String. Switching
            ' between the two changes how the result must be handled.
            Return MyBase.Channel.doExportToEmail(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        Public Function doExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doExport
            ' The String result is handed back exactly as the service sent it; this method neither
            ' parses nor stores it.
            Return MyBase.Channel.doExport(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        Public Function doEmailRoster(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doEmailRoster
            ' Repeats doExportToEmail's parameter list exactly, t_email and t_store included, and
            ' also returns Integer.
            Return MyBase.Channel.doEmailRoster(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        ''' <summary>
        ''' V1 adds t_staffID after t_include, and V2 adds t_staffID then t_note. The unversioned
        ''' method has neither.
        ''' </summary>
        Public Function doEmailRosterStaff(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doEmailRosterStaff
            ' t_include is an Integer passed unchecked. The compiler's type check is the only
            ' check applied here.
            Return MyBase.Channel.doEmailRosterStaff(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store, t_include)
        End Function
        
        Public Function doEmailRosterStaffV1(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer, ByVal t_staffID As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doEmailRosterStaffV1
            ' t_staffID follows t_include, and both are Integer, so the two trailing arguments can
            ' be swapped without a compile error.
            Return MyBase.Channel.doEmailRosterStaffV1(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store, t_include, t_staffID)
        End Function
        
        Public Function doEmailRosterStaffV2(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer, ByVal t_staffID As Integer, ByVal t_note As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doEmailRosterStaffV2
            ' t_note is the only argument added over V1. Whatever String the caller passes,
            ' including Nothing, is forwarded as given.
            Return MyBase.Channel.doEmailRosterStaffV2(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store, t_include, t_staffID, t_note)
        End Function
        
        Public Function doNotifyStaffRosterChange(ByVal t_staffID As Integer, ByVal t_name As String, ByVal businessName As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doNotifyStaffRosterChange
            ' Takes no appID, t_userID or branch ID. t_name and businessName are adjacent Strings,
            ' so swapping them compiles.
            Return MyBase.Channel.doNotifyStaffRosterChange(t_staffID, t_name, businessName)
        End Function
        
        Public Function doPrintRoster(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doPrintRoster
            Return MyBase.Channel.doPrintRoster(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        ''' <summary>
        ''' The date range reaches the service as six separate Integers. As with searchTimesV2, a
        ''' from date after the to date is not rejected here.
        ''' </summary>
        Public Function doCustomExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doCustomExport
            Return MyBase.Channel.doCustomExport(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        Public Function doStandardExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doStandardExport
            Return MyBase.Channel.doStandardExport(t_userID, t_branchID, t_day_from, t_month_from, t_year_from, t_day_to, t_month_to, t_year_to, t_zone, t_email, t_store)
        End Function
        
        ''' <summary>
        ''' orientation and duration are unchecked Integers passed straight through to the service.
        ''' </summary>
        Public Function doAdjustRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal orientation As Integer, ByVal duration As Integer, ByVal t_zone As String, ByVal t_hoOrBranch As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doAdjustRoster
            ' t_hoOrBranch is also an unchecked Integer, forwarded as given. t_rosterID,
            ' orientation and duration are adjacent Integers that can be reordered without a
            ' compile error.
            Return MyBase.Channel.doAdjustRoster(appID, t_userID, t_rosterID, orientation, duration, t_zone, t_hoOrBranch)
        End Function
        
        ''' <summary>
        ''' The first argument is t_secret, not appID, as it is in downloadRoster.
        ''' </summary>
        Public Function deleteTimes(ByVal t_secret As Integer, ByVal t_userID As Integer, ByVal t_timesID As Integer, ByVal isHead As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.deleteTimes
            ' t_secret, t_userID, t_timesID and isHead are all Integer, so they can be passed in
            ' any order without a compile error.
            Return MyBase.Channel.deleteTimes(t_secret, t_userID, t_timesID, isHead)
        End Function
        
        Public Function downloadRoster(ByVal t_secret As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_zone As String) As clocksappWS.downloadRosterDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.downloadRoster
            ' downloadRosterStaff returns the same downloadRosterDTO array type but drops t_secret
            ' and adds t_staffID after t_branchID.
            Return MyBase.Channel.downloadRoster(t_secret, t_userID, t_branchID, t_zone)
        End Function
        
        Public Function getDidNotShowUp(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String) As clocksappWS.whoDidNotShowUp() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getDidNotShowUp
            ' Takes no branch ID, unlike getLate and getTimesHomepage, and returns whoDidNotShowUp
            ' items rather than whosWorkingDTO.
            Return MyBase.Channel.getDidNotShowUp(appID, t_userID, t_zone)
        End Function
        
        Public Function getMapPoints(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal t_zone As String) As clocksappWS.gpsDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getMapPoints
            ' Only one day is requested, as day, month and year Integers. An impossible date such
            ' as 30 February is sent as is.
            Return MyBase.Channel.getMapPoints(appID, t_userID, t_branchID, t_staffID, t_day, t_month, t_year, t_zone)
        End Function
        
        Public Function requestHelp(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_mobile As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.requestHelp
            ' t_mobile is a String, so spaces or a leading plus sign are kept exactly as the
            ' caller supplies them.
            Return MyBase.Channel.requestHelp(appID, t_userID, t_mobile)
        End Function
        
        Public Function getMessages(ByVal appID As Integer, ByVal t_userID As Integer) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getMessages
            ' Returns one String rather than a DTO array, so any structure inside it is left to
            ' the caller to read.
            Return MyBase.Channel.getMessages(appID, t_userID)
        End Function
        
        ''' <summary>
        ''' Both version calls return Double, so versions compare as numbers, not as dotted strings.
        ''' For example, 1.10 equals 1.1, and 1.9 is greater than 1.10.
        ''' </summary>
        Public Function getNewVersionHR() As Double Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getNewVersionHR
            ' Testing two Double versions for equality is fragile because values like 1.1 have no
            ' exact binary form. Comparing with greater-than, or with a small tolerance, avoids
            ' that.
            Return MyBase.Channel.getNewVersionHR
        End Function
        
        Public Function saveSession(ByVal t_userID As Integer, ByVal t_branchCount As Integer, ByVal t_n As String, ByVal t_c As String, ByVal t_em As String, ByVal t_ey As String, ByVal t_cv As String, ByVal t_am As Double) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.saveSession
            ' t_n, t_c, t_em, t_ey and t_cv are five adjacent Strings, so any two can be swapped
            ' without a compile error. t_am is the only Double.
            Return MyBase.Channel.saveSession(t_userID, t_branchCount, t_n, t_c, t_em, t_ey, t_cv, t_am)
        End Function
        
        Public Function manuallyAdd(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_staffID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal t_fromHour As Integer, ByVal t_fromQuarter As Integer, ByVal t_toHour As Integer, ByVal t_toQuarter As Integer) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.manuallyAdd
            ' Start and end are each an hour plus a quarter Integer on the single day given.
            ' Nothing here checks that the end comes after the start or that a quarter value is in
            ' any range.
            Return MyBase.Channel.manuallyAdd(appID, t_userID, t_staffID, t_day, t_month, t_year, t_fromHour, t_fromQuarter, t_toHour, t_toQuarter)
        End Function
        
        Public Function getNewVersion() As Double Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getNewVersion
            ' Same empty signature and Double result as getNewVersionHR; only the method name
            ' selects which value is asked for.
            Return MyBase.Channel.getNewVersion
        End Function
        
        ''' <summary>
        ''' appID and t_appid are two separate arguments, passed in that order. doClockInV1,
        ''' doClockOutV1, doCheckStaff and doGetRoster follow the same pattern.
        ''' </summary>
        Public Function doCheckBranch(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_passcode As Integer, ByVal t_branchid As Integer, ByVal t_device As String, ByVal t_country As String) As clocksappWS.branchDTO Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doCheckBranch
            ' t_passcode and t_branchid are adjacent Integers, so a swap compiles. The branchDTO
            ' result is a single object that may be Nothing.
            Return MyBase.Channel.doCheckBranch(appID, t_appid, t_passcode, t_branchid, t_device, t_country)
        End Function
        
        ''' <summary>
        ''' t_long comes before t_lat and both are Decimal, so a swap compiles silently. doClockInV1
        ''' returns String while doClockOutV1 returns Integer, so their results are handled
        ''' differently.
        ''' </summary>
        Public Function doClockInV1(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_branchid As Integer, ByVal t_staffid As Integer, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As Decimal, ByVal t_lat As Decimal) As String Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doClockInV1
            ' t_pic is a String sent as given, and its length adds directly to the request. A
            ' large value makes the call slower and can exceed the message size the receiving side
            ' allows.
            Return MyBase.Channel.doClockInV1(appID, t_appid, t_branchid, t_staffid, t_pic, t_zone, t_long, t_lat)
        End Function
        
        Public Function doClockOutV1(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_branchid As Integer, ByVal t_staffid As Integer, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As Decimal, ByVal t_lat As Decimal) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doClockOutV1
            ' Same eight arguments as doClockInV1, in the same order. Decimal keeps decimal digits
            ' exactly, so a coordinate such as 151.2093 is sent as written rather than as the
            ' nearest binary value.
            Return MyBase.Channel.doClockOutV1(appID, t_appid, t_branchid, t_staffid, t_pic, t_zone, t_long, t_lat)
        End Function
        
        Public Function doGetHours(ByVal t_appid As Integer) As Double Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doGetHours
            ' Takes only t_appid, with no appID before it, unlike doClockInV1 and doCheckStaff,
            ' which pass both.
            Return MyBase.Channel.doGetHours(t_appid)
        End Function
        
        Public Function doCheckStaff(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_passcode As Integer, ByVal t_staffpasscode As Integer, ByVal t_device As String, ByVal t_country As String) As clocksappWS.myStaffDTO Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doCheckStaff
            ' Mirrors doCheckBranch with t_staffpasscode in place of t_branchid but returns
            ' myStaffDTO. Both passcodes are Integer and drop leading zeros.
            Return MyBase.Channel.doCheckStaff(appID, t_appid, t_passcode, t_staffpasscode, t_device, t_country)
        End Function
        
        Public Function doGetRoster(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_staffid As Integer) As clocksappWS.myRosterDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.doGetRoster
            ' Returns myRosterDTO items, a different type from the downloadRosterDTO arrays of
            ' downloadRoster and downloadRosterStaff.
            Return MyBase.Channel.doGetRoster(appID, t_appid, t_staffid)
        End Function
        
        Public Function downloadRosterStaff(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_zone As String) As clocksappWS.downloadRosterDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.downloadRosterStaff
            ' t_branchID and t_staffID are adjacent Integers; passing them reversed compiles and
            ' sends each ID in the other's slot.
            Return MyBase.Channel.downloadRosterStaff(t_userID, t_branchID, t_staffID, t_zone)
        End Function
        
        Public Function getRosterByHour(ByVal t_userID As Integer, ByVal t_code As Integer) As clocksappWS.chartRosterDTO() Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.getRosterByHour
            ' t_code is an Integer, as in checkAccount, so a code with leading zeros cannot be
            ' sent with them.
            Return MyBase.Channel.getRosterByHour(t_userID, t_code)
        End Function
        
        Public Function sendRosterInvitation(ByVal t_appID As Integer, ByVal t_branchCode As Integer, ByVal t_staffCode As Integer, ByVal t_email As String, ByVal t_name As String, ByVal t_store As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.sendRosterInvitation
            ' t_email, t_name and t_store are adjacent Strings, and t_branchCode and t_staffCode
            ' are adjacent Integers, so either group can be reordered without a compile error.
            Return MyBase.Channel.sendRosterInvitation(t_appID, t_branchCode, t_staffCode, t_email, t_name, t_store)
        End Function
        
        Public Function welcomeEmail(ByVal t_appID As Integer, ByVal t_email As String, ByVal t_name As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.welcomeEmail
            ' t_email comes before t_name here, the same relative order as in
            ' sendRosterInvitation.
            Return MyBase.Channel.welcomeEmail(t_appID, t_email, t_name)
        End Function
        
        ''' <summary>
        ''' allStaff and allBranches are both Integer arrays, so swapping them compiles and sends
        ''' staff IDs as branch IDs.
        ''' </summary>
        Public Function pushBulk(ByVal t_content As String, ByVal allStaff() As Integer, ByVal allBranches() As Integer, ByVal t_store As String) As Integer Implements JALRATIX.clocksappWS.ClocksApp_WSSoap.pushBulk
            ' Takes no appID or t_userID. Both arrays are forwarded without checks, so Nothing,
            ' empty arrays or duplicate entries go out as given.
            Return MyBase.Channel.pushBulk(t_content, allStaff, allBranches, t_store)
        End Function
    End Class
    
    ''' <summary>
    ''' Message contract for the create operation. IsWrapped False puts each body member directly in
    ''' the SOAP body with no wrapping element around them. Every field is String, so numeric values
    ''' must be formatted to text by whoever fills it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class createRequest
        
        ''' <summary>
        ''' Order fixes this element's position in the body, and Namespace "" sends it unqualified.
        ''' Renumbering, renaming or changing the namespace changes the message on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        ''' <summary>
        ''' As a String, this field keeps any leading zeros placed in it, unlike the Integer
        ''' t_passcode taken by the client's create method.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_passcode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_business As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_branch As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_name As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_mobile As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_device As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_country As String
        
        ''' <summary>
        ''' Also a String, so a value such as "0042" stays four characters if put here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_branchpasscode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' Leaves every field Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order matches the Order values 0 through 10, so a positional call lines up
        ''' with the element order in the body.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As String, ByVal t_zone As String)
            MyBase.New
            ' Me. is needed because each parameter has the same name as a field and would
            ' otherwise hide it within this constructor.
            Me.appID = appID
            Me.t_passcode = t_passcode
            Me.t_business = t_business
            Me.t_branch = t_branch
            Me.t_name = t_name
            Me.t_mobile = t_mobile
            Me.t_email = t_email
            Me.t_device = t_device
            Me.t_country = t_country
            Me.t_branchpasscode = t_branchpasscode
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the single Integer reply of create. The request members use an empty namespace, but
    ''' this member is qualified with the service namespace, so the reply element must carry that
    ''' namespace to be read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class createResponse
        
        ''' <summary>
        ''' The element is named after the field, "int", in the service namespace. Renaming the
        ''' field changes which element is read from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        ''' <summary>
        ''' Leaves [int] at 0, the Integer default, which cannot be told apart from a reply of 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The brackets escape int as an identifier, so the field and parameter keep that exact
        ''' name, which the element name is taken from.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for sasGetBranchID: three unqualified String elements at Order 0 to 2, in the
    ''' same order as that operation's arguments.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class sasGetBranchIDRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_passcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Values are stored in Order sequence. Swapping two String arguments here moves values
        ''' between elements with no error.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_passcode = t_passcode
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the branch ID array of the sasGetBranchID reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class sasGetBranchIDResponse
        
        ''' <summary>
        ''' IsNullable True means a null array is written as a nil element, and a nil element reads
        ''' back as Nothing. Nothing is distinct from an empty array, so callers must check for
        ''' both.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>  _
        Public ArrayOfInt() As Integer
        
        ''' <summary>
        ''' Leaves ArrayOfInt as Nothing, the same state that a nil reply element produces.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's array reference, so later changes to that array show through this
        ''' field.
        ''' </summary>
        Public Sub New(ByVal ArrayOfInt() As Integer)
            MyBase.New
            Me.ArrayOfInt = ArrayOfInt
        End Sub
    End Class
    
    ''' <summary>
    ''' Same three-field layout as sasGetBranchIDRequest, with t_elrodexID taking t_passcode's place
    ''' at Order 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class sasUpdateLastStaffIDRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_elrodexID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_elrodexID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_elrodexID = t_elrodexID
        End Sub
    End Class
    
    ''' <summary>
    ''' Single Integer reply in the service namespace, laid out exactly like createResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class sasUpdateLastStaffIDResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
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
    ''' Seven String elements. t_userID at Order 1 moves t_passcode to Order 2, one place later than
    ''' in createRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class updateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_passcode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_business As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_name As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_mobile As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_email As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order is the Order sequence 0 to 6. Four adjacent Strings, t_business through
        ''' t_email, can be swapped here without any error.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_passcode = t_passcode
            Me.t_business = t_business
            Me.t_name = t_name
            Me.t_mobile = t_mobile
            Me.t_email = t_email
        End Sub
    End Class
    
    ''' <summary>
    ''' Single Integer reply of update, with the same layout and namespace as createResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class updateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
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
    ''' The credential fields are Strings here, so leading zeros placed in them survive, unlike the
    ''' Integer arguments of getAccountV1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class getAccountV1Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_username As String, ByVal t_password As String)
            MyBase.New
            Me.t_username = t_username
            Me.t_password = t_password
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the accountV1DTO array of the getAccountV1 reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class getAccountV1Response
        
        ''' <summary>
        ''' As with ArrayOfInt, a nil element reads back as Nothing rather than an empty array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>  _
        Public ArrayOfAccountV1DTO() As accountV1DTO
        
        ''' <summary>
        ''' Leaves ArrayOfAccountV1DTO as Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfAccountV1DTO() As accountV1DTO)
            MyBase.New
            Me.ArrayOfAccountV1DTO = ArrayOfAccountV1DTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Same two-field layout as getAccountV1Request and doLoginBranchRequest; only the class, and
    ''' so the operation, differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doLoginRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_username As String, ByVal t_password As String)
            MyBase.New
            Me.t_username = t_username
            Me.t_password = t_password
        End Sub
    End Class
    
    ''' <summary>
    ''' Single Integer reply of doLogin. A parameterless instance holds 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doLoginResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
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
    ''' Identical fields and Order values to doLoginRequest, so a value built for one fits the other
    ''' without complaint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doLoginBranchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_username As String, ByVal t_password As String)
            MyBase.New
            Me.t_username = t_username
            Me.t_password = t_password
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one branchDTO. It uses XmlElementAttribute rather than XmlArrayAttribute because the
    ''' member is a single object, not a list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doLoginBranchResponse
        
        ''' <summary>
        ''' A nil branchDTO element reads back as Nothing, so check it before use.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0), System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
        Public branchDTO As branchDTO
        
        ''' <summary>
        ''' Leaves branchDTO as Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal branchDTO As branchDTO)
            MyBase.New
            Me.branchDTO = branchDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' t_code is a String here, while checkAccount takes it as an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class checkAccountRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_code As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_code As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_code = t_code
        End Sub
    End Class
    
    ''' <summary>
    ''' Single Integer reply of checkAccount, laid out like createResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class checkAccountResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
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
    ''' t_staffID is at Order 1, before t_userID at Order 2, matching the argument order of
    ''' updateStaffV4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class updateStaffV4Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' One String, matching the single Integer t_branchID of updateStaffV4 rather than the
        ''' array of addStaffV4.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_staff As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_passcode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_title As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_contact As String
        
        ''' <summary>
        ''' The wage fields are String. A Double turned into text with the current culture can use a
        ''' comma, so 12.5 may become "12,5".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_wage As String
        
        ''' <summary>
        ''' Follows t_wage directly. Both are Strings, so a swap moves the two rates between
        ''' elements with no error.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_weekendWage As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_email As String
        
        ''' <summary>
        ''' Sits at Order 11 after t_email, apart from the other two rates at Orders 8 and 9.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_wageHoliday As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' All twelve parameters are Strings in Order sequence, so every value must already be
        ''' text. For example, 12.5 formatted with the invariant culture gives "12.5".
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String)
            MyBase.New
            Me.appID = appID
            Me.t_staffID = t_staffID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staff = t_staff
            Me.t_passcode = t_passcode
            Me.t_title = t_title
            Me.t_contact = t_contact
            Me.t_wage = t_wage
            Me.t_weekendWage = t_weekendWage
            Me.t_email = t_email
            Me.t_wageHoliday = t_wageHoliday
        End Sub
    End Class
    
    ''' <summary>
    ''' Single Integer reply of updateStaffV4, in the service namespace like the other Integer
    ''' responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class updateStaffV4Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://clocksapp.example/AWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the reply value directly. The parameterless constructor above leaves it at 0
        ''' instead.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
End Namespace
