' Defines the SOAP message shapes for a set of clock-app service operations, with one request
' class and one reply class for each operation, paired by name (for example doClockInV1Request and
' doClockInV1Response). Each class is an unwrapped message contract, so its MessageBodyMember
' fields become sibling elements placed directly in the SOAP body, written in ascending Order.
' Request parts use no namespace and reply parts use the service namespace. Every request argument
' is a String, so any parsing of numbers, dates or coordinates happens outside these classes. Each
' reply carries a single part: an Integer, a Double, a String, one object, or an array of element
' types declared elsewhere.
Namespace clocksappWS

    ''' <summary>
    ''' Request for downloadRoster. IsWrapped:=False means the four fields travel as four top-level
    ''' body elements instead of being nested under an element named after the class, and the other
    ''' end must expect the same layout. DebuggerStepThrough makes the debugger step over these
    ''' constructors, and this holds for every class below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class downloadRosterRequest

        ''' <summary>
        ''' Order values 0 to 3 fix the element sequence as t_secret, t_userID, t_branchID, t_zone.
        ''' Swapping two Order numbers reorders the XML the service receives even though nothing
        ''' here changes type. Namespace "" leaves the element unqualified, unlike the reply parts,
        ''' which carry the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_secret As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_branchID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_zone As String

        ''' <summary>
        ''' Leaves all four fields as Nothing. A caller using this constructor has to assign the
        ''' fields itself before the message carries any values.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Each parameter has the same name as its field, so the Me. qualifier is what makes each
        ''' line write the field. Without it the parameter would be assigned to itself and the field
        ''' would stay Nothing. Values are stored exactly as passed, with no trimming or null
        ''' checks.
        ''' </summary>
        Public Sub New(ByVal t_secret As String, ByVal t_userID As String, ByVal t_branchID As String, ByVal t_zone As String)
            MyBase.New
            Me.t_secret = t_secret
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_zone = t_zone
        End Sub
    End Class

    ''' <summary>
    ''' Reply for downloadRoster. It has a single array part qualified with the service namespace,
    ''' the same element name that downloadRosterStaffResponse uses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class downloadRosterResponse

        ''' <summary>
        ''' With the XmlSerializer, IsNullable:=True writes a Nothing array as an element marked
        ''' xsi:nil instead of leaving it out, and reads such an element back as Nothing. A reply
        ''' can therefore hold either Nothing or a zero-length array, so check for Nothing before
        ''' reading Length.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
        Public ArrayOfDownloadRosterDTO() As downloadRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the array reference as given rather than a copy, so later changes to the caller's
        ''' array show through this field.
        ''' </summary>
        Public Sub New(ByVal ArrayOfDownloadRosterDTO() As downloadRosterDTO)
            MyBase.New
            Me.ArrayOfDownloadRosterDTO = ArrayOfDownloadRosterDTO
        End Sub
    End Class

    ''' <summary>
    ''' Request for getDidNotShowUp, with three string parts in the order appID, t_userID, t_zone.
    ''' Unlike the downloadRoster request it leads with appID and carries no branch part.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getDidNotShowUpRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_zone As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Argument order matches Order 0 to 2. Because all three parameters are String, passing
        ''' them in the wrong order still compiles.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_userID As String, ByVal t_zone As String)
            MyBase.New
            Me.appID = appID
            Me.t_userID = t_userID
            Me.t_zone = t_zone
        End Sub
    End Class

    ''' <summary>
    ''' Reply for getDidNotShowUp, holding one nullable array of whoDidNotShowUp in the service
    ''' namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getDidNotShowUpResponse

        ''' <summary>
        ''' A nil element becomes Nothing rather than an empty array, so a loop over this field
        ''' needs a Nothing guard.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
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
    ''' Request for getMapPoints, with eight string parts. The day is sent as three separate
    ''' strings, t_day, t_month and t_year, rather than as one date value, so this class does no
    ''' date formatting or checking.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getMapPointsRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_branchID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_staffID As String

        ''' <summary>
        ''' The three date parts are plain strings. Nothing here checks that they form a real date,
        ''' so a pair such as "31" and "2" is passed to the service unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_day As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_month As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)> _
        Public t_year As String

        ''' <summary>
        ''' t_zone comes last at Order 7, after the date parts, which differs from its position in
        ''' downloadRosterRequest (Order 3).
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)> _
        Public t_zone As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Eight positional String parameters follow the Order sequence 0 to 7. A swapped pair,
        ''' such as t_month and t_day, compiles silently and sends the values under the wrong
        ''' element names.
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
    ''' Reply for getMapPoints, holding one nullable array of gpsDTO.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getMapPointsResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
        Public ArrayOfGpsDTO() As gpsDTO

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Keeps the caller's array reference, the same as the other array replies.
        ''' </summary>
        Public Sub New(ByVal ArrayOfGpsDTO() As gpsDTO)
            MyBase.New
            Me.ArrayOfGpsDTO = ArrayOfGpsDTO
        End Sub
    End Class

    ''' <summary>
    ''' Request for requestHelp, with parts appID, t_userID, t_mobile. t_mobile is a String, so any
    ''' leading zeros or plus signs in the caller's text survive as given.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class requestHelpRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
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
    ''' Reply for requestHelp, holding a single Integer part.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class requestHelpResponse

        ''' <summary>
        ''' The brackets let the field be named int. Because no Name is set on the attribute, the
        ''' body element takes the field name, so it appears as an int element in the service
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
        Public [int] As Integer

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The parameter can be named int without brackets because int is not a VB keyword, and
        ''' Me.int selects the field rather than the parameter.
        ''' </summary>
        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class

    ''' <summary>
    ''' Request for getMessages, with only two parts, appID then t_userID.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getMessagesRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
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
    ''' Reply for getMessages, holding one nullable String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getMessagesResponse

        ''' <summary>
        ''' String is a VB keyword and VB ignores case, so the field name string must be bracketed.
        ''' IsNullable:=True sends Nothing as a nil element, which lets a reader tell Nothing apart
        ''' from an empty string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public [string] As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Here the parameter also needs brackets, since string is just as much a keyword as the
        ''' field name.
        ''' </summary>
        Public Sub New(ByVal [string] As String)
            MyBase.New
            Me.[string] = [string]
        End Sub
    End Class

    ''' <summary>
    ''' Request for getNewVersionHR. It declares no body members, so its SOAP body is empty and the
    ''' class exists only to give the operation a typed argument.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getNewVersionHRRequest

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Reply for getNewVersionHR, holding a single Double part named double.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getNewVersionHRResponse

        ''' <summary>
        ''' Double is a VB keyword, so the field must be bracketed. The element name still follows
        ''' the field name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
        Public [double] As Double

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.[double] = [double]
        End Sub
    End Class

    ''' <summary>
    ''' Request for saveSession, with eight string parts. The first is t_userID, followed by
    ''' t_branchCount and six short-named parts in Order 2 to 7.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class saveSessionRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_userID As String

        ''' <summary>
        ''' t_branchCount is typed String like every request part, so the caller converts any count
        ''' to text before building the message.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_branchCount As String

        ''' <summary>
        ''' t_n, t_c, t_em, t_ey, t_cv and t_am are carried as given, one element each, in the order
        ''' t_n, t_c, t_em, t_ey, t_cv, t_am.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_n As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_c As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_em As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_ey As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)> _
        Public t_cv As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)> _
        Public t_am As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The argument order matches Order 0 to 7. With eight String parameters, only the position
        ''' of an argument decides which element receives it.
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
    ''' Reply for saveSession, holding a single Integer named int, the same shape as the requestHelp
    ''' reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class saveSessionResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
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
    ''' Request for manuallyAdd, with ten string parts. A day is given as t_day, t_month and t_year.
    ''' A span is given as a start pair, t_fromHour and t_fromQuarter, and an end pair, t_toHour and
    ''' t_toQuarter.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class manuallyAddRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_staffID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_day As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_month As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_year As String

        ''' <summary>
        ''' The start and end parts are independent strings. Nothing here requires the start to come
        ''' before the end or the values to be numeric.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)> _
        Public t_fromHour As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)> _
        Public t_fromQuarter As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)> _
        Public t_toHour As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)> _
        Public t_toQuarter As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The ten parameters follow the Order sequence, so the call site must list the start pair
        ''' before the end pair. Passing t_toHour in the t_fromHour slot compiles and sends the
        ''' value under the wrong element.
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
    ''' Reply for manuallyAdd, holding a single Integer part named int.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class manuallyAddResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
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
    ''' Request for getNewVersion. Like getNewVersionHRRequest, it has no body members and so sends
    ''' an empty body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getNewVersionRequest

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Reply for getNewVersion, holding one Double, the same shape as the getNewVersionHR reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getNewVersionResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
        Public [double] As Double

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.[double] = [double]
        End Sub
    End Class

    ''' <summary>
    ''' Request for doCheckBranch, with six string parts. appID and t_appid are separate elements
    ''' with different names, so both must be set independently.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doCheckBranchRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_appid As String

        ''' <summary>
        ''' t_passcode sits at Order 2 as a plain string, between t_appid and t_branchid.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_passcode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_device As String

        ''' <summary>
        ''' t_country is the last part, at Order 5, after t_device.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_country As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Argument order follows Order 0 to 5. appID comes first and t_appid second, and confusing
        ''' the two compiles without error.
        ''' </summary>
        Public Sub New(ByVal appID As String, ByVal t_appid As String, ByVal t_passcode As String, ByVal t_branchid As String, ByVal t_device As String, ByVal t_country As String)
            MyBase.New
            Me.appID = appID
            Me.t_appid = t_appid
            Me.t_passcode = t_passcode
            Me.t_branchid = t_branchid
            Me.t_device = t_device
            Me.t_country = t_country
        End Sub
    End Class

    ''' <summary>
    ''' Reply for doCheckBranch, holding a single branchDTO object rather than an array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doCheckBranchResponse

        ''' <summary>
        ''' XmlElement IsNullable:=True lets a reply carry a nil element, which arrives as Nothing.
        ''' Code reading branchDTO should handle Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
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
    ''' Request for doClockInV1, with eight string parts: the two application identifiers, then
    ''' t_branchid, t_staffid, t_pic, t_zone, and the coordinates t_long and t_lat.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doClockInV1Request

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_staffid As String

        ''' <summary>
        ''' t_pic is a String, so any picture data has to be turned into text by the caller before
        ''' it is placed here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_pic As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_zone As String

        ''' <summary>
        ''' Longitude comes before latitude (Order 6, then 7). Both are text, so the decimal
        ''' separator is whatever the caller's formatting produced.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)> _
        Public t_long As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)> _
        Public t_lat As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Parameter order mirrors the element order, including longitude before latitude.
        ''' Reversing the last two arguments compiles and sends swapped coordinates.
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

    ''' <summary>
    ''' Reply for doClockInV1, holding one nullable String. This differs from the clock-out reply,
    ''' which is an Integer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doClockInV1Response

        ''' <summary>
        ''' Nothing is sent as a nil element, so a caller can get back Nothing as well as an empty
        ''' string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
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
    ''' Request for doClockOutV1. Its parts and their order are the same as in doClockInV1Request,
    ''' so a change to one request layout may need matching in the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doClockOutV1Request

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_branchid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_staffid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_pic As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_zone As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)> _
        Public t_long As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)> _
        Public t_lat As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The same eight-argument order as the clock-in constructor, with t_long before t_lat.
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

    ''' <summary>
    ''' Reply for doClockOutV1, holding a single Integer named int rather than the String the
    ''' clock-in reply returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doClockOutV1Response

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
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
    ''' Request for doGetHours. It carries only t_appid, with no appID part, unlike most requests
    ''' here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doGetHoursRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_appid As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal t_appid As String)
            MyBase.New
            Me.t_appid = t_appid
        End Sub
    End Class

    ''' <summary>
    ''' Reply for doGetHours, holding one Double named double.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doGetHoursResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
        Public [double] As Double

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [double] As Double)
            MyBase.New
            Me.[double] = [double]
        End Sub
    End Class

    ''' <summary>
    ''' Request for doCheckStaff. Its shape matches doCheckBranchRequest except that t_staffpasscode
    ''' takes Order 3 where the branch request has t_branchid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doCheckStaffRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_passcode As String

        ''' <summary>
        ''' t_staffpasscode is a separate element from t_passcode at Order 2, and both are sent as
        ''' plain strings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_staffpasscode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_device As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_country As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The constructor follows Order 0 to 5. t_passcode and t_staffpasscode are adjacent String
        ''' parameters, so passing them in the wrong order goes unnoticed by the compiler.
        ''' </summary>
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

    ''' <summary>
    ''' Reply for doCheckStaff, holding one nullable myStaffDTO object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doCheckStaffResponse

        ''' <summary>
        ''' A nil element becomes Nothing here, so a caller needs to check for Nothing before
        ''' reading members of myStaffDTO.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public myStaffDTO As myStaffDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal myStaffDTO As myStaffDTO)
            MyBase.New
            Me.myStaffDTO = myStaffDTO
        End Sub
    End Class

    ''' <summary>
    ''' Request for doGetRoster, with three parts: appID, t_appid, t_staffid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doGetRosterRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_appid As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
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

    ''' <summary>
    ''' Reply for doGetRoster, holding one nullable array of myRosterDTO.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class doGetRosterResponse

        ''' <summary>
        ''' As with the other array replies, Nothing and a zero-length array are distinct results.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
        Public ArrayOfMyRosterDTO() As myRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ArrayOfMyRosterDTO() As myRosterDTO)
            MyBase.New
            Me.ArrayOfMyRosterDTO = ArrayOfMyRosterDTO
        End Sub
    End Class

    ''' <summary>
    ''' Request for downloadRosterStaff. It resembles downloadRosterRequest but has no t_secret part
    ''' and adds t_staffID at Order 2, which shifts t_zone to Order 3 after it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class downloadRosterStaffRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_branchID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_staffID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_zone As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The arguments go in the order t_userID, t_branchID, t_staffID, t_zone, matching Order 0
        ''' to 3.
        ''' </summary>
        Public Sub New(ByVal t_userID As String, ByVal t_branchID As String, ByVal t_staffID As String, ByVal t_zone As String)
            MyBase.New
            Me.t_userID = t_userID
            Me.t_branchID = t_branchID
            Me.t_staffID = t_staffID
            Me.t_zone = t_zone
        End Sub
    End Class

    ''' <summary>
    ''' Reply for downloadRosterStaff. It uses the same element name and element type as
    ''' downloadRosterResponse, so both replies read the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class downloadRosterStaffResponse

        ''' <summary>
        ''' The two attributes are listed in the opposite order to the downloadRoster reply.
        ''' Attribute order has no effect, so the serialized form is identical.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True), _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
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
    ''' Request for getRosterByHour, with two parts: t_userID, then t_code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getRosterByHourRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_userID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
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

    ''' <summary>
    ''' Reply for getRosterByHour, holding one nullable array of chartRosterDTO.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class getRosterByHourResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0), _
         System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True)> _
        Public ArrayOfChartRosterDTO() As chartRosterDTO

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ArrayOfChartRosterDTO() As chartRosterDTO)
            MyBase.New
            Me.ArrayOfChartRosterDTO = ArrayOfChartRosterDTO
        End Sub
    End Class

    ''' <summary>
    ''' Request for sendRosterInvitation, with six string parts. The first is t_appID, spelled with
    ''' a capital ID, rather than the appID and t_appid parts used elsewhere, and the element name
    ''' follows that spelling.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class sendRosterInvitationRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_branchCode As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
        Public t_staffCode As String

        ''' <summary>
        ''' t_email, t_name and t_store follow the branch and staff codes at Order 3 to 5. No
        ''' address format is checked here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)> _
        Public t_email As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)> _
        Public t_name As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)> _
        Public t_store As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Six String parameters follow Order 0 to 5. Swapping t_email and t_name compiles and
        ''' sends each value under the other element.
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

    ''' <summary>
    ''' Reply for sendRosterInvitation, holding a single Integer named int.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class sendRosterInvitationResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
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
    ''' Request for welcomeEmail, with three parts: t_appID, t_email, t_name. This is the same
    ''' leading part as the invitation request, with no branch, staff or store parts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class welcomeEmailRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)> _
        Public t_appID As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)> _
        Public t_email As String

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)> _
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

    ''' <summary>
    ''' Reply for welcomeEmail, holding a single Integer named int, the same shape as the other
    ''' Integer replies in this file.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class welcomeEmailResponse

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://vendor.example/ServiceAWS/ClocksApp/", Order:=0)> _
        Public [int] As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal int As Integer)
            MyBase.New
            Me.int = int
        End Sub
    End Class
End Namespace
