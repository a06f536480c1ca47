' Declares the SOAP message contracts for a clocks-app web service, one request class per
' operation and, for all but one request here, a matching reply class. A caller fills a request
' either through its positional constructor or by setting fields on an instance made with the
' parameterless constructor. Because IsWrapped is false, WCF writes each field straight into the
' SOAP body as its own element, in the sequence given by the MessageBodyMember Order values.
' Replies carry one body element: an Integer code, an Integer array, or an array or single
' instance of a DTO type such as branchDTO. Request elements are unqualified, while every reply
' element is in the service's own namespace, so the two Namespace settings must not be swapped
' when editing. The System.Xml.Serialization import supplies the XmlArrayAttribute used on the
' array replies.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace clocksappWS
    
    ''' <summary>
    ''' createRequest1 has eleven String members at Orders 0 through 10, and the element sequence on
    ''' the wire follows those Order values rather than the order of declaration, though here the
    ''' two agree. It is one of the few requests without a t_userID, and it sends both t_passcode
    ''' and t_branchpasscode. DebuggerStepThrough makes the debugger step over this class's
    ''' constructors instead of into them, and the same holds for every class below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class createRequest1
        
        ''' <summary>
        ''' Every request that carries appID puts it at Order 0. Namespace "" writes the element
        ''' with no namespace, which differs from the reply elements.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_passcode As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_business As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_branch As String
        
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_name As String
        
        <MessageBodyMember(Namespace:="", Order:=5)>  _
        Public t_mobile As String
        
        <MessageBodyMember(Namespace:="", Order:=6)>  _
        Public t_email As String
        
        <MessageBodyMember(Namespace:="", Order:=7)>  _
        Public t_device As String
        
        <MessageBodyMember(Namespace:="", Order:=8)>  _
        Public t_country As String
        
        <MessageBodyMember(Namespace:="", Order:=9)>  _
        Public t_branchpasscode As String
        
        <MessageBodyMember(Namespace:="", Order:=10)>  _
        Public t_zone As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so fields can be assigned one at a time after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the Order values, so argument n fills the member with Order n minus 1.
        ''' For example, the fifth argument lands in t_name at Order 4. All eleven parameters are
        ''' String, so two swapped arguments still compile and are sent in the wrong elements
        ''' without any error.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_passcode As String, ByVal t_business As String, ByVal t_branch As String, ByVal t_name As String, ByVal t_mobile As String, ByVal t_email As String, ByVal t_device As String, ByVal t_country As String, ByVal t_branchpasscode As String, ByVal t_zone As String)
            MyBase.New
            ' Me is required because each parameter has the same name as its field. Without Me,
            ' the assignment would set the parameter to itself and leave the field Nothing.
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
    ''' The reply to createRequest1 is a single Integer element. Any meaning of particular codes is
    ''' decided by the service, not by this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class createResponse1
        
        ''' <summary>
        ''' The brackets escape the identifier int, and the element name on the wire is taken from
        ''' the member name. Unlike the request fields, this element is qualified with the service
        ''' namespace.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
        Public [int] As Integer
        
        ''' <summary>
        ''' Leaves int at 0. An Integer cannot be Nothing, so 0 is also the value before anything is
        ''' assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the reply code into the field. This is the same shape shared by every Integer
        ''' reply in this file.
        ''' </summary>
        Public Sub New(ByVal [int] As Integer)
            MyBase.New
            Me.[int] = [int]
        End Sub
    End Class
    
    ''' <summary>
    ''' Three String members in the order appID, t_userID, t_passcode. The reply, in
    ''' sasGetBranchIDResponse1, is a list of integers rather than one code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class sasGetBranchIDRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_passcode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order matches Orders 0 to 2. Because t_userID and t_passcode are both
        ''' String, swapping them compiles without complaint.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_passcode As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_passcode = t_passcode
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the Integer array returned for a sasGetBranchIDRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class sasGetBranchIDResponse1
        
        ''' <summary>
        ''' When the message goes through XmlSerializer, IsNullable true writes a Nothing array as
        ''' an element marked xsi:nil instead of omitting it. On reading, a nil element gives
        ''' Nothing while an empty element gives a zero-length array, so callers need to check for
        ''' Nothing before reading Length.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfInt() As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference as given, so later changes to the caller's array are visible
        ''' through this field.
        ''' </summary>
        Public Sub New(ByVal ArrayOfInt() As Integer)
            MyBase.New
            Me.ArrayOfInt = ArrayOfInt
        End Sub
    End Class
    
    ''' <summary>
    ''' t_elrodexID travels as a string next to t_userID. The reply is one Integer element, read as
    ''' 0 if it is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class sasUpdateLastStaffIDRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_elrodexID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order is appID, t_userID, t_elrodexID, matching Orders 0, 1 and 2.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_elrodexID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_elrodexID = t_elrodexID
        End Sub
    End Class
    
    ''' <summary>
    ''' The single Integer reply to sasUpdateLastStaffIDRequest1, in the service namespace like the
    ''' other replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class sasUpdateLastStaffIDResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Seven String members. Compared with createRequest1, t_userID is added at Order 1, which
    ''' pushes t_passcode from Order 1 to 2 and t_business from 2 to 3. The branch, device, country,
    ''' branch passcode and zone members are dropped, and t_email sits at Order 6 instead of 6 of
    ''' eleven. An argument list written for createRequest1 therefore cannot be reused positionally
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_passcode As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_business As String
        
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_name As String
        
        <MessageBodyMember(Namespace:="", Order:=5)>  _
        Public t_mobile As String
        
        <MessageBodyMember(Namespace:="", Order:=6)>  _
        Public t_email As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Seven String parameters in Order sequence: appID, t_userID, t_passcode, t_business,
        ''' t_name, t_mobile, t_email.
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
    ''' The Integer result of an updateRequest1 call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Only two members, t_username at Order 0 and t_password at Order 1. There is no appID or
    ''' t_userID, unlike most requests in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class getAccountV1Request1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_password As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The first argument is the user name and the second the password. Both are String, so
        ''' reversing them still compiles.
        ''' </summary>
        Public Sub New(ByVal t_username As String, ByVal t_password As String)
            MyBase.New
            Me.t_username = t_username
            Me.t_password = t_password
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the list of accountV1DTO records returned for a getAccountV1Request1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class getAccountV1Response1
        
        ''' <summary>
        ''' The same nil rule as the other array replies applies: Nothing is written as a nil
        ''' element, and a nil element is read back as Nothing rather than as an empty array.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfAccountV1DTO() As accountV1DTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfAccountV1DTO() As accountV1DTO)
            MyBase.New
            Me.ArrayOfAccountV1DTO = ArrayOfAccountV1DTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same two members at the same Orders as getAccountV1Request1. Its reply is one
    ''' Integer, not an array of accounts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class doLoginRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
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
    ''' The Integer result of doLoginRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class doLoginResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has the same member list as doLoginRequest1, but its reply is a single branchDTO instead of
    ''' an Integer code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class doLoginBranchRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public t_username As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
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
    ''' Holds at most one branchDTO, not an array, unlike searchBranchResponse1, which returns many
    ''' of the same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class doLoginBranchResponse1
        
        ''' <summary>
        ''' XmlElementAttribute with IsNullable true makes XmlSerializer write a Nothing branch as a
        ''' nil element, and read a nil element back as Nothing. Callers must therefore test
        ''' branchDTO before reading its members. This attribute sits in the same imported namespace
        ''' as XmlArrayAttribute, even though it is written here with its full name.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public branchDTO As branchDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal branchDTO As branchDTO)
            MyBase.New
            Me.branchDTO = branchDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Three String members in the order appID, t_userID, t_code. The reply is a single Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class checkAccountRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_code As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order is appID, t_userID, t_code, matching Orders 0 to 2.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_code As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_code = t_code
        End Sub
    End Class
    
    ''' <summary>
    ''' The Integer result of checkAccountRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class checkAccountResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Twelve String members at Orders 0 to 11. t_staffID comes at Order 1, ahead of t_userID at 2
    ''' and t_branchID at 3. deleteStaffRequest1 differs here, because it places t_staffID last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateStaffV4Request1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_staffID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_staff As String
        
        <MessageBodyMember(Namespace:="", Order:=5)>  _
        Public t_passcode As String
        
        <MessageBodyMember(Namespace:="", Order:=6)>  _
        Public t_title As String
        
        <MessageBodyMember(Namespace:="", Order:=7)>  _
        Public t_contact As String
        
        ''' <summary>
        ''' Wage values travel as text. Whatever number formatting the caller uses is placed in the
        ''' element unchanged, with no numeric check on this side.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=8)>  _
        Public t_wage As String
        
        <MessageBodyMember(Namespace:="", Order:=9)>  _
        Public t_weekendWage As String
        
        <MessageBodyMember(Namespace:="", Order:=10)>  _
        Public t_email As String
        
        <MessageBodyMember(Namespace:="", Order:=11)>  _
        Public t_wageHoliday As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve String parameters in Order sequence, with t_staffID second.
        ''' addStaffV5_oneBranchRequest1 also takes twelve Strings but starts appID, t_userID, so
        ''' code moved between the two compiles while shifting every value after appID into the
        ''' wrong element.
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
    ''' The Integer result of updateStaffV4Request1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateStaffV4Response1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' The staff fields of updateStaffV5Request1 without t_staffID, so every member from t_userID
    ''' onward sits one Order lower than there. For example, t_wage is Order 7 here and Order 8 in
    ''' updateStaffV5Request1, and t_email is 9 here against 10 there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class addStaffV5_oneBranchRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_staff As String
        
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_passcode As String
        
        <MessageBodyMember(Namespace:="", Order:=5)>  _
        Public t_title As String
        
        <MessageBodyMember(Namespace:="", Order:=6)>  _
        Public t_contact As String
        
        ''' <summary>
        ''' t_wage and t_weekendWage are Strings, as in the V4 and V5 update requests, so the caller
        ''' supplies the text exactly as it should appear in the message.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=7)>  _
        Public t_wage As String
        
        <MessageBodyMember(Namespace:="", Order:=8)>  _
        Public t_weekendWage As String
        
        <MessageBodyMember(Namespace:="", Order:=9)>  _
        Public t_email As String
        
        <MessageBodyMember(Namespace:="", Order:=10)>  _
        Public t_wageHoliday As String
        
        ''' <summary>
        ''' There is no t_staffID in the add message, so t_elrodexID takes Order 11 here, one lower
        ''' than in updateStaffV5Request1.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=11)>  _
        Public t_elrodexID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve String parameters. The second is t_userID and the third t_branchID, each one
        ''' place earlier than in the updateStaffV5Request1 constructor, and t_elrodexID is last.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staff As String, ByVal t_passcode As String, ByVal t_title As String, ByVal t_contact As String, ByVal t_wage As String, ByVal t_weekendWage As String, ByVal t_email As String, ByVal t_wageHoliday As String, ByVal t_elrodexID As String)
            MyBase.New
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
    ''' The Integer result of addStaffV5_oneBranchRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class addStaffV5_oneBranchResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Thirteen String members at Orders 0 to 12. The first twelve names and Orders match
    ''' updateStaffV4Request1 exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateStaffV5Request1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_staffID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_staff As String
        
        <MessageBodyMember(Namespace:="", Order:=5)>  _
        Public t_passcode As String
        
        <MessageBodyMember(Namespace:="", Order:=6)>  _
        Public t_title As String
        
        <MessageBodyMember(Namespace:="", Order:=7)>  _
        Public t_contact As String
        
        <MessageBodyMember(Namespace:="", Order:=8)>  _
        Public t_wage As String
        
        <MessageBodyMember(Namespace:="", Order:=9)>  _
        Public t_weekendWage As String
        
        <MessageBodyMember(Namespace:="", Order:=10)>  _
        Public t_email As String
        
        <MessageBodyMember(Namespace:="", Order:=11)>  _
        Public t_wageHoliday As String
        
        ''' <summary>
        ''' Order 12 places t_elrodexID after all the V4 fields. The V5 body is the V4 body with
        ''' this one element appended.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=12)>  _
        Public t_elrodexID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen String parameters. The first twelve line up position for position with the
        ''' updateStaffV4Request1 constructor, so a V4 call becomes a V5 call by appending
        ''' t_elrodexID.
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
    ''' The Integer result of updateStaffV5Request1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class updateStaffV5Response1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Four String members, with t_staffID last at Order 3 after t_userID and t_branchID. In the
    ''' staff update requests, t_staffID comes second instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class deleteStaffRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_staffID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order is appID, t_userID, t_branchID, t_staffID. Reusing an
        ''' updateStaff-style argument order here would put the staff ID into t_userID.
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
    ''' The Integer result of deleteStaffRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class deleteStaffResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' There is no appID member, so t_userID takes Order 0 and t_branchID Order 1. Only
    ''' getAccountV1, doLogin, doLoginBranch, searchStaffV2 and searchBranch requests lack appID in
    ''' this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class searchStaffV2Request1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The first argument is the user ID and the second the branch ID. Both are String.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the list of staffDTO records returned for searchStaffV2Request1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class searchStaffV2Response1
        
        ''' <summary>
        ''' A Nothing value is sent as nil, and a nil element is read back as Nothing, so the caller
        ''' must distinguish no list from an empty list.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         XmlArrayAttribute(IsNullable:=true)>  _
        Public ArrayOfStaffDTO() As staffDTO
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ArrayOfStaffDTO() As staffDTO)
            MyBase.New
            Me.ArrayOfStaffDTO = ArrayOfStaffDTO
        End Sub
    End Class
    
    ''' <summary>
    ''' Five String members in the order appID, t_userID, t_branch, t_passcode, t_isMap. t_branch
    ''' carries the branch text, not an ID, unlike deleteBranchRequest1 and searchBranchRequest1,
    ''' which send t_branchID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class addBranchRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_branch As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_passcode As String
        
        ''' <summary>
        ''' t_isMap is a String, not a Boolean, so the exact text the caller passes is what the
        ''' service receives.
        ''' </summary>
        <MessageBodyMember(Namespace:="", Order:=4)>  _
        Public t_isMap As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Five String parameters in Order sequence. Swapping t_branch and t_passcode compiles
        ''' silently.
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
    ''' The Integer result of addBranchRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class addBranchResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Three String members in the order appID, t_userID, t_branchID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class deleteBranchRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The argument order is appID, t_userID, t_branchID, matching Orders 0 to 2.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' The Integer result of deleteBranchRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class deleteBranchResponse1
        
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0)>  _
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
    ''' Has the same member list and Orders as searchStaffV2Request1, but it is a distinct type, and
    ''' its reply is a branch list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class searchBranchRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The first argument is the user ID and the second the branch ID, as in
        ''' searchStaffV2Request1.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds an array of the same branchDTO type that doLoginBranchResponse1 returns singly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class searchBranchResponse1
        
        ''' <summary>
        ''' A Nothing array is sent as a nil element, and a nil element is read back as Nothing, not
        ''' as a zero-length array.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         XmlArrayAttribute(IsNullable:=true)>  _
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
    ''' Four String members. t_zone is at Order 2, ahead of t_branchID at Order 3, whereas in
    ''' createRequest1 the zone is the last member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class getTimesHomepageRequest1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_zone As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow Order: appID, t_userID, t_zone, t_branchID. Passing the branch ID
        ''' third would send it as the zone.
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
    ''' Holds the whosWorkingDTO array returned for getTimesHomepageRequest1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class getTimesHomepageResponse1
        
        ''' <summary>
        ''' The same nil rule as the other array replies applies, so check ArrayOfWhosWorkingDTO for
        ''' Nothing before iterating.
        ''' </summary>
        <MessageBodyMember(Namespace:="https://pos-vendor.example/VendorAWS/ClocksApp/", Order:=0),  _
         XmlArrayAttribute(IsNullable:=true)>  _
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
    ''' Has the same four members at the same Orders as getTimesHomepageRequest1. The two are
    ''' separate types, so one cannot be passed where the other is expected, but its fields copy
    ''' across one to one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    <MessageContractAttribute(IsWrapped:=false)>  _
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class getTimesHomepageV1Request1
        
        <MessageBodyMember(Namespace:="", Order:=0)>  _
        Public appID As String
        
        <MessageBodyMember(Namespace:="", Order:=1)>  _
        Public t_userID As String
        
        <MessageBodyMember(Namespace:="", Order:=2)>  _
        Public t_zone As String
        
        <MessageBodyMember(Namespace:="", Order:=3)>  _
        Public t_branchID As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the same appID, t_userID, t_zone, t_branchID order as the
        ''' getTimesHomepageRequest1 constructor.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String, ByVal t_branchID As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
            Me.t_branchID = t_branchID
        End Sub
    End Class
End Namespace
