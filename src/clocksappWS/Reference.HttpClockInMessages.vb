' Defines the WCF message contracts for a clocks service. Each operation has one request class and
' one response class, covering branch and staff checks, clock-in and clock-out, hours, rosters,
' roster invitations and welcome email. Every request class sends its parameters as separate
' unqualified body parts in ascending Order. Every response class holds one body part qualified by
' the service's XML namespace. The classes hold no logic and share no state: a caller fills a
' request through its full constructor, and a reply is read into the matching response class,
' which the runtime creates through its parameterless constructor. Option Strict Off allows
' implicit narrowing conversions and late binding in this file, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On

Namespace clocksappWS

    ''' <summary>
    ''' IsWrapped:=False places each body member directly under the SOAP Body, with no operation
    ''' wrapper element. The field names and Order values below are therefore the whole wire shape,
    ''' and renaming a field renames its XML element. DebuggerStepThrough makes the debugger step
    ''' over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doCheckBranchRequest1

        ''' <summary>
        ''' Namespace "" writes this part as an unqualified element. Order 0 makes it the first body
        ''' part and the other parts follow in ascending Order, so changing these numbers reorders
        ''' the outgoing XML.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_passcode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>
        Public t_device As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>
        Public t_country As String

        ''' <summary>
        ''' The serializer needs a parameterless constructor to create the instance before it
        ''' assigns fields from a message. Every field starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Copies each argument into the field of the same name, without checks. The parameter list
        ''' follows the Order values, so the Nth argument becomes the part at Order N-1.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_branchid As String, ByVal t_device As String, ByVal t_country As String)
            MyBase.New
            ' Me. is needed because each parameter shadows the field of the same name. Without it
            ' the line would assign the parameter to itself and leave the field Nothing.
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_passcode = t_passcode
            Me.t_branchid = t_branchid
            Me.t_device = t_device
            Me.t_country = t_country
        End Sub
    End Class

    ''' <summary>
    ''' Pairs with doCheckBranchRequest1 and carries only the reply's branchDTO part.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doCheckBranchResponse1

        ''' <summary>
        ''' Unlike the request parts, this part is qualified with the service namespace, so a reply
        ''' element in any other namespace is not read into this field. IsNullable:=True lets a null
        ''' branchDTO travel as an element marked xsi:nil when XmlSerializer formatting is used.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public branchDTO As branchDTO

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given reference as is, so passing Nothing leaves branchDTO Nothing.
        ''' </summary>
        Public Sub New(ByVal branchDTO As branchDTO)
            MyBase.New
            Me.branchDTO = branchDTO
        End Sub
    End Class

    ''' <summary>
    ''' Has the same eight string parts in the same order as doClockOutV1Request1, so one set of
    ''' arguments fits either constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doClockInV1Request1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_staffid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>
        Public t_pic As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>
        Public t_zone As String

        ''' <summary>
        ''' t_long sits at Order 6 and t_lat at Order 7. In the constructor the t_long value must
        ''' therefore be the seventh argument and t_lat the eighth. Swapping them sends each value
        ''' under the other element name, and no type error warns, because both are strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>
        Public t_long As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>
        Public t_lat As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' For a call New(a1, a2, b, s, p, z, x, y), a1 becomes appID at Order 0, b becomes
        ''' t_branchid at Order 2, and y becomes t_lat at Order 7. Every part is a String, so the
        ''' caller must pass any numeric value as text.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String)
            MyBase.New
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_branchid = t_branchid
            Me.t_staffid = t_staffid
            Me.t_pic = t_pic
            Me.t_zone = t_zone
            Me.t_long = t_long
            Me.t_lat = t_lat
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doClockInV1Response1

        ''' <summary>
        ''' The brackets escape String, which is a Visual Basic keyword. The field name string is
        ''' what names the reply element. IsNullable:=True lets a nil element map to Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public [string] As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' This parameter is escaped the same way. Me. is what separates the field from the
        ''' parameter.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class

    ''' <summary>
    ''' Mirrors doClockInV1Request1 field for field. Only the response type differs: an Integer
    ''' here, a String there.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doClockOutV1Request1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_staffid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>
        Public t_pic As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>
        Public t_zone As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>
        Public t_long As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>
        Public t_lat As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_branchid As String, ByVal t_staffid As String, ByVal t_pic As String, ByVal t_zone As String, ByVal t_long As String, ByVal t_lat As String)
            MyBase.New
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_branchid = t_branchid
            Me.t_staffid = t_staffid
            Me.t_pic = t_pic
            Me.t_zone = t_zone
            Me.t_long = t_long
            Me.t_lat = t_lat
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doClockOutV1Response1

        ''' <summary>
        ''' int is not a keyword in Visual Basic, so it needs no brackets. Because Integer cannot be
        ''' Nothing, the parameterless constructor leaves it 0, and a reply without this element
        ''' cannot be told apart from an explicit 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0)>
        Public int As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doGetHoursRequest1

        ''' <summary>
        ''' The only request in this set with no appID part. t_appid is its sole body part, at Order
        ''' 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public t_appid As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal t_appid As String)
            MyBase.New
            Me.t_appid = t_appid
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doGetHoursResponse1

        ''' <summary>
        ''' Double is a keyword, hence the brackets. The field has no IsNullable setting because a
        ''' Double cannot hold null, so it stays 0.0 until a reply sets it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0)>
        Public [double] As Double

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.[double] = [double]
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doCheckStaffRequest1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_passcode As String

        ''' <summary>
        ''' t_passcode (Order 2) and t_staffpasscode (Order 3) are separate parts, and the
        ''' constructor takes them in that order. Swapping the two arguments compiles without
        ''' complaint and sends each value under the other name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_staffpasscode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>
        Public t_device As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>
        Public t_country As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_staffpasscode As String, ByVal t_device As String, ByVal t_country As String)
            MyBase.New
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_passcode = t_passcode
            Me.t_staffpasscode = t_staffpasscode
            Me.t_device = t_device
            Me.t_country = t_country
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doCheckStaffResponse1

        ''' <summary>
        ''' Same pattern as branchDTO: qualified by the service namespace, with a nil element
        ''' mapping to Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public myStaffDTO As myStaffDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal myStaffDTO As myStaffDTO)
            MyBase.New
            Me.myStaffDTO = myStaffDTO
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doGetRosterRequest1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_appid As String

        ''' <summary>
        ''' Only three parts are sent. Unlike the clock-in and clock-out requests, there is no
        ''' branch id, picture or position.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_staffid As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_staffid As String)
            MyBase.New
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_staffid = t_staffid
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class doGetRosterResponse1

        ''' <summary>
        ''' XmlArrayAttribute makes ArrayOfMyRosterDTO a container element whose children are the
        ''' roster items. With IsNullable:=True, a nil container reads back as Nothing, while a
        ''' present but empty container gives a zero-length array, so callers must handle both
        ''' cases.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public ArrayOfMyRosterDTO() As myRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the caller's array reference without copying it, so later changes to that array's
        ''' items also show through this response.
        ''' </summary>
        Public Sub New(ByVal ArrayOfMyRosterDTO() As myRosterDTO)
            MyBase.New
            Me.ArrayOfMyRosterDTO = ArrayOfMyRosterDTO
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class downloadRosterStaffRequest1

        ''' <summary>
        ''' Uses the casing t_userID and t_branchID, unlike t_appid and t_branchid elsewhere. XML
        ''' element names are case-sensitive, so each casing must match the service exactly.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_branchID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_staffID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_zone As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Argument order is user, branch, staff, zone, matching Orders 0 through 3.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_zone As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staffID = t_staffID
            Me.t_zone = t_zone
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class downloadRosterStaffResponse1

        ''' <summary>
        ''' Same container and nil rules as ArrayOfMyRosterDTO, but the items are downloadRosterDTO.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public ArrayOfDownloadRosterDTO() As downloadRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ArrayOfDownloadRosterDTO() As downloadRosterDTO)
            MyBase.New
            Me.ArrayOfDownloadRosterDTO = ArrayOfDownloadRosterDTO
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getRosterByHourRequest1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public t_userID As String

        ''' <summary>
        ''' t_code follows t_userID at Order 1. The constructor takes them in that order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_code As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal t_userID As String, ByVal t_code As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_code = t_code
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class getRosterByHourResponse1

        ''' <summary>
        ''' Same container and nil rules as the other array replies, with chartRosterDTO items.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0),
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)>
        Public ArrayOfChartRosterDTO() As chartRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ArrayOfChartRosterDTO() As chartRosterDTO)
            MyBase.New
            Me.ArrayOfChartRosterDTO = ArrayOfChartRosterDTO
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class sendRosterInvitationRequest1

        ''' <summary>
        ''' Uses t_appID, with a capital ID, as its first part. Only this request and
        ''' welcomeEmailRequest1 use that spelling, and it must match the service's element name
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public t_appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_branchCode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_staffCode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>
        Public t_email As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>
        Public t_name As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>
        Public t_store As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Six strings in Order 0 to 5: app, branch code, staff code, email, name, store. A caller
        ''' that mixes up t_email and t_name gets no compile error, since both are strings.
        ''' </summary>
        Public Sub New(ByVal t_appID As String, ByVal t_branchCode As String, ByVal t_staffCode As String, ByVal t_email As String, ByVal t_name As String, ByVal t_store As String)
            MyBase.New
            Me.t_appID = t_appID
            Me.t_branchCode = t_branchCode
            Me.t_staffCode = t_staffCode
            Me.t_email = t_email
            Me.t_name = t_name
            Me.t_store = t_store
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class sendRosterInvitationResponse1

        ''' <summary>
        ''' Same single Integer part as doClockOutV1Response1. It reads as 0 when the element is
        ''' absent.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0)>
        Public int As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class welcomeEmailRequest1

        ''' <summary>
        ''' Carries a subset of sendRosterInvitationRequest1's fields: t_appID, t_email and t_name
        ''' in the same relative order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>
        Public t_appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>
        Public t_email As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>
        Public t_name As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal t_appID As String, ByVal t_email As String, ByVal t_name As String)
            MyBase.New
            Me.t_appID = t_appID
            Me.t_email = t_email
            Me.t_name = t_name
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class welcomeEmailResponse1

        ''' <summary>
        ''' Same single qualified Integer part as the other Integer replies, with 0 as its default
        ''' when nothing is read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://posvendor.example/VendorAWS/ClocksApp/", Order:=0)>
        Public int As Integer

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the value as given. This file does not check or interpret it.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class

End Namespace
