' Describes the SOAP messages a WCF client exchanges with the guest service: product key checks
' and lookups, bug and suggestion reports, problem targets, member counts and a currency exchange
' request. Each request or response class is an unwrapped message contract with a single Body
' member, so that member's name becomes the element sitting directly in the SOAP body. The body
' classes defined here are data contracts, and their fields become the child elements of that
' element in ascending Order. A caller fills a body, passes it to the matching request constructor
' and hands the request to the channel. The reply is read into a response whose Body carries the
' result field; no state is shared between the classes.
Namespace Global.main.service_guest

    ''' <summary>
    ''' Holds the reply to the RegisterUserV2 call. The channel reads the RegisterUserV2Response
    ''' element from the SOAP body into Body, and callers read the outcome from Body's members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterUserV2Response

        ''' <summary>
        ''' With IsWrapped false, no extra wrapper element surrounds this member, so Name and
        ''' Namespace here are exactly what the reply element must carry for the body to map onto
        ''' this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterUserV2Response", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RegisterUserV2ResponseBody

        ''' <summary>
        ''' Leaves Body as Nothing until the field is assigned directly or filled when a reply is
        ''' read.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given body reference as is, with no check for Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As main.service_guest.RegisterUserV2ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Request message for the ValidateProductKey operation. Build a ValidateProductKeyRequestBody
    ''' holding the key, then pass it to the second constructor before sending.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ValidateProductKeyRequest

        ''' <summary>
        ''' Worked example: with a body whose productkey is "ABC", the SOAP body holds one
        ''' ValidateProductKey element containing a productkey child with text ABC, with both
        ''' elements in the same namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ValidateProductKey", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.ValidateProductKeyRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.ValidateProductKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Its contract namespace matches the one on the request's body member, so the productkey child
    ''' is qualified in the same namespace as its ValidateProductKey parent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ValidateProductKeyRequestBody

        ''' <summary>
        ''' EmitDefaultValue false means a Nothing key is left out of the XML entirely, so the
        ''' service sees no parameter at all. An empty string is not the default value, so it is
        ''' still written as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public productkey As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Sets the key only; any formatting or trimming is left to the caller.
        ''' </summary>
        Public Sub New(ByVal productkey As String)
            MyBase.New
            Me.productkey = productkey
        End Sub
    End Class

    ''' <summary>
    ''' Reply to ValidateProductKey. The result is read from ValidateProductKeyResponseBody through
    ''' Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ValidateProductKeyResponse

        ''' <summary>
        ''' The element name is the operation name with Response appended; the same pattern holds
        ''' for every response message here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ValidateProductKeyResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.ValidateProductKeyResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.ValidateProductKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as ValidateProductKeyRequest with the same single productkey field. Only the
    ''' ProductKeyInfo element name on the body member sets the two requests apart in the SOAP body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ProductKeyInfoRequest

        ''' <summary>
        ''' Serialized as the ProductKeyInfo element, whose child is the productkey field of
        ''' ProductKeyInfoRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ProductKeyInfo", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.ProductKeyInfoRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.ProductKeyInfoRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Carries the key for ProductKeyInfo. Its layout matches ValidateProductKeyRequestBody, so the
    ''' same value can be sent through either operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ProductKeyInfoRequestBody

        ''' <summary>
        ''' A Nothing key is omitted from the XML; an empty string is sent as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public productkey As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal productkey As String)
            MyBase.New
            Me.productkey = productkey
        End Sub
    End Class

    ''' <summary>
    ''' Deserialized content of the ProductKeyInfo reply. Its single result field holds the
    ''' structured key information.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ProductKeyInfoResponseBody

        ''' <summary>
        ''' Read from the ProductKeyInfoResult element. If the reply omits that element, the field
        ''' stays Nothing, so callers must check before dereferencing it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ProductKeyInfoResult As main.service_guest.ProductKeyInfoData

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ProductKeyInfoResult As main.service_guest.ProductKeyInfoData)
            MyBase.New
            Me.ProductKeyInfoResult = ProductKeyInfoResult
        End Sub
    End Class

    ''' <summary>
    ''' Request message for SendBug. It wraps a SendBugRequestBody that holds the report together
    ''' with details of the sender's environment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendBugRequest

        ''' <summary>
        ''' The SendBug element is written directly in the SOAP body, and its children are the
        ''' eleven SendBugRequestBody fields in Order 0 to 10.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendBug", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendBugRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendBugRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Bug report payload. Reference-type fields set to Nothing are dropped from the XML. The
    ''' Boolean and Date fields have no EmitDefaultValue false, so they are always written, even
    ''' when left at their defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendBugRequestBody

        ''' <summary>
        ''' A Nothing sender is omitted rather than sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sender As String

        ''' <summary>
        ''' Always written, so an unset flag reaches the service as an explicit false.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public contactbyemail As Boolean

        ''' <summary>
        ''' Omitted when Nothing. It is sent independently of contactbyemail; neither value is
        ''' checked against the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public contact As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public os As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public ie As String

        ''' <summary>
        ''' Like contactbyemail, this Boolean is always emitted, so False goes on the wire when
        ''' unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public uac As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public appversion As String

        ''' <summary>
        ''' Date is a value type and this member lacks EmitDefaultValue false, so it is always
        ''' serialized. If it is never assigned, Date's default value is sent, not an absent
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public expdate As Date

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public title As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public msg As String

        ''' <summary>
        ''' The serializer writes the bytes as base64 text. Nothing omits the element, while an
        ''' empty array still produces an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public picture() As Byte

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Parameters follow the same sequence as the Order values, so positional arguments line up
        ''' with wire order. Seven of them are String, so swapping two of them compiles without
        ''' warning and sends the wrong values.
        ''' </summary>
        Public Sub New(ByVal sender As String, ByVal contactbyemail As Boolean, ByVal contact As String, ByVal os As String, ByVal ie As String, ByVal uac As Boolean, ByVal appversion As String, ByVal expdate As Date, ByVal title As String, ByVal msg As String, ByVal picture() As Byte)
            MyBase.New
            Me.sender = sender
            Me.contactbyemail = contactbyemail
            Me.contact = contact
            Me.os = os
            Me.ie = ie
            Me.uac = uac
            Me.appversion = appversion
            Me.expdate = expdate
            Me.title = title
            Me.msg = msg
            Me.picture = picture
        End Sub
    End Class

    ''' <summary>
    ''' Reply to SendBug. Its body is read from the SendBugResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendBugResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendBugResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendBugResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendBugResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Request message for SendSuggest. It wraps a SendSuggestRequestBody with the suggestion text
    ''' and optional attachment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSuggestRequest

        ''' <summary>
        ''' Written as the SendSuggest element; its children follow SendSuggestRequestBody's Order
        ''' values 0 to 6.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSuggest", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendSuggestRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendSuggestRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Shares several field names with SendBugRequestBody but has no os, ie, uac or expdate. Its
    ''' Order values differ as well: appversion is 6 here and comes last, after picture. Do not copy
    ''' Order numbers between the two classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendSuggestRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public sender As String

        ''' <summary>
        ''' Always emitted, so False is sent explicitly when unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public contactbyemail As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public contact As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public title As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public msg As String

        ''' <summary>
        ''' Sent as base64 text when set; Nothing drops the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public picture() As Byte

        ''' <summary>
        ''' Placed last on the wire, after picture, unlike SendBugRequestBody where appversion comes
        ''' before expdate.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public appversion As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Argument order matches the Order values, with picture before appversion. This differs
        ''' from SendBugRequestBody's constructor, where appversion comes before title, so calls
        ''' cannot be converted between the two by position.
        ''' </summary>
        Public Sub New(ByVal sender As String, ByVal contactbyemail As Boolean, ByVal contact As String, ByVal title As String, ByVal msg As String, ByVal picture() As Byte, ByVal appversion As String)
            MyBase.New
            Me.sender = sender
            Me.contactbyemail = contactbyemail
            Me.contact = contact
            Me.title = title
            Me.msg = msg
            Me.picture = picture
            Me.appversion = appversion
        End Sub
    End Class

    ''' <summary>
    ''' Reply to SendSuggest. Body holds a single string result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendSuggestResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendSuggestResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendSuggestResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendSuggestResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Result holder for SendSuggest. Unlike SendBug's reply, the outcome here is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SendSuggestResponseBody

        ''' <summary>
        ''' Stays Nothing when the reply has no SendSuggestResult element; EmitDefaultValue false
        ''' also keeps a Nothing value out of the XML if this class is serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendSuggestResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SendSuggestResult As String)
            MyBase.New
            Me.SendSuggestResult = SendSuggestResult
        End Sub
    End Class

    ''' <summary>
    ''' Body for GetProblemTarget with no members, so the request carries an empty element. Unlike
    ''' every other body class here, its DataContractAttribute names no namespace, so the serializer
    ''' falls back to a contract namespace derived from the CLR namespace. With no members, no child
    ''' element depends on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class GetProblemTargetRequestBody

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Reply body for GetProblemTarget. It returns a list typed as ArrayOfString.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetProblemTargetResponseBody

        ''' <summary>
        ''' Nothing when the reply omits the result element. Callers must check before enumerating
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetProblemTargetResult As main.service_guest.ArrayOfString

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal GetProblemTargetResult As main.service_guest.ArrayOfString)
            MyBase.New
            Me.GetProblemTargetResult = GetProblemTargetResult
        End Sub
    End Class

    ''' <summary>
    ''' Request message for SetProblemTarget. Its payload type is SetProblemTargetRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetProblemTargetRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetProblemTarget", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SetProblemTargetRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SetProblemTargetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Reply to SetProblemTarget. The Boolean outcome is read through Body.SetProblemTargetResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetProblemTargetResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetProblemTargetResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SetProblemTargetResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SetProblemTargetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Boolean result holder for SetProblemTarget.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetProblemTargetResponseBody

        ''' <summary>
        ''' Always written when serialized. When reading a reply, IsRequired is not set, so a
        ''' missing element leaves the field False, which looks the same as an explicit False
        ''' result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetProblemTargetResult As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SetProblemTargetResult As Boolean)
            MyBase.New
            Me.SetProblemTargetResult = SetProblemTargetResult
        End Sub
    End Class

    ''' <summary>
    ''' Request message for RemoveProblemTarget. It sends one target key inside
    ''' RemoveProblemTargetRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RemoveProblemTargetRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RemoveProblemTarget", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RemoveProblemTargetRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.RemoveProblemTargetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Carries a single key as a String, while GetMemberCountRequestBody's field of the same name
    ''' holds an ArrayOfString.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RemoveProblemTargetRequestBody

        ''' <summary>
        ''' Omitted when Nothing, so the service receives no targetkey element at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public targetkey As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal targetkey As String)
            MyBase.New
            Me.targetkey = targetkey
        End Sub
    End Class

    ''' <summary>
    ''' Reply to RemoveProblemTarget, read from the RemoveProblemTargetResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RemoveProblemTargetResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RemoveProblemTargetResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RemoveProblemTargetResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.RemoveProblemTargetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Request message for GetMemberCount. Its body sends several keys in one call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetMemberCountRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMemberCount", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetMemberCountRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetMemberCountRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Payload for GetMemberCount. The keys travel as one ArrayOfString element named targetkey.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetMemberCountRequestBody

        ''' <summary>
        ''' A Nothing list is dropped from the XML instead of being sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public targetkey As main.service_guest.ArrayOfString

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal targetkey As main.service_guest.ArrayOfString)
            MyBase.New
            Me.targetkey = targetkey
        End Sub
    End Class

    ''' <summary>
    ''' Reply to GetMemberCount; its body type is GetMemberCountResponseBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetMemberCountResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetMemberCountResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetMemberCountResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetMemberCountResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Request message for SetMemberCount. It wraps a target name and an integer count.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetMemberCountRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetMemberCount", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SetMemberCountRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SetMemberCountRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Payload for SetMemberCount: target is written first at Order 0, then member at Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetMemberCountRequestBody

        ''' <summary>
        ''' Omitted when Nothing. Example: New SetMemberCountRequestBody(Nothing, 5) serializes only
        ''' a member element holding 5.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public target As String

        ''' <summary>
        ''' Integer without EmitDefaultValue false, so zero is always sent. Example: target "x" with
        ''' member 0 produces both elements, the second holding 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public member As Integer

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Arguments map one to one onto the two fields, with no range check on member.
        ''' </summary>
        Public Sub New(ByVal target As String, ByVal member As Integer)
            MyBase.New
            Me.target = target
            Me.member = member
        End Sub
    End Class

    ''' <summary>
    ''' Reply to SetMemberCount, holding a SetMemberCountResponseBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetMemberCountResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetMemberCountResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SetMemberCountResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SetMemberCountResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Boolean result holder for SetMemberCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class SetMemberCountResponseBody

        ''' <summary>
        ''' If the reply lacks this element, the field keeps its default False, the same value as a
        ''' reported False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetMemberCountResult As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SetMemberCountResult As Boolean)
            MyBase.New
            Me.SetMemberCountResult = SetMemberCountResult
        End Sub
    End Class

    ''' <summary>
    ''' Request message for CurrencyExchange. It wraps a CurrencyExchangeRequestBody under the
    ''' CurrencyExchange element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CurrencyExchangeRequest

        ''' <summary>
        ''' As with the other unwrapped requests, this element sits directly in the SOAP body, and
        ''' its name has to match the operation name the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CurrencyExchange", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.CurrencyExchangeRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.CurrencyExchangeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

End Namespace
