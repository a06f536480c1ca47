' Holds the SOAP message shapes for a set of service calls. Each class whose name ends in Request1
' carries the parts a call puts into the message body, and the Response1 class with the same
' prefix receives the one part that call's reply carries. Every class is declared unwrapped, so
' its public fields become direct children of the SOAP body in the sequence set by their
' MessageBodyMember Order values. Request parts sit in no namespace, while each response part is
' qualified with the service namespace, so renaming a field or changing its namespace changes what
' the other side must send or accept. Request values, including days, months, years, hours and
' IDs, are all strings that nothing here parses or checks, and each class with fields has a full
' constructor that copies its arguments into the fields of the same names.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace clocksappWS
    
    ''' <summary>
    ''' Body of the doEmailRosterStaffV2 call: fourteen string parts sent unwrapped at Order 0 to
    ''' 13. Its first eleven parts match doPrintRosterRequest1, doCustomExportRequest1 and
    ''' doStandardExportRequest1 in name and order, and t_include, t_staffID and t_note follow at 11
    ''' to 13. DebuggerStepThrough, present on every class here, makes the debugger step over these
    ''' members instead of stopping inside them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffV2Request1
        
        ''' <summary>
        ''' Namespace "" leaves the element unqualified, unlike every response part, so the receiver
        ''' has to accept a t_userID element in no namespace as the first child of the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchID As String
        
        ''' <summary>
        ''' The start of the range travels as three separate strings at Order 2 to 4, and the end as
        ''' three more at Order 5 to 7. Nothing here combines or validates them, so a day of "31"
        ''' paired with a month of "2" is sent exactly as given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' The address is a plain string that is passed through unchecked; an empty or malformed
        ''' value reaches the service unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public t_store As String
        
        ''' <summary>
        ''' t_include is a string rather than a Boolean, so whatever text the caller sets is what
        ''' the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=11)>  _
        Public t_include As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=12)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=13)>  _
        Public t_note As String
        
        ''' <summary>
        ''' Used when the message is built field by field. Every field starts as Nothing and stays
        ''' Nothing unless assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order follows the Order values 0 to 13. Each parameter has the same name as a
        ''' field and shadows it, so the Me. qualifier is what makes each line write the field
        ''' rather than assign the parameter to itself.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_day_from As String, ByVal t_month_from As String, ByVal t_year_from As String, ByVal t_day_to As String, ByVal t_month_to As String, ByVal t_year_to As String, ByVal t_zone As String, ByVal t_email As String, ByVal t_store As String, ByVal t_include As String, ByVal t_staffID As String, ByVal t_note As String)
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
            Me.t_note = t_note
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doEmailRosterStaffV2: one Integer part. If the reply carries no element with this
    ''' name in the service namespace, the field keeps its default of 0, which cannot be told apart
    ''' from a real 0 sent by the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doEmailRosterStaffV2Response1
        
        ''' <summary>
        ''' The brackets let the VB keyword int be used as a field name. Because no element name is
        ''' given, the element on the wire is also named int.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me.int selects the field, while the bracketed [int] names the parameter that shadows it.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.int = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of doNotifyStaffRosterChange: three string parts at Order 0 to 2. businessName has no
    ''' t_ prefix, and the element goes on the wire under exactly that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doNotifyStaffRosterChangeRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_name As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public businessName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the three arguments into the same-named fields, in the order they appear in the
        ''' body.
        ''' </summary>
        Public Sub New(ByVal t_staffID As String, ByVal t_name As String, ByVal businessName As String)
            MyBase.New
            Me.t_staffID = t_staffID
            Me.t_name = t_name
            Me.businessName = businessName
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doNotifyStaffRosterChange: one Integer part in the service namespace, left at 0
    ''' when the reply lacks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doNotifyStaffRosterChangeResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Body of doPrintRoster: eleven string parts at Order 0 to 10, the same set and sequence as
    ''' the first eleven parts of doEmailRosterStaffV2Request1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doPrintRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_year_to As String
        
        ''' <summary>
        ''' t_zone travels as a string like every other part, and nothing here converts or checks
        ''' it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills all eleven fields in Order sequence; the parameterless constructor above leaves
        ''' them as Nothing instead.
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
    ''' Reply to doPrintRoster: one String part in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doPrintRosterResponse1
        
        ''' <summary>
        ''' IsNullable:=true makes a Nothing value go out as an element marked xsi:nil instead of
        ''' being left out. On reading, a nil element gives Nothing rather than an empty string, so
        ''' callers should test for Nothing before using the text. The XmlElement attribute applies
        ''' only when XmlSerializer handles the contract.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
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
    ''' Body of doCustomExport: the same eleven string parts, names and Order values as
    ''' doPrintRosterRequest1, so a change to one contract's layout does not carry over to the
    ''' other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCustomExportRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies each argument into its field; as in the other constructors, Me. is required
        ''' because the parameters shadow the fields.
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
    ''' Reply to doCustomExport: one nullable String part in the service namespace. Like
    ''' doPrintRosterResponse1, it yields Nothing for a nil element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCustomExportResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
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
    ''' Body of doStandardExport: the same eleven string parts and Order values as
    ''' doPrintRosterRequest1 and doCustomExportRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStandardExportRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_year_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_year_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public t_store As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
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
    ''' Reply to doStandardExport: one nullable String part in the service namespace. A nil element
    ''' reads back as Nothing and an empty element as an empty string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doStandardExportResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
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
    ''' Body of doAdjustRoster: seven string parts. appID comes first at Order 0, whereas the roster
    ''' and export requests above start with t_userID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAdjustRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_rosterID As String
        
        ''' <summary>
        ''' orientation and duration are strings, so no numeric or range check happens before
        ''' sending; a value such as "abc" goes out unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public orientation As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public duration As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_hoOrBranch As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies all seven arguments, with appID first to match its Order of 0.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String, ByVal orientation As String, ByVal duration As String, ByVal t_zone As String, ByVal t_hoOrBranch As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_rosterID = t_rosterID
            Me.orientation = orientation
            Me.duration = duration
            Me.t_zone = t_zone
            Me.t_hoOrBranch = t_hoOrBranch
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to doAdjustRoster: one Integer part, left at 0 when the reply lacks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doAdjustRosterResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Body of deleteTimes: four string parts, with t_secret at Order 0 and t_userID, t_timesID and
    ''' isHead after it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteTimesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_secret As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_timesID As String
        
        ''' <summary>
        ''' isHead is a string rather than a Boolean, so "true", "1" or any other text is sent
        ''' exactly as set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public isHead As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_secret As String, ByVal t_userID As String, ByVal t_timesID As String, ByVal isHead As String)
            MyBase.New
            Me.t_secret = t_secret
            Me.t_userID = t_userID
            Me.t_timesID = t_timesID
            Me.isHead = isHead
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to deleteTimes: one Integer part in the service namespace, defaulting to 0 when
    ''' absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteTimesResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Body of downloadRoster: four string parts, with t_secret at Order 0 followed by t_userID,
    ''' t_branchID and t_zone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class downloadRosterRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_secret As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_secret As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_zone As String)
            MyBase.New
            Me.t_secret = t_secret
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to downloadRoster: one array of downloadRosterDTO items carried as a single body part.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class downloadRosterResponse1
        
        ''' <summary>
        ''' With XmlArray and IsNullable:=true, a Nothing array is written as a nil element and an
        ''' empty array as an element with no children. A nil element reads back as Nothing, so
        ''' callers must check for Nothing before looping over the items.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfDownloadRosterDTO() As downloadRosterDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfDownloadRosterDTO() As downloadRosterDTO)
            MyBase.New
            Me.ArrayOfDownloadRosterDTO = ArrayOfDownloadRosterDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of getDidNotShowUp: three string parts, appID, t_userID and t_zone, at Order 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getDidNotShowUpRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getDidNotShowUpResponse1
        
        ''' <summary>
        ''' Reply to getDidNotShowUp: an array of whoDidNotShowUp items that reads back as Nothing
        ''' when the reply marks the element nil, and as an empty array when it has no children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhoDidNotShowUp() As whoDidNotShowUp
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfWhoDidNotShowUp() As whoDidNotShowUp)
            MyBase.New
            Me.ArrayOfWhoDidNotShowUp = ArrayOfWhoDidNotShowUp
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of getMapPoints: eight string parts. A single day is sent as t_day, t_month and t_year
    ''' at Order 4 to 6, between t_staffID and t_zone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMapPointsRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_day As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_month As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_year As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the eight arguments into their fields in Order sequence.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staffID = t_staffID
            Me.t_day = t_day
            Me.t_month = t_month
            Me.t_year = t_year
            Me.t_zone = t_zone
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to getMapPoints: one array of gpsDTO items carried as a single body part.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMapPointsResponse1
        
        ''' <summary>
        ''' A nil element gives Nothing here rather than an empty array, so code reading
        ''' ArrayOfGpsDTO must handle both cases.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfGpsDTO() As gpsDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfGpsDTO() As gpsDTO)
            MyBase.New
            Me.ArrayOfGpsDTO = ArrayOfGpsDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of requestHelp: three string parts, appID, t_userID and t_mobile. t_mobile is passed
    ''' through without any format check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class requestHelpRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_mobile As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_mobile As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_mobile = t_mobile
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to requestHelp: one Integer part, left at 0 when the reply lacks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class requestHelpResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Body of getMessages: two string parts, appID at Order 0 and t_userID at Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMessagesRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to getMessages: one nullable String part in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getMessagesResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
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
    ''' Has no body members, so the call sends an empty SOAP body. Only the parameterless
    ''' constructor exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getNewVersionHRRequest1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getNewVersionHRResponse1
        
        ''' <summary>
        ''' Held as Double, so the texts "2.10" and "2.1" both read as 2.1 and compare equal. An
        ''' absent element leaves 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [double] As Double
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.double = [double]
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of saveSession: eight string parts. t_userID and t_branchCount come first, followed by
    ''' t_n, t_c, t_em, t_ey, t_cv and t_am at Order 2 to 7, whose sequence must match what the
    ''' receiver expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class saveSessionRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' t_branchCount is a string, so a count travels as text, for example "3", and is never
        ''' checked as a number here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchCount As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_n As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_c As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_em As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_ey As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_cv As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_am As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies each of the eight arguments into the same-named field, in Order sequence.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchCount As String, ByVal t_n As String, ByVal t_c As String, ByVal t_em As String, ByVal t_ey As String, ByVal t_cv As String, ByVal t_am As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchCount = t_branchCount
            Me.t_n = t_n
            Me.t_c = t_c
            Me.t_em = t_em
            Me.t_ey = t_ey
            Me.t_cv = t_cv
            Me.t_am = t_am
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to saveSession: one Integer part, defaulting to 0 when the reply lacks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class saveSessionResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Body of manuallyAdd: ten string parts. A day goes at Order 3 to 5, then a from time and a to
    ''' time, each split into an hour string and a quarter string at Order 6 to 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class manuallyAddRequest1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_day As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_month As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_year As String
        
        ''' <summary>
        ''' Nothing here checks that the to time falls after the from time, or that the hour and
        ''' quarter strings are in range.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_fromHour As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_fromQuarter As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_toHour As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_toQuarter As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies all ten arguments in Order sequence, with appID first.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_staffID As String, ByVal t_day As String, ByVal t_month As String, ByVal t_year As String, ByVal t_fromHour As String, ByVal t_fromQuarter As String, ByVal t_toHour As String, ByVal t_toQuarter As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_staffID = t_staffID
            Me.t_day = t_day
            Me.t_month = t_month
            Me.t_year = t_year
            Me.t_fromHour = t_fromHour
            Me.t_fromQuarter = t_fromQuarter
            Me.t_toHour = t_toHour
            Me.t_toQuarter = t_toQuarter
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to manuallyAdd: one Integer part in the service namespace, left at 0 when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class manuallyAddResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has no body members, so the call sends an empty body, the same as getNewVersionHRRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getNewVersionRequest1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to getNewVersion: one Double part, which keeps its default of 0 when the reply lacks
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getNewVersionResponse1
        
        ''' <summary>
        ''' The brackets let the keyword double serve as the field name, and the element on the wire
        ''' is named double in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://elrodex.com.au/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [double] As Double
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me.double writes the field; the bracketed parameter of the same name shadows it within
        ''' this constructor.
        ''' </summary>
        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.double = [double]
        End Sub
    End Class
End Namespace
