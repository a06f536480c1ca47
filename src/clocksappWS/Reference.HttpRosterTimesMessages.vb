' Defines the SOAP message shapes a client uses to call a clocks and rosters service. Each request
' class carries the call's inputs as separate body parts, and each matching response class carries
' the one value sent back. Every class is a plain holder with public fields and two constructors:
' the message runtime builds an instance through the parameterless one and then assigns fields as
' it reads a message, while the other lets a caller set every field in one step. Because no class
' is wrapped, each field becomes its own element directly under the SOAP body, written in
' ascending Order. Request parts sit in the empty namespace and response parts in the service's
' own namespace, and a message only matches the service while both agree.
Namespace clocksappWS
    
    ''' <summary>
    ''' Reply whose body is one array of whosWorkingDTO. IsWrapped false puts that array element
    ''' straight under the body, with no extra element named after the operation around it.
    ''' DebuggerStepThrough makes the debugger step over the members of this class instead of
    ''' stopping inside them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getTimesHomepageV1Response1
        
        ''' <summary>
        ''' With IsNullable true, a Nothing array is written as a nil element instead of being left
        ''' out. A nil element read back gives Nothing, and an empty element gives a zero-length
        ''' array, so readers must test for Nothing as well as for a length of zero.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhosWorkingDTO() As whosWorkingDTO
        
        ''' <summary>
        ''' The serializer needs this constructor to create the object before it fills the field;
        ''' until then the array is Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference it is given, so later changes made through the caller's array
        ''' show up in this message; Nothing is accepted and goes out as nil.
        ''' </summary>
        Public Sub New(ByVal ArrayOfWhosWorkingDTO() As whosWorkingDTO)
            MyBase.New
            Me.ArrayOfWhosWorkingDTO = ArrayOfWhosWorkingDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Request with four String parts, all in the empty namespace, so their elements are written
    ''' without a namespace. Order 0 to 3 fixes the element order as appID, t_userID, t_zone,
    ''' t_branchID; changing an Order value changes the message the service receives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getLateRequest1
        
        ''' <summary>
        ''' appID is present in seven of the thirteen request classes here; the export, email and
        ''' picture requests have no such part.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments come in the same sequence as the Order values, so New getLateRequest1(a, u, z,
        ''' b) sends a, u, z, b in that order. No argument is checked or trimmed before it is
        ''' stored.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as getTimesHomepageV1Response1: one nullable whosWorkingDTO array in the service
    ''' namespace, so both replies can be read by the same code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getLateResponse1
        
        ''' <summary>
        ''' Nothing and zero-length are different results here, as explained for the array in
        ''' getTimesHomepageV1Response1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhosWorkingDTO() As whosWorkingDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's array reference rather than making a copy.
        ''' </summary>
        Public Sub New(ByVal ArrayOfWhosWorkingDTO() As whosWorkingDTO)
            MyBase.New
            Me.ArrayOfWhosWorkingDTO = ArrayOfWhosWorkingDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Twelve String parts describing one new roster entry. The start is split into day, month,
    ''' year, hour and minute, while the finish has only hour and minute, so this message carries no
    ''' separate finish date. Nothing here parses or range-checks the parts; a month of "13" or an
    ''' hour of "ab" is sent unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class createRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_staffID As String
        
        ''' <summary>
        ''' Date and time parts are Strings, not numbers, so a caller holding Integer or Date values
        ''' must format each part itself before building the message.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_day_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_month_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_year_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_hour_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_minute_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_hour_finish As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_minute_finish As String
        
        ''' <summary>
        ''' t_zone is the last part at Order 11; in other requests it sits at different positions,
        ''' so its place cannot be assumed from one class to another.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order equals field Order 0 through 11. Because every parameter is a String,
        ''' swapping two arguments, such as t_hour_start and t_minute_start, still compiles and
        ''' silently sends each value under the other element name.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staffID = t_staffID
            Me.t_day_start = t_day_start
            Me.t_month_start = t_month_start
            Me.t_year_start = t_year_start
            Me.t_hour_start = t_hour_start
            Me.t_minute_start = t_minute_start
            Me.t_hour_finish = t_hour_finish
            Me.t_minute_finish = t_minute_finish
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply holding one Integer in the service namespace. The brackets around int are optional, as
    ''' its unbracketed use in the constructor shows, and the element name on the wire is int.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class createRosterResponse1
        
        ''' <summary>
        ''' Integer is a value type, so unlike the array replies this field can never be Nothing; an
        ''' instance made with the parameterless constructor holds 0 until the field is assigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the value into the field; there is no range check, so any Integer, including
        ''' negative ones, is kept as given.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Names one roster entry by t_rosterID, along with appID and t_userID. t_userID is present in
    ''' every request class in this namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' The identifier travels as a String, so no numeric check is done before it is sent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_rosterID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow Order 0, 1, 2.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_rosterID = t_rosterID
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply of the same shape as createRosterResponse1; it holds 0 when built with the
    ''' parameterless constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteRosterResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the Integer as given.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Thirteen String parts. Compared with createRosterRequest1 it names an existing entry by
    ''' t_rosterID instead of t_branchID and t_staffID, and adds t_both and storeOrHR after the
    ''' finish minute, so t_zone moves from Order 11 there to Order 12 here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateTimesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_rosterID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_day_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_month_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_year_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_hour_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_minute_start As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_hour_finish As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_minute_finish As String
        
        ''' <summary>
        ''' t_both and storeOrHR are plain Strings at Order 10 and 11; this class sends whatever
        ''' text they hold, without checking it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_both As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public storeOrHR As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen String arguments in Order sequence. t_both is the eleventh and storeOrHR the
        ''' twelfth, so swapping them compiles but sends each value under the other name.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_day_start As String, ByVal t_month_start As String, ByVal t_year_start As String, ByVal t_hour_start As String, ByVal t_minute_start As String, ByVal t_hour_finish As String, ByVal t_minute_finish As String, ByVal t_both As String, ByVal storeOrHR As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_rosterID = t_rosterID
            Me.t_day_start = t_day_start
            Me.t_month_start = t_month_start
            Me.t_year_start = t_year_start
            Me.t_hour_start = t_hour_start
            Me.t_minute_start = t_minute_start
            Me.t_hour_finish = t_hour_finish
            Me.t_minute_finish = t_minute_finish
            Me.t_both = t_both
            Me.storeOrHR = storeOrHR
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply; same layout as the other Integer replies here, with 0 as the value after the
    ''' parameterless constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateTimesResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Range query: the from and to dates are each split into day, month and year Strings, with
    ''' t_branchID at Order 2 and t_zone last at Order 9. Nothing here checks that the parts form
    ''' real dates or that from comes before to.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchTimesV2Request1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        ''' <summary>
        ''' The from parts take Order 3 to 5 and the to parts Order 6 to 8, always in day, month,
        ''' year sequence.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Ten String arguments in Order sequence; the from triple comes before the to triple, and
        ''' mixing them up compiles without error.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply carrying a nullable array of timesDTO. The other two array replies here carry
    ''' whosWorkingDTO arrays instead.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchTimesV2Response1
        
        ''' <summary>
        ''' As with the other array replies, a nil element reads back as Nothing and an empty
        ''' element as a zero-length array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfTimesDTO() As timesDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's array reference; Nothing is allowed.
        ''' </summary>
        Public Sub New(ByVal ArrayOfTimesDTO() As timesDTO)
            MyBase.New
            Me.ArrayOfTimesDTO = ArrayOfTimesDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Four parts that pair t_rosterID with t_staffID, alongside appID and t_userID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_rosterID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_staffID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow Order 0 to 3; t_rosterID and t_staffID are both Strings, so a swap
        ''' still compiles.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal t_staffID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_rosterID = t_rosterID
            Me.t_staffID = t_staffID
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply of the usual shape in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateRosterResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' One date as day, month and year Strings plus a days part. t_branchID is last here at Order
    ''' 7, but it is at Order 2 in searchTimesV2Request1 and Order 3 in getLateRequest1, so field
    ''' order cannot be copied from one class to another.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCopyPasteV1Request1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year As String
        
        ''' <summary>
        ''' days travels as text; a numeric count must be turned into a String first, and nothing
        ''' here checks that it is numeric or positive.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public days As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eight String arguments in Order sequence, with t_zone seventh and t_branchID eighth.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal days As String, ByVal t_zone As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_day = t_day
            Me.t_month = t_month
            Me.t_year = t_year
            Me.days = days
            Me.t_zone = t_zone
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply; 0 after the parameterless constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCopyPasteV1Response1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Only two parts and no appID, so t_userID takes Order 0 and t_timesID Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getPicturesForTimesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_timesID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both Strings as given, in Order sequence.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_timesID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_timesID = t_timesID
        End Sub
    End Class
    
    ''' <summary>
    ''' The only reply here whose body is a single object rather than an array, an Integer or a
    ''' String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getPicturesForTimesResponse1
        
        ''' <summary>
        ''' XmlElementAttribute with IsNullable true writes a Nothing value as a nil element. A nil
        ''' reply reads back as Nothing, so callers must check for Nothing before using its members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public timesPicturesDTO As timesPicturesDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's object reference; Nothing is allowed.
        ''' </summary>
        Public Sub New(ByVal timesPicturesDTO As timesPicturesDTO)
            MyBase.New
            Me.timesPicturesDTO = timesPicturesDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Eleven parts: a date range laid out as in searchTimesV2Request1, plus t_zone, t_email and
    ''' t_store, and no appID. doExportRequest1 and doEmailRosterRequest1 have the same eleven
    ''' fields in the same Order, so one set of values fits all three constructors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doExportToEmailRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' t_email is a plain String; nothing here checks its format before it is sent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eleven String arguments in Order sequence, starting with t_userID at Order 0 because
        ''' this request has no appID.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
            Me.t_email = t_email
            Me.t_store = t_store
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply, unlike doExportResponse1, which returns a String for the same request layout.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doExportToEmailResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven parts and Order as doExportToEmailRequest1; only the reply type differs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doExportRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument sequence matches doExportToEmailRequest1 exactly, so the same call arguments
        ''' can be reused between the two.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
            Me.t_email = t_email
            Me.t_store = t_store
        End Sub
    End Class
    
    ''' <summary>
    ''' String reply. The field must be written [string] because String is a Visual Basic keyword;
    ''' the brackets do not appear in the element name, which is string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doExportResponse1
        
        ''' <summary>
        ''' With IsNullable true, a Nothing value is written as nil and a nil element reads back as
        ''' Nothing, which is different from an empty string; callers should test for both.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter also needs brackets for the same keyword reason.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven parts and Order as doExportToEmailRequest1, sent in its own message type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eleven String arguments in the same sequence as the other two export-style requests.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
            Me.t_email = t_email
            Me.t_store = t_store
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply; 0 after the parameterless constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' The eleven-part export layout with t_include added at Order 11; all earlier Order values
    ''' stay the same.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_store As String
        
        ''' <summary>
        ''' t_include is a String sent as given; this class does not check its contents.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_include As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve String arguments; the first eleven match doEmailRosterRequest1 one for one, and
        ''' t_include comes last.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
            Me.t_email = t_email
            Me.t_store = t_store
            Me.t_include = t_include
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply of the same shape as the other Integer replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds t_staffID at Order 12 after t_include, so its first twelve parts are identical in name
    ''' and Order to doEmailRosterStaffRequest1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffV1Request1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_store As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_include As String
        
        ''' <summary>
        ''' t_staffID comes last so that every earlier part keeps the Order it has in
        ''' doEmailRosterStaffRequest1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public t_staffID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen String arguments in Order sequence, with t_staffID as the final argument.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_day_from = t_day_from
            Me.t_month_from = t_month_from
            Me.t_year_from = t_year_from
            Me.t_day_to = t_day_to
            Me.t_month_to = t_month_to
            Me.t_year_to = t_year_to
            Me.t_zone = t_zone
            Me.t_email = t_email
            Me.t_store = t_store
            Me.t_include = t_include
            Me.t_staffID = t_staffID
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply for the staff email request with t_staffID; it holds 0 when built with the
    ''' parameterless constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffV1Response1
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the Integer as given, with no range check.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
End Namespace
