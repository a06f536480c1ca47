' Declares the client side of a SOAP service for accounts, branches, staff, rosters, clock times
' and exports. Each Function is one remote operation, identified by its Action URI. A WCF channel
' or ClientBase built on this interface turns each call into a request message and reads the reply
' into the declared return type. Every operation carries XmlSerializerFormat, so XmlSerializer
' writes the parameters and reads the DTO results. Nothing here holds state or enforces an order
' between calls: each request carries all of its own identifiers, such as appID, t_userID and
' t_branchID.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace clocksappWS
    
    ''' <summary>
    ''' The Namespace value becomes the XML namespace of the request and reply elements, so it must
    ''' match what the service expects. ConfigurationName is the string that an endpoint's contract
    ''' setting in the application configuration must equal. Changing either one means existing
    ''' configuration no longer finds this contract, or the service no longer recognises the
    ''' messages.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", ConfigurationName:="clocksappWS.ClocksApp_WSSoap")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface ClocksApp_WSSoap
        
        ''' <summary>
        ''' The Action string is sent as the SOAP action of the request, and it must match the
        ''' operation the service dispatches on. ReplyAction "*" lets the client accept the reply
        ''' whatever action it carries. With XmlSerializerFormat, each parameter name, spelled
        ''' exactly as here, becomes an element name in the request. Renaming t_branchpasscode or
        ''' t_zone would therefore change the wire message even though VB callers would compile
        ''' unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/create", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function create(ByVal appID As Integer, ByVal t_passcode As Integer, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As Integer, ByVal t_zone As String) As Integer
        
        ''' <summary>
        ''' The Integer array result is read from a repeated list of elements in the reply. If the
        ''' reply has no items, the array may come back empty or as Nothing, so callers should check
        ''' for both before indexing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/sasGetBranchID", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasGetBranchID(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_passcode As Integer) As Integer()
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/sasUpdateLastStaffID", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sasUpdateLastStaffID(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_elrodexID As Integer) As Integer
        
        ''' <summary>
        ''' Unlike create, this takes no branch, device, country, zone or branch passcode. Those
        ''' values cannot be changed through this operation, and t_userID identifies the record
        ''' instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/update", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function update(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_passcode As Integer, ByVal t_business As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String) As Integer
        
        ''' <summary>
        ''' The reply is read into accountV1DTO instances. XmlSerializer fills only the members that
        ''' DTO declares and skips unknown elements, so any field the service adds stays invisible
        ''' until the DTO gains a matching member.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getAccountV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getAccountV1(ByVal t_username As Integer, ByVal t_password As Integer) As accountV1DTO()
        
        ''' <summary>
        ''' This has the same two Integer parameters as doLoginBranch below, but it returns a bare
        ''' Integer. The distinct Action strings are the only thing that selects which of the two
        ''' the service runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doLogin", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doLogin(ByVal t_username As Integer, ByVal t_password As Integer) As Integer
        
        ''' <summary>
        ''' Returns a single branchDTO rather than an array, so a reply with no branch element is
        ''' likely to deserialize as Nothing rather than as an empty object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doLoginBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doLoginBranch(ByVal t_username As Integer, ByVal t_password As Integer) As branchDTO
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/checkAccount", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function checkAccount(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_code As Integer) As Integer
        
        ''' <summary>
        ''' t_branchID is an Integer array here, so one call can name several branches. The matching
        ''' update operations take a single Integer branch. The three Double wage values are
        ''' separated by t_email between the second and the third, so keep their positions in mind
        ''' when calling positionally.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/addStaffV4", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addStaffV4(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID() As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double) As Integer
        
        ''' <summary>
        ''' Compared with addStaffV4, t_staffID is inserted in second position before t_userID, and
        ''' t_branchID is a single Integer, not an array. A call copied from addStaffV4 therefore
        ''' needs every argument after appID moved along, and the array argument replaced.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/updateStaffV4", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateStaffV4(ByVal appID As Integer, ByVal t_staffID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double) As Integer
        
        ''' <summary>
        ''' V4 and V5 are separate operations with their own Actions. V5 adds t_elrodexID as the
        ''' last Integer, so a positional call copied from V4 fails to compile rather than shifting
        ''' values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/addStaffV5", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addStaffV5(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID() As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer
        
        ''' <summary>
        ''' This matches addStaffV5 except that t_branchID is a single Integer rather than an array.
        ''' Its own Action lets the service tell the single-branch form apart from the array form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/addStaffV5_oneBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addStaffV5_oneBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer
        
        ''' <summary>
        ''' Eleven positional arguments precede t_elrodexID, several of them adjacent Integers or
        ''' Doubles. Named arguments keep wage, weekend wage and holiday wage from being swapped
        ''' unnoticed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/updateStaffV5", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateStaffV5(ByVal appID As Integer, ByVal t_staffID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staff As String, ByVal t_passcode As Integer, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As Double, ByVal t_weekendWage As Double, ByVal t_email As String, ByVal t_wageHoliday As Double, ByVal t_elrodexID As Integer) As Integer
        
        ''' <summary>
        ''' Deleting a staff record requires the branch as well as the staff identifier. A caller
        ''' holding only t_staffID must first obtain the branch, for example from searchStaffV2
        ''' results.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/deleteStaff", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteStaff(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer) As Integer
        
        ''' <summary>
        ''' Unlike the add, update and delete staff operations, this search takes no appID. It is
        ''' keyed only by t_userID and t_branchID, and its result is an array of staffDTO.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/searchStaffV2", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchStaffV2(ByVal t_userID As Integer, ByVal t_branchID As Integer) As staffDTO()
        
        ''' <summary>
        ''' t_isMap is declared as Integer, not Boolean, so the service receives whatever whole
        ''' number the caller passes, not a true or false value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/addBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function addBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branch As String, ByVal t_passcode As Integer, ByVal t_isMap As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/deleteBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteBranch(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer) As Integer
        
        ''' <summary>
        ''' This returns an array of branchDTO. doLoginBranch and doCheckBranch return a single
        ''' branchDTO, so code that handles both must treat the array and single forms separately.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/searchBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchBranch(ByVal t_userID As Integer, ByVal t_branchID As Integer) As branchDTO()
        
        ''' <summary>
        ''' Shares whosWorkingDTO as its result type with getTimesHomepageV1 and getLate.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getTimesHomepage", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getTimesHomepage(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As whosWorkingDTO()
        
        ''' <summary>
        ''' The parameter list and return type are identical to getTimesHomepage. Only the Action
        ''' differs, so switching between the two needs no change at the call site beyond the method
        ''' name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getTimesHomepageV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getTimesHomepageV1(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As whosWorkingDTO()
        
        ''' <summary>
        ''' This has the same four parameters as the homepage queries, in the same order, so a
        ''' caller can reuse one argument set for all three. t_zone travels as a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getLate", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getLate(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As whosWorkingDTO()
        
        ''' <summary>
        ''' The start is split into separate day, month, year, hour and minute Integers, while the
        ''' finish carries only an hour and a minute. For example, a 9:30 to 17:00 shift is sent as
        ''' t_hour_start 9, t_minute_start 30, t_hour_finish 17, t_minute_finish 0. t_zone is passed
        ''' through as text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/createRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function createRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_day_start As Integer, ByVal t_month_start As Integer, ByVal t_year_start As Integer, ByVal t_hour_start As Integer, ByVal t_minute_start As Integer, ByVal t_hour_finish As Integer, ByVal t_minute_finish As Integer, ByVal t_zone As String) As Integer
        
        ''' <summary>
        ''' Only the roster identifier names the row to delete, together with appID and t_userID. No
        ''' branch or staff value is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/deleteRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer) As Integer
        
        ''' <summary>
        ''' After the same start and finish fields as createRoster, two extra Integers, t_both and
        ''' storeOrHR, come before t_zone. Positional calls built from createRoster arguments would
        ''' put the zone string in the wrong place.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/updateTimes", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function updateTimes(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal t_day_start As Integer, ByVal t_month_start As Integer, ByVal t_year_start As Integer, ByVal t_hour_start As Integer, ByVal t_minute_start As Integer, ByVal t_hour_finish As Integer, ByVal t_minute_finish As Integer, ByVal t_both As Integer, ByVal storeOrHR As Integer, ByVal t_zone As String) As Integer
        
        ''' <summary>
        ''' The range is six Integers: day, month and year for the start, then the same three for
        ''' the end. Swapping a from value with its to counterpart still compiles, because all six
        ''' share the same type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/searchTimesV2", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function searchTimesV2(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String) As timesDTO()
        
        ''' <summary>
        ''' This takes only the roster and staff identifiers besides appID and t_userID. No times
        ''' are sent, so the shift's times are not part of this request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doUpdateRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doUpdateRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal t_staffID As Integer) As Integer
        
        ''' <summary>
        ''' Takes one start date as three Integers plus a days count, not a from and to range.
        ''' t_branchID comes last, after t_zone, unlike most operations where the branch follows
        ''' t_userID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doCopyPasteV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCopyPasteV1(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal days As Integer, ByVal t_zone As String, ByVal t_branchID As Integer) As Integer
        
        ''' <summary>
        ''' Returns a single timesPicturesDTO for one times record, identified by t_timesID, rather
        ''' than an array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getPicturesForTimes", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getPicturesForTimes(ByVal t_userID As Integer, ByVal t_timesID As Integer) As timesPicturesDTO
        
        ''' <summary>
        ''' doExportToEmail, doExport, doEmailRoster, doPrintRoster, doCustomExport and
        ''' doStandardExport share these eleven parameters in the same order. Of these,
        ''' doExportToEmail and doEmailRoster return Integer, while the other four return String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doExportToEmail", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doExportToEmail(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
        
        ''' <summary>
        ''' This has the same arguments as doExportToEmail but returns a String. Callers must not
        ''' treat the two results as interchangeable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doExport", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doEmailRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRoster(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As Integer
        
        ''' <summary>
        ''' Extends the doEmailRoster parameter list with a trailing t_include Integer. The V1 and
        ''' V2 forms below append further parameters after it, each under its own Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doEmailRosterStaff", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaff(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer) As Integer
        
        ''' <summary>
        ''' This is doEmailRosterStaff plus a trailing t_staffID. Because the extra value is
        ''' appended at the end, a positional call written for doEmailRosterStaff only needs one
        ''' more argument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doEmailRosterStaffV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV1(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer, ByVal t_staffID As Integer) As Integer
        
        ''' <summary>
        ''' This is doEmailRosterStaffV1 plus a trailing t_note String, which is the only String
        ''' added at the end of the chain.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doEmailRosterStaffV2", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doEmailRosterStaffV2(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As Integer, ByVal t_staffID As Integer, ByVal t_note As String) As Integer
        
        ''' <summary>
        ''' Takes neither appID nor t_userID. It sends only the staff identifier and two text
        ''' values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doNotifyStaffRosterChange", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doNotifyStaffRosterChange(ByVal t_staffID As Integer, ByVal t_name As String, ByVal businessName As String) As Integer
        
        ''' <summary>
        ''' This uses the same eleven-parameter list as the export family and returns a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doPrintRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doPrintRoster(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doCustomExport", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCustomExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doStandardExport", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doStandardExport(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_day_from As Integer, ByVal t_month_from As Integer, ByVal t_year_from As Integer, ByVal t_day_to As Integer, ByVal t_month_to As Integer, ByVal t_year_to As Integer, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String) As String
        
        ''' <summary>
        ''' orientation and duration are plain Integers, and t_hoOrBranch is another Integer placed
        ''' after the zone. The contract gives these values no named range, so whatever the caller
        ''' passes is sent unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doAdjustRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doAdjustRoster(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_rosterID As Integer, ByVal orientation As Integer, ByVal duration As Integer, ByVal t_zone As String, ByVal t_hoOrBranch As Integer) As Integer
        
        ''' <summary>
        ''' The first parameter is t_secret rather than appID, and isHead is an Integer. This is one
        ''' of the few operations whose leading Integer is not named appID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/deleteTimes", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function deleteTimes(ByVal t_secret As Integer, ByVal t_userID As Integer, ByVal t_timesID As Integer, ByVal isHead As Integer) As Integer
        
        ''' <summary>
        ''' downloadRosterStaff returns the same downloadRosterDTO array, but it drops t_secret and
        ''' adds t_staffID, so the two are not drop-in replacements for each other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/downloadRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function downloadRoster(ByVal t_secret As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_zone As String) As downloadRosterDTO()
        
        ''' <summary>
        ''' Takes no branch identifier, only appID, t_userID and t_zone. The result element type is
        ''' whoDidNotShowUp, whose name differs from the DTO naming used elsewhere.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getDidNotShowUp", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getDidNotShowUp(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_zone As String) As whoDidNotShowUp()
        
        ''' <summary>
        ''' One day is given as separate day, month and year Integers, narrowed by branch and staff.
        ''' The result is an array of gpsDTO.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getMapPoints", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getMapPoints(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal t_zone As String) As gpsDTO()
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/requestHelp", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function requestHelp(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_mobile As String) As Integer
        
        ''' <summary>
        ''' Returns a single String rather than a DTO, so any structure inside it is left to the
        ''' caller to parse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getMessages", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getMessages(ByVal appID As Integer, ByVal t_userID As Integer) As String
        
        ''' <summary>
        ''' Takes no arguments and returns a Double. getNewVersion below has the same shape under a
        ''' different Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getNewVersionHR", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getNewVersionHR() As Double
        
        ''' <summary>
        ''' The short parameter names t_n, t_c, t_em, t_ey and t_cv are also the XML element names
        ''' on the wire. They must stay spelled exactly as they are.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/saveSession", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function saveSession(ByVal t_userID As Integer, ByVal t_branchCount As Integer, ByVal t_n As String, ByVal t_c As String, ByVal t_em As String, ByVal t_ey As String, ByVal t_cv As String, ByVal t_am As Double) As Integer
        
        ''' <summary>
        ''' Unlike createRoster, this takes no branch and no zone. The from and to times are each
        ''' split into an hour Integer and a quarter Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/manuallyAdd", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function manuallyAdd(ByVal appID As Integer, ByVal t_userID As Integer, ByVal t_staffID As Integer, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer, ByVal t_fromHour As Integer, ByVal t_fromQuarter As Integer, ByVal t_toHour As Integer, ByVal t_toQuarter As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getNewVersion", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getNewVersion() As Double
        
        ''' <summary>
        ''' appID and t_appid are two separate parameters. Also, VB ignores case but XML element
        ''' names do not, so recasing t_branchid to t_branchID would change the request element
        ''' without any compile error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doCheckBranch", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCheckBranch(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_passcode As Integer, ByVal t_branchid As Integer, ByVal t_device As String, ByVal t_country As String) As branchDTO
        
        ''' <summary>
        ''' t_long and t_lat are Decimal, so they are serialized as xs:decimal text without binary
        ''' floating-point rounding. t_pic is sent as a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doClockInV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockInV1(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_branchid As Integer, ByVal t_staffid As Integer, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As Decimal, ByVal t_lat As Decimal) As String
        
        ''' <summary>
        ''' The parameters are identical to doClockInV1, but this returns an Integer where clock-in
        ''' returns a String. Code shared between the two must handle the results separately.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doClockOutV1", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doClockOutV1(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_branchid As Integer, ByVal t_staffid As Integer, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As Decimal, ByVal t_lat As Decimal) As Integer
        
        ''' <summary>
        ''' The only input is t_appid, with no appID, staff or date. The result is a Double.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doGetHours", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetHours(ByVal t_appid As Integer) As Double
        
        ''' <summary>
        ''' Mirrors doCheckBranch's parameter layout, with a staff passcode in place of the branch
        ''' identifier, but returns a single myStaffDTO.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doCheckStaff", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doCheckStaff(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_passcode As Integer, ByVal t_staffpasscode As Integer, ByVal t_device As String, ByVal t_country As String) As myStaffDTO
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/doGetRoster", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function doGetRoster(ByVal appID As Integer, ByVal t_appid As Integer, ByVal t_staffid As Integer) As myRosterDTO()
        
        ''' <summary>
        ''' This is the staff-scoped counterpart of downloadRoster: same result type, with t_staffID
        ''' added and no t_secret.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/downloadRosterStaff", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function downloadRosterStaff(ByVal t_userID As Integer, ByVal t_branchID As Integer, ByVal t_staffID As Integer, ByVal t_zone As String) As downloadRosterDTO()
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/getRosterByHour", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function getRosterByHour(ByVal t_userID As Integer, ByVal t_code As Integer) As chartRosterDTO()
        
        ''' <summary>
        ''' Here the parameter is t_appID with a capital ID. It is a different element name from the
        ''' t_appid used by the clock and check operations, so the two spellings are not
        ''' interchangeable in the XML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/sendRosterInvitation", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function sendRosterInvitation(ByVal t_appID As Integer, ByVal t_branchCode As Integer, ByVal t_staffCode As Integer, ByVal t_email As String, ByVal t_name As String, ByVal t_store As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/welcomeEmail", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function welcomeEmail(ByVal t_appID As Integer, ByVal t_email As String, ByVal t_name As String) As Integer
        
        ''' <summary>
        ''' allStaff and allBranches are serialized as two independent Integer arrays. Nothing in
        ''' the contract ties their lengths or positions to each other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://elrodex.com.au/ElrodexAWS/ClocksApp/pushBulk", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function pushBulk(ByVal t_content As String, ByVal allStaff() As Integer, ByVal allBranches() As Integer, ByVal t_store As String) As Integer
        
    End Interface
    
End Namespace
