' Defines SOAP message contracts for a set of remote operations, with one request class and one
' response class for each operation, paired by name. A caller fills a request through its full
' constructor, or through the empty constructor followed by setting the public fields. The channel
' then writes each body member as its own element, in the sequence its Order value gives. Request
' members are written without a namespace, while every response member sits in the service
' namespace, so the two directions qualify their elements differently. No type keeps shared state
' or logic beyond plain field assignment, and every input, dates and IDs included, travels as an
' unchecked string or integer.
Imports System.CodeDom.Compiler
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Xml.Serialization

Namespace clocksappWS
    
    ''' <summary>
    ''' IsWrapped is false, so the two fields below become sibling elements directly under the SOAP
    ''' body rather than children of one wrapper element. Each element is named after its field, so
    ''' renaming a field renames its element on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class getPicturesForTimesRequest
        
        ''' <summary>
        ''' Order 0 puts this element first in the body. The empty Namespace leaves it unqualified,
        ''' so a receiver has to expect a t_userID element with no namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' Order 1 places this element after the user ID. Swapping the two Order values would swap
        ''' the element sequence that every receiver sees.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_timesID As String
        
        ''' <summary>
        ''' Leaves both fields Nothing so they can be assigned one at a time. Nothing here checks
        ''' that either field is filled before the message is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies both arguments into the fields of the same names. Inside this constructor the
        ''' bare name means the parameter, so the Me qualifier is what selects the field. Dropping
        ''' Me would assign each parameter to itself and leave the field Nothing.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_timesID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_timesID = t_timesID
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for the pictures call. It has a single body member holding a timesPicturesDTO,
    ''' which is read straight out of the SOAP body because the message is unwrapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class getPicturesForTimesResponse
        
        ''' <summary>
        ''' Unlike the request members, this element is qualified with the service namespace, and
        ''' WCF matches body members by both name and namespace. When XmlSerializer handles the
        ''' body, IsNullable writes a Nothing value as an element marked xsi:nil instead of leaving
        ''' the element out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public timesPicturesDTO As timesPicturesDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter shares its name with both the field and its type. Me.timesPicturesDTO is
        ''' the field, and the bare name on the right is the argument.
        ''' </summary>
        Public Sub New(ByVal timesPicturesDTO As timesPicturesDTO)
            MyBase.New
            Me.timesPicturesDTO = timesPicturesDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Eleven body members describe the request: user, branch, a range split into separate day,
    ''' month and year strings for each end, a zone, an address and a store value. The same eleven
    ''' names and orders recur in the doExport, doEmailRoster, doPrintRoster, doCustomExport and
    ''' doStandardExport requests, so one set of caller values fits any of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doExportToEmailRequest
        
        ''' <summary>
        ''' Order 0. Like every request member in this namespace block, the element is unqualified
        ''' because Namespace is empty.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' Order 1. The branch ID is a plain string, so an empty string and Nothing are both
        ''' accepted here and passed along.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_branchID As String
        
        ''' <summary>
        ''' The start of the range travels as three strings rather than one date value, so any text
        ''' is accepted. For example, a day of 31 with a month of 2 passes through this type
        ''' unchanged, and only the receiver can reject it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_day_from As String
        
        ''' <summary>
        ''' Order 3. The month is text too, so "3" and "03" are different values on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public t_month_from As String
        
        ''' <summary>
        ''' Order 4 completes the start of the range, after day and month.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public t_year_from As String
        
        ''' <summary>
        ''' The end of the range mirrors the start at Orders 5 to 7. Nothing here ensures that the
        ''' end falls on or after the start.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_day_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_month_to As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public t_year_to As String
        
        ''' <summary>
        ''' Order 8. The zone is a free string, and this type enforces no format on it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' Order 9. The address is not checked here, so an empty or malformed value is sent as
        ''' given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public t_email As String
        
        ''' <summary>
        ''' Order 10 is the last member of this layout. Any member added later has to take a higher
        ''' Order to keep the existing element sequence.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public t_store As String
        
        ''' <summary>
        ''' Every field starts as Nothing. If a field is never assigned, the body still carries its
        ''' element as sent by the serializer, with no value filled in.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the Order values 0 to 10 one for one, so a positional call lines up
        ''' with the wire order. All eleven are String, so swapping two arguments compiles without
        ''' warning and sends each value under the other's element.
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
    ''' The reply is a single Integer element named int in the service namespace. Integer cannot be
    ''' Nothing, so a response built with the empty constructor holds 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doExportToEmailResponse
        
        ''' <summary>
        ''' The brackets only escape the identifier, and the element name on the wire is still int.
        ''' No IsNullable is set, which matches a value type that always has a value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter is named int without brackets, which VB allows. The field needs Me.[int]
        ''' to be told apart from the parameter.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven members, names and orders as doExportToEmailRequest. Only the paired reply
    ''' differs: it carries a string instead of an integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doExportRequest
        
        ''' <summary>
        ''' Order 0 and unqualified, matching the user ID position in the other eleven-member
        ''' requests.
        ''' </summary>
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
        ''' Parameter order equals the Order values, the same as the doExportToEmailRequest
        ''' constructor, so the two can be called with identical argument lists.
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
    ''' The reply carries one string element named string, qualified with the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doExportResponse
        
        ''' <summary>
        ''' String is a VB keyword, so the field needs brackets to use it as a name, while the wire
        ''' element stays string. Under XmlSerializer, IsNullable writes Nothing as a nil element
        ''' instead of omitting it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter also needs brackets for the same keyword reason, and Me is what separates
        ''' the field from the parameter.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven-member layout as the export requests, paired by name with an Integer reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterRequest
        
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
        
        ''' <summary>
        ''' All eleven fields start as Nothing and can be set individually before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the eleven fields in Order sequence. Because every parameter is String, argument
        ''' position is the only guard against mixing up values.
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
    ''' A single Integer reply in the service namespace, 0 when built empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterResponse
        
        ''' <summary>
        ''' Element name int, escaped with brackets in VB only; there is no nil handling because
        ''' Integer always has a value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Extends the eleven-member layout with t_include at Order 11. The first eleven members keep
    ''' their names and orders, so values prepared for doEmailRosterRequest carry over position for
    ''' position.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffRequest
        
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
        
        ''' <summary>
        ''' Order 11 puts this element after t_store. Inserting a member with a lower Order would
        ''' move it and change the sequence the receiver reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=11)>  _
        Public t_include As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve parameters end with t_include. They share the first eleven positions with the
        ''' eleven-member request constructors.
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
    ''' Integer reply in the service namespace, holding 0 when built with the empty constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds t_staffID at Order 12 on top of the doEmailRosterStaffRequest members, so the body has
    ''' thirteen elements in a fixed sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffV1Request
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=11)>  _
        Public t_include As String
        
        ''' <summary>
        ''' Order 12 follows t_include. The staff ID is a string, so no numeric form is enforced
        ''' here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=12)>  _
        Public t_staffID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen String parameters in Order sequence, the last being t_staffID. An argument
        ''' placed one slot off shifts every later value into the wrong element.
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
    ''' Integer reply, qualified with the service namespace like every response member in this
    ''' namespace block.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffV1Response
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds t_note at Order 13 after t_staffID, giving fourteen body elements. Each class in the
    ''' staff series keeps the earlier orders and appends exactly one member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffV2Request
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=11)>  _
        Public t_include As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=12)>  _
        Public t_staffID As String
        
        ''' <summary>
        ''' Order 13 is the last element. The note is free text, and an empty string and Nothing are
        ''' both passed through unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=13)>  _
        Public t_note As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fourteen String parameters, each assigned to the field of the same name through Me.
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
    ''' Integer reply element int in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doEmailRosterStaffV2Response
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' A short message with three members at Orders 0 to 2. Unlike the roster requests, it carries
    ''' a staff ID and two names but no user, branch or range fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doNotifyStaffRosterChangeRequest
        
        ''' <summary>
        ''' Order 0. The staff ID leads here, whereas the roster requests lead with the user ID.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_name As String
        
        ''' <summary>
        ''' Unlike the two members before it, this field has no t_ prefix. The field name is the
        ''' element name, so the wire element is exactly businessName.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public businessName As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the three arguments in Order sequence. Each assignment needs Me because the
        ''' parameters shadow the fields.
        ''' </summary>
        Public Sub New(ByVal t_staffID As String, ByVal t_name As String, ByVal businessName As String)
            MyBase.New
            Me.t_staffID = t_staffID
            Me.t_name = t_name
            Me.businessName = businessName
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply; an empty-built instance holds 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doNotifyStaffRosterChangeResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven-member layout as the export requests, with a string reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doPrintRosterRequest
        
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
        ''' Eleven String parameters in Order sequence, identical in shape to the other
        ''' eleven-member request constructors.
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
    ''' String reply named string in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doPrintRosterResponse
        
        ''' <summary>
        ''' Under XmlSerializer, Nothing is written as a nil element because of IsNullable, the same
        ''' as the other string replies here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven-member layout again, paired with a string reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doCustomExportRequest
        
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
        ''' Positional arguments map to Orders 0 to 10. All of them are String, so the compiler
        ''' cannot catch values passed out of order.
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
    ''' String reply qualified with the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doCustomExportResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same eleven-member layout, paired with a string reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doStandardExportRequest
        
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
        ''' Assigns the eleven fields in Order sequence through Me.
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
    ''' String reply named string, nil-capable under XmlSerializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doStandardExportResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public [string] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class
    
    ''' <summary>
    ''' Seven members, with appID at Order 0 and t_userID second. This leading sequence differs from
    ''' the other requests, so code copied from another request type and relying on position would
    ''' misplace values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doAdjustRosterRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' Order 2. The roster ID is a string, so this type applies no range or format to it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_rosterID As String
        
        ''' <summary>
        ''' Orders 3 and 4 are plain strings, so any numeric or directional meaning lies outside
        ''' this type, and any text is sent as given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public orientation As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public duration As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' Order 6 is the last member, placed after the zone.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public t_hoOrBranch As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Seven String parameters follow the Order values, starting with appID and not the user
        ''' ID.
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
    ''' Integer reply; 0 when built empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class doAdjustRosterResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
    
    ''' <summary>
    ''' Four members: t_secret first, then the user ID, the times ID and isHead. The field values go
    ''' into the body as plain element text, exactly like every other member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class deleteTimesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public t_secret As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public t_timesID As String
        
        ''' <summary>
        ''' Order 3. isHead is a String rather than a Boolean, so whatever text the caller passes is
        ''' sent unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public isHead As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Four String parameters assigned in Order sequence. Each needs Me because the parameters
        ''' shadow the fields.
        ''' </summary>
        Public Sub New(ByVal t_secret As String, ByVal t_userID As String, ByVal t_timesID As String, ByVal isHead As String)
            MyBase.New
            Me.t_secret = t_secret
            Me.t_userID = t_userID
            Me.t_timesID = t_timesID
            Me.isHead = isHead
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer reply element int in the service namespace, holding 0 when built with the empty
    ''' constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class deleteTimesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://clocksapp.example/ClocksAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the reply value to the bracketed field; the unbracketed parameter name is legal
        ''' because int is not reserved in VB.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.[int] = int
        End Sub
    End Class
End Namespace
