Namespace Global.main.service_guest

    ''' <summary>
    ''' Arguments for Notice: the account and the running version, both left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NoticeRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public version As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal version As String)
            MyBase.New
            Me.email = email
            Me.version = version
        End Sub
    End Class

    ''' <summary>
    ''' Nothing when the service has no notice to show.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NoticeResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public NoticeResult As main.service_guest.notice_item

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal NoticeResult As main.service_guest.notice_item)
            MyBase.New
            Me.NoticeResult = NoticeResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String)
            MyBase.New
            Me.email = email
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsFixProductKeyRequestBody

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateV2RequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public version As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal version As String)
            MyBase.New
            Me.email = email
            Me.version = version
        End Sub
    End Class

    ''' <summary>
    ''' V3 sends the product key along with the account and version; the three go out in this order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateV3RequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public version As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public productkey As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal version As String, ByVal productkey As String)
            MyBase.New
            Me.email = email
            Me.version = version
            Me.productkey = productkey
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RegisterUserRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public name As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public password As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public fbid As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal name As String, ByVal password As String, ByVal fbid As String)
            MyBase.New
            Me.email = email
            Me.name = name
            Me.password = password
            Me.fbid = fbid
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RegisterUserResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RegisterUserResult As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal RegisterUserResult As Boolean)
            MyBase.New
            Me.RegisterUserResult = RegisterUserResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RegisterUserV2RequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public name As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public password As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public fbid As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public productkey As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal name As String, ByVal password As String, ByVal fbid As String, ByVal productkey As String)
            MyBase.New
            Me.email = email
            Me.name = name
            Me.password = password
            Me.fbid = fbid
            Me.productkey = productkey
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RegisterUserV2ResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RegisterUserV2Result As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal RegisterUserV2Result As Boolean)
            MyBase.New
            Me.RegisterUserV2Result = RegisterUserV2Result
        End Sub
    End Class

    ''' <summary>
    ''' A reply without the element reads as False, the same as a refused key.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ValidateProductKeyResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ValidateProductKeyResult As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal ValidateProductKeyResult As Boolean)
            MyBase.New
            Me.ValidateProductKeyResult = ValidateProductKeyResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ProductKeyInfoResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ProductKeyInfoResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.ProductKeyInfoResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.ProductKeyInfoResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Nothing when the reply omits this element; the form takes Nothing as a failed send.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendBugResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendBugResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SendBugResult As String)
            MyBase.New
            Me.SendBugResult = SendBugResult
        End Sub
    End Class

    ''' <summary>
    ''' GetProblemTarget takes no arguments, so its body element is sent empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetProblemTargetRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetProblemTarget", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetProblemTargetRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetProblemTargetRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetProblemTargetResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetProblemTargetResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetProblemTargetResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetProblemTargetResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SetProblemTargetRequestBody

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RemoveProblemTargetResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RemoveProblemTargetResult As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal RemoveProblemTargetResult As Boolean)
            MyBase.New
            Me.RemoveProblemTargetResult = RemoveProblemTargetResult
        End Sub
    End Class

    ''' <summary>
    ''' One entry for each key the service holds a count for; keys it does not know are not in the array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetMemberCountResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetMemberCountResult As main.service_guest.TargetMemberCountData()

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal GetMemberCountResult As main.service_guest.TargetMemberCountData())
            MyBase.New
            Me.GetMemberCountResult = GetMemberCountResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CurrencyExchangeRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Amount As Double

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public CurrencyFrom As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public CurrencyTo As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Amount As Double, ByVal CurrencyFrom As String, ByVal CurrencyTo As String)
            MyBase.New
            Me.Amount = Amount
            Me.CurrencyFrom = CurrencyFrom
            Me.CurrencyTo = CurrencyTo
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CurrencyExchangeResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CurrencyExchangeResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.CurrencyExchangeResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.CurrencyExchangeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CurrencyExchangeResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public CurrencyExchangeResult As Double

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal CurrencyExchangeResult As Double)
            MyBase.New
            Me.CurrencyExchangeResult = CurrencyExchangeResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPaymentMethodRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPaymentMethod", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetPaymentMethodRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetPaymentMethodRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPaymentMethodRequestBody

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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPaymentMethodResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPaymentMethodResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetPaymentMethodResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetPaymentMethodResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPaymentMethodResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetPaymentMethodResult As main.service_guest.PaymentMethodItem

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal GetPaymentMethodResult As main.service_guest.PaymentMethodItem)
            MyBase.New
            Me.GetPaymentMethodResult = GetPaymentMethodResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPaymentMethodV2Request

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPaymentMethodV2", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetPaymentMethodV2RequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetPaymentMethodV2RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPaymentMethodV2RequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public productkey As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal productkey As String)
            MyBase.New
            Me.email = email
            Me.productkey = productkey
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPaymentMethodV2Response

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPaymentMethodV2Response", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetPaymentMethodV2ResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetPaymentMethodV2ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPaymentMethodV2ResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetPaymentMethodV2Result As main.service_guest.PaymentMethodItem

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal GetPaymentMethodV2Result As main.service_guest.PaymentMethodItem)
            MyBase.New
            Me.GetPaymentMethodV2Result = GetPaymentMethodV2Result
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendPaymentRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPayment", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendPaymentRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendPaymentRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendPaymentRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public contactemail As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public currency As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public receipt() As Byte

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public agentid As String

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public paymentmethod As Integer

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public paymentunit As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal email As String, ByVal contactemail As String, ByVal currency As String, ByVal receipt() As Byte, ByVal agentid As String, ByVal paymentmethod As Integer, ByVal paymentunit As Integer)
            MyBase.New
            Me.email = email
            Me.contactemail = contactemail
            Me.currency = currency
            Me.receipt = receipt
            Me.agentid = agentid
            Me.paymentmethod = paymentmethod
            Me.paymentunit = paymentunit
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendPaymentResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendPaymentResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.SendPaymentResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.SendPaymentResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SendPaymentResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendPaymentResult As main.service_guest.InvoiceInfo

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SendPaymentResult As main.service_guest.InvoiceInfo)
            MyBase.New
            Me.SendPaymentResult = SendPaymentResult
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLatestVersionRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLatestVersion", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetLatestVersionRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetLatestVersionRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLatestVersionRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public includebeta As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal includebeta As Boolean)
            MyBase.New
            Me.includebeta = includebeta
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLatestVersionResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLatestVersionResponse", Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetLatestVersionResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As main.service_guest.GetLatestVersionResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetLatestVersionResponseBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLatestVersionResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal GetLatestVersionResult As String)
            MyBase.New
            Me.GetLatestVersionResult = GetLatestVersionResult
        End Sub
    End Class
End Namespace
