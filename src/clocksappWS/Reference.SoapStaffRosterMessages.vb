' Defines the request and reply message classes that the clocksappWS client sends and receives,
' with one request class and one reply class per service operation. Each request holds all of its
' arguments as String fields in an unwrapped SOAP body. The fields are written in the Order given
' on each member and carry no XML namespace. Each reply holds a single body element in the service
' namespace: either an Integer named int, or a nullable array of staffDTO, branchDTO,
' whosWorkingDTO or timesDTO. A caller fills a request either field by field after the
' parameterless constructor or through the positional constructor, then reads the one reply field.
' No class here checks or converts a value, so dates, times, wages, zones and IDs travel as the
' exact text the caller supplied.
Option Strict On
Option Explicit On

Imports System

Namespace clocksappWS
    
    ''' <summary>
    ''' Because IsWrapped is false, the twelve fields become sibling elements placed directly under
    ''' the SOAP Body, in Order 0 to 11, with no element named after the operation around them.
    ''' DebuggerStepThrough makes the debugger step over this class's constructors instead of into
    ''' them, and every class in this namespace carries the same attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class addStaffV5_oneBranchRequest
        
        ''' <summary>
        ''' An empty Namespace writes the element unqualified. Every request field in this namespace
        ''' uses the same setting, while every reply field uses the service namespace, so the two
        ''' directions differ on purpose.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_staff As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_passcode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_title As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_contact As String
        
        ''' <summary>
        ''' The wage is text, not a number, so "12.50" and "12,50" are both sent exactly as given.
        ''' Any parsing or rounding happens on the receiving side, not in this class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_wage As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_weekendWage As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_wageHoliday As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_elrodexID As String
        
        ''' <summary>
        ''' Leaves all twelve fields as Nothing. Code that uses this constructor must assign each
        ''' field it needs before the message is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments are positional and all String, so swapping a pair still compiles and sends
        ''' the wrong values. Wage and weekend wage are one such pair; any two IDs are another. The
        ''' parameters follow the Order sequence, so appID comes first and t_elrodexID last.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String)
            MyBase.New
            ' The Me prefix is required because each parameter has the same name as its field.
            ' Without it, each line would assign the parameter to itself and leave the field as
            ' Nothing.
            Me.appID = appID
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
            Me.t_elrodexID = t_elrodexID
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply body has exactly one element. Because the contract is unwrapped, that element sits
    ''' directly under the SOAP Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class addStaffV5_oneBranchResponse
        
        ''' <summary>
        ''' The reply element must carry the service namespace shown here to bind to this field.
        ''' This class only carries the Integer; the service decides what it means.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        ''' <summary>
        ''' Leaves int at 0 until it is assigned. From this field alone, a reader cannot tell an
        ''' unset value from a returned 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The brackets escape the identifier. The field, the parameter and the body element are
        ''' all named int, because the element takes the member's name when no Name is given.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Has thirteen fields against twelve in addStaffV5_oneBranchRequest. t_staffID sits at Order
    ''' 1, so every later field is one position further along than in the add message, even where
    ''' the names match.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateStaffV5Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        ''' <summary>
        ''' Sits at Order 1 here, between appID and t_userID. In deleteStaffRequest and
        ''' doUpdateRosterRequest the same name comes later, so position cannot be copied between
        ''' these messages.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_staffID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_userID As String
        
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
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public t_wage As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_weekendWage As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_email As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_wageHoliday As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public t_elrodexID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' There are thirteen positional Strings. The second is t_staffID and the third is
        ''' t_userID, so mixing these two up compiles and sends each ID in the other's element.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_staffID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String)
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
            Me.t_elrodexID = t_elrodexID
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same shape as the add reply: a single Integer named int in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateStaffV5Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has four fields: appID, t_userID and t_branchID, followed by the staff ID at the end.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteStaffRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        ''' <summary>
        ''' Comes last at Order 3, after t_branchID, unlike updateStaffV5Request where the staff ID
        ''' follows appID.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_staffID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order matches the field Order. The staff ID is the fourth argument here
        ''' but the second in the update constructor.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staffID = t_staffID
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same single-Integer shape as the other reply classes that carry int.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteStaffResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has only two fields and no appID, unlike most requests in this namespace. t_userID is at
    ''' Order 0 and t_branchID at Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchStaffV2Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns a list of staff records instead of a single Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchStaffV2Response
        
        ''' <summary>
        ''' With IsNullable set, the XmlSerializer writes a Nothing array as an element marked
        ''' xsi:nil and reads one back as Nothing. An element with no items reads as a zero-length
        ''' array, so callers should test for both Nothing and Length 0 before indexing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfStaffDTO() As staffDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference the caller passes. Later changes to that array's items are
        ''' visible through this message.
        ''' </summary>
        Public Sub New(ByVal ArrayOfStaffDTO() As staffDTO)
            MyBase.New
            Me.ArrayOfStaffDTO = ArrayOfStaffDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has five fields. Its passcode and t_isMap sit at Order 3 and 4, after the branch text.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class addBranchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branch As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_passcode As String
        
        ''' <summary>
        ''' Is a String, not a Boolean, so whatever text the caller sets is sent unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_isMap As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments are in field Order: appID, user, branch, passcode, then t_isMap.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branch As String, ByVal t_passcode As String, ByVal t_isMap As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branch = t_branch
            Me.t_passcode = t_passcode
            Me.t_isMap = t_isMap
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a single Integer named int in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class addBranchResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has three fields, which are the same first three as deleteStaffRequest in the same order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteBranchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same single-Integer reply shape as the other int replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteBranchResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Matches searchStaffV2Request field for field: there is no appID, only t_userID then
    ''' t_branchID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchBranchRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns an array of branch records. It follows the same nil and empty-array rules as the
    ''' staff search reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchBranchResponse
        
        ''' <summary>
        ''' A nil element gives Nothing and an empty one gives a zero-length array, so both cases
        ''' need checking before use.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfBranchDTO() As branchDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfBranchDTO() As branchDTO)
            MyBase.New
            Me.ArrayOfBranchDTO = ArrayOfBranchDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has four fields. t_zone comes at Order 2, before t_branchID, whereas most other requests
    ''' place the branch right after the user.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getTimesHomepageRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        ''' <summary>
        ''' The zone is text in whatever form the caller supplies. This class applies no format or
        ''' check.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_zone As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The third argument is the zone and the fourth is the branch. Swapping them compiles,
        ''' because both are Strings.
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
    ''' Returns an array of whosWorkingDTO. The same element type also comes back from
    ''' getTimesHomepageV1Response and getLateResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getTimesHomepageResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhosWorkingDTO() As whosWorkingDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfWhosWorkingDTO() As whosWorkingDTO)
            MyBase.New
            Me.ArrayOfWhosWorkingDTO = ArrayOfWhosWorkingDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same four fields, names and Order as getTimesHomepageRequest. It is a separate
    ''' class, so each operation keeps its own contract type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getTimesHomepageV1Request
        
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
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Is identical in shape to getTimesHomepageResponse and returns the same whosWorkingDTO array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getTimesHomepageV1Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhosWorkingDTO() As whosWorkingDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfWhosWorkingDTO() As whosWorkingDTO)
            MyBase.New
            Me.ArrayOfWhosWorkingDTO = ArrayOfWhosWorkingDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same four fields in the same Order as the two homepage requests: appID, user, zone,
    ''' then branch.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getLateRequest
        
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
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Returns whosWorkingDTO records, with the same nil and empty-array handling as the homepage
    ''' replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getLateResponse
        
        ''' <summary>
        ''' Callers should check for Nothing and for Length 0 before reading any item.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfWhosWorkingDTO() As whosWorkingDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfWhosWorkingDTO() As whosWorkingDTO)
            MyBase.New
            Me.ArrayOfWhosWorkingDTO = ArrayOfWhosWorkingDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has twelve fields. The start moment is split into separate day, month, year, hour and minute
    ''' strings. The finish has only hour and minute, so the message carries a single calendar date.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class createRosterRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_staffID As String
        
        ''' <summary>
        ''' The day is text, so "7" and "07" are both sent exactly as typed. No padding or range
        ''' check is applied here, which means a day of 31 with a month of 2 is stored without
        ''' complaint.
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
        
        ''' <summary>
        ''' There are no finish day, month or year fields. Only this hour and the next minute
        ''' describe the finish.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public t_hour_finish As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_minute_finish As String
        
        ''' <summary>
        ''' The zone comes last at Order 11, after all the time parts. This differs from
        ''' getTimesHomepageRequest, where it precedes the branch.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' After the four IDs, the arguments run day, month, year, hour, minute for the start, then
        ''' hour and minute for the finish, then zone. Passing month before day compiles and sends
        ''' the values in swapped elements.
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
    ''' Carries a single Integer named int in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class createRosterResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has three fields and identifies the target by t_rosterID alone, with no branch or staff ID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteRosterRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_rosterID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_rosterID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_rosterID = t_rosterID
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same single-Integer reply shape as the other int replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class deleteRosterResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has thirteen fields. It follows the createRosterRequest time layout but is keyed by
    ''' t_rosterID instead of branch and staff, and it adds t_both and storeOrHR before t_zone.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateTimesRequest
        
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
        ''' Sent at Order 10 as text. This class puts no limit on its value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public t_both As String
        
        ''' <summary>
        ''' Is one of the few request fields without the t_ prefix, and the body element uses the
        ''' name exactly as written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public storeOrHR As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public t_zone As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments follow field Order, so t_both is the eleventh, storeOrHR the twelfth and
        ''' t_zone the last. The last three are all Strings and can be swapped without a compile
        ''' error.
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
    ''' Carries a single Integer named int in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class updateTimesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has ten fields. A from date and a to date are each split into day, month and year strings,
    ''' followed by the zone.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchTimesV2Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        ''' <summary>
        ''' The from date starts here and runs day, month, year at Order 3 to 5. No order between
        ''' the from and to dates is enforced here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public t_day_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public t_month_from As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public t_year_from As String
        
        ''' <summary>
        ''' The to date runs day, month, year at Order 6 to 8, mirroring the from fields.
        ''' </summary>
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
        ''' After the three IDs, the arguments are the from triple, then the to triple, then the
        ''' zone. Swapping the two triples still compiles.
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
    ''' Returns an array of timesDTO records instead of an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class searchTimesV2Response
        
        ''' <summary>
        ''' A nil element reads as Nothing and an empty one as a zero-length array, so both need a
        ''' check before use.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfTimesDTO() As timesDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfTimesDTO() As timesDTO)
            MyBase.New
            Me.ArrayOfTimesDTO = ArrayOfTimesDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has four fields: the roster ID at Order 2, then the staff ID at Order 3. It carries no time
    ''' fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateRosterRequest
        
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
        ''' The third argument is the roster ID and the fourth is the staff ID. Both are Strings, so
        ''' swapping them compiles.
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
    ''' Carries a single Integer named int in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doUpdateRosterResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has eight fields: one date split into day, month and year, a days value, the zone, and the
    ''' branch at the end.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCopyPasteV1Request
        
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
        ''' Is a String, not an Integer, so a value such as "7" is sent as text and any non-numeric
        ''' text is sent unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public days As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' The branch comes last at Order 7, after the zone. This is the reverse of the
        ''' user-then-branch order at the start of most other requests.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order is appID, user, day, month, year, days, zone, then branch. Mixing up
        ''' adjacent Strings compiles and sends them in the wrong elements.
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
    ''' Carries a single Integer named int in the service namespace, like the other int replies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class doCopyPasteV1Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="https://elrodex.example/ElrodexAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
End Namespace
