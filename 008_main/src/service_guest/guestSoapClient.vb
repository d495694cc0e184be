Namespace service_guest
    
    ''' <summary>
    ''' Gives the desktop client typed calls to the guest service over a WCF channel supplied by
    ''' ClientBase. Every operation has two members: one takes the request message object and hands
    ''' it straight to MyBase.Channel, and the other builds that request from plain arguments, sends
    ''' it through the guestSoap interface and unwraps a single result field from the response body.
    ''' The channel is created and opened on the first call and then shared by every later call on
    ''' the same instance. A transport error, a timeout or a SOAP fault surfaces as an exception
    ''' from the call, and a faulted instance cannot carry further calls, so it has to be aborted
    ''' and replaced.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class guestSoapClient
        Inherits System.ServiceModel.ClientBase(Of main.service_guest.guestSoap)
        Implements main.service_guest.guestSoap
        
        ''' <summary>
        ''' Reads binding and address from the one client endpoint in the application configuration
        ''' whose contract is guestSoap. ClientBase throws InvalidOperationException when there is
        ''' no such entry or more than one, so this constructor works only when exactly one entry
        ''' exists.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element whose name attribute equals endpointConfigurationName and
        ''' takes both binding and address from it. A name with no match fails here, during
        ''' construction, before any service call is made.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the same named configuration entry, but remoteAddress replaces the configured
        ''' address, so one entry can point at a different server. The string must parse as an
        ''' absolute URI, or building the EndpointAddress fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but takes a ready EndpointAddress, which can also carry an
        ''' identity or headers. Binding settings still come from the named configuration entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code and ignores the configuration file for both binding
        ''' and address. The binding must be able to carry the SOAP messages this contract
        ''' exchanges, or the first call fails.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level form of Notice, hidden from IntelliSense by EditorBrowsable Advanced. It
        ''' forwards the request untouched to the channel, which serializes the Body member as the
        ''' SOAP body and blocks until the reply arrives or the binding's send timeout expires.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Notice(ByVal request As main.service_guest.NoticeRequest) As main.service_guest.NoticeResponse Implements main.service_guest.guestSoap.Notice
            Return MyBase.Channel.Notice(request)
        End Function
        
        ''' <summary>
        ''' Convenience form: wraps email and version into a new NoticeRequest body and returns only
        ''' NoticeResult. The rest of the response object is discarded.
        ''' </summary>
        Public Function Notice(ByVal email As String, ByVal version As String) As main.service_guest.notice_item
            Dim inValue As main.service_guest.NoticeRequest = New main.service_guest.NoticeRequest()
            inValue.Body = New main.service_guest.NoticeRequestBody()
            inValue.Body.email = email
            inValue.Body.version = version
            ' Casting Me to guestSoap routes the call through the interface, so it reaches
            ' whichever member implements Notice in the contract rather than this overload. The
            ' same cast lets the other wrappers reach implementations that carry prefixed names.
            Dim retVal As main.service_guest.NoticeResponse = CType(Me,main.service_guest.guestSoap).Notice(inValue)
            ' Body is read without a check, so a reply object with no body raises
            ' NullReferenceException here instead of returning Nothing.
            Return retVal.Body.NoticeResult
        End Function
        
        ''' <summary>
        ''' Implements the contract's GetExpiredDate under a prefixed name, so on this class the
        ''' name GetExpiredDate belongs only to the email overload below. Code holding a guestSoap
        ''' reference still calls this member as GetExpiredDate.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_GetExpiredDate(ByVal request As main.service_guest.GetExpiredDateRequest) As main.service_guest.GetExpiredDateResponse Implements main.service_guest.guestSoap.GetExpiredDate
            Return MyBase.Channel.GetExpiredDate(request)
        End Function
        
        ''' <summary>
        ''' Returns Nullable(Of Date). When the result holds no value, HasValue is False and reading
        ''' Value throws InvalidOperationException, so callers have to test HasValue first.
        ''' </summary>
        Public Function GetExpiredDate(ByVal email As String) As System.Nullable(Of Date)
            Dim inValue As main.service_guest.GetExpiredDateRequest = New main.service_guest.GetExpiredDateRequest()
            inValue.Body = New main.service_guest.GetExpiredDateRequestBody()
            inValue.Body.email = email
            Dim retVal As main.service_guest.GetExpiredDateResponse = CType(Me,main.service_guest.guestSoap).GetExpiredDate(inValue)
            Return retVal.Body.GetExpiredDateResult
        End Function
        
        ''' <summary>
        ''' Prefixed implementation of IsFixProductKey. It and the other prefixed members below are
        ''' reachable by these names on the class and by their contract names through guestSoap.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_IsFixProductKey(ByVal request As main.service_guest.IsFixProductKeyRequest) As main.service_guest.IsFixProductKeyResponse Implements main.service_guest.guestSoap.IsFixProductKey
            Return MyBase.Channel.IsFixProductKey(request)
        End Function
        
        ''' <summary>
        ''' Sends only the product key and returns the service's Boolean verdict as it arrives. No
        ''' check of the key's format happens on this side, so an empty or malformed key still makes
        ''' a round trip.
        ''' </summary>
        Public Function IsFixProductKey(ByVal productkey As String) As Boolean
            Dim inValue As main.service_guest.IsFixProductKeyRequest = New main.service_guest.IsFixProductKeyRequest()
            inValue.Body = New main.service_guest.IsFixProductKeyRequestBody()
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.IsFixProductKeyResponse = CType(Me,main.service_guest.guestSoap).IsFixProductKey(inValue)
            Return retVal.Body.IsFixProductKeyResult
        End Function
        
        ''' <summary>
        ''' Unlike GetExpiredDate, the V2 contract member keeps its own name. The two overloads
        ''' differ only in parameter types, so a call with a GetExpiredDateV2Request binds here and
        ''' a call with two strings binds below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetExpiredDateV2(ByVal request As main.service_guest.GetExpiredDateV2Request) As main.service_guest.GetExpiredDateV2Response Implements main.service_guest.guestSoap.GetExpiredDateV2
            Return MyBase.Channel.GetExpiredDateV2(request)
        End Function
        
        ''' <summary>
        ''' Adds the client version string to the GetExpiredDate fields. Each versioned operation is
        ''' a separate contract member, so moving a caller from one to another changes which service
        ''' operation runs, not just which arguments are sent.
        ''' </summary>
        Public Function GetExpiredDateV2(ByVal email As String, ByVal version As String) As System.Nullable(Of Date)
            Dim inValue As main.service_guest.GetExpiredDateV2Request = New main.service_guest.GetExpiredDateV2Request()
            inValue.Body = New main.service_guest.GetExpiredDateV2RequestBody()
            inValue.Body.email = email
            inValue.Body.version = version
            Dim retVal As main.service_guest.GetExpiredDateV2Response = CType(Me,main.service_guest.guestSoap).GetExpiredDateV2(inValue)
            Return retVal.Body.GetExpiredDateV2Result
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetExpiredDateV3(ByVal request As main.service_guest.GetExpiredDateV3Request) As main.service_guest.GetExpiredDateV3Response Implements main.service_guest.guestSoap.GetExpiredDateV3
            Return MyBase.Channel.GetExpiredDateV3(request)
        End Function
        
        ''' <summary>
        ''' Adds productkey to the V2 fields and returns the same kind of optional date, so the
        ''' HasValue check described for GetExpiredDate applies here as well.
        ''' </summary>
        Public Function GetExpiredDateV3(ByVal email As String, ByVal version As String, ByVal productkey As String) As System.Nullable(Of Date)
            Dim inValue As main.service_guest.GetExpiredDateV3Request = New main.service_guest.GetExpiredDateV3Request()
            inValue.Body = New main.service_guest.GetExpiredDateV3RequestBody()
            inValue.Body.email = email
            inValue.Body.version = version
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.GetExpiredDateV3Response = CType(Me,main.service_guest.guestSoap).GetExpiredDateV3(inValue)
            Return retVal.Body.GetExpiredDateV3Result
        End Function
        
        ''' <summary>
        ''' Message-level registration call. Its reply object exposes the full response body, where
        ''' the overload below keeps only the Boolean.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegisterUser(ByVal request As main.service_guest.RegisterUserRequest) As main.service_guest.RegisterUserResponse Implements main.service_guest.guestSoap.RegisterUser
            Return MyBase.Channel.RegisterUser(request)
        End Function
        
        ''' <summary>
        ''' Copies the four strings into the body field by field and returns only the Boolean
        ''' result. A False reply and a service failure are separate outcomes, because errors arrive
        ''' as exceptions from the call rather than as False.
        ''' </summary>
        Public Function RegisterUser(ByVal email As String, ByVal name As String, ByVal password As String, ByVal fbid As String) As Boolean
            Dim inValue As main.service_guest.RegisterUserRequest = New main.service_guest.RegisterUserRequest()
            inValue.Body = New main.service_guest.RegisterUserRequestBody()
            inValue.Body.email = email
            inValue.Body.name = name
            inValue.Body.password = password
            inValue.Body.fbid = fbid
            Dim retVal As main.service_guest.RegisterUserResponse = CType(Me,main.service_guest.guestSoap).RegisterUser(inValue)
            Return retVal.Body.RegisterUserResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RegisterUserV2(ByVal request As main.service_guest.RegisterUserV2Request) As main.service_guest.RegisterUserV2Response Implements main.service_guest.guestSoap.RegisterUserV2
            Return MyBase.Channel.RegisterUserV2(request)
        End Function
        
        ''' <summary>
        ''' Second registration form: the same four fields plus productkey, sent to the separate
        ''' RegisterUserV2 operation.
        ''' </summary>
        Public Function RegisterUserV2(ByVal email As String, ByVal name As String, ByVal password As String, ByVal fbid As String, ByVal productkey As String) As Boolean
            Dim inValue As main.service_guest.RegisterUserV2Request = New main.service_guest.RegisterUserV2Request()
            inValue.Body = New main.service_guest.RegisterUserV2RequestBody()
            inValue.Body.email = email
            inValue.Body.name = name
            inValue.Body.password = password
            inValue.Body.fbid = fbid
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.RegisterUserV2Response = CType(Me,main.service_guest.guestSoap).RegisterUserV2(inValue)
            Return retVal.Body.RegisterUserV2Result
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_ValidateProductKey(ByVal request As main.service_guest.ValidateProductKeyRequest) As main.service_guest.ValidateProductKeyResponse Implements main.service_guest.guestSoap.ValidateProductKey
            Return MyBase.Channel.ValidateProductKey(request)
        End Function
        
        ''' <summary>
        ''' ValidateProductKey is a separate contract member from IsFixProductKey, although both
        ''' take only a key and return a Boolean. Which check each one makes is decided by the
        ''' service.
        ''' </summary>
        Public Function ValidateProductKey(ByVal productkey As String) As Boolean
            Dim inValue As main.service_guest.ValidateProductKeyRequest = New main.service_guest.ValidateProductKeyRequest()
            inValue.Body = New main.service_guest.ValidateProductKeyRequestBody()
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.ValidateProductKeyResponse = CType(Me,main.service_guest.guestSoap).ValidateProductKey(inValue)
            Return retVal.Body.ValidateProductKeyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_ProductKeyInfo(ByVal request As main.service_guest.ProductKeyInfoRequest) As main.service_guest.ProductKeyInfoResponse Implements main.service_guest.guestSoap.ProductKeyInfo
            Return MyBase.Channel.ProductKeyInfo(request)
        End Function
        
        ''' <summary>
        ''' Returns the ProductKeyInfoData object from the reply, so details beyond a yes or no
        ''' about the key come back in a single round trip.
        ''' </summary>
        Public Function ProductKeyInfo(ByVal productkey As String) As main.service_guest.ProductKeyInfoData
            Dim inValue As main.service_guest.ProductKeyInfoRequest = New main.service_guest.ProductKeyInfoRequest()
            inValue.Body = New main.service_guest.ProductKeyInfoRequestBody()
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.ProductKeyInfoResponse = CType(Me,main.service_guest.guestSoap).ProductKeyInfo(inValue)
            Return retVal.Body.ProductKeyInfoResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendBug(ByVal request As main.service_guest.SendBugRequest) As main.service_guest.SendBugResponse Implements main.service_guest.guestSoap.SendBug
            Return MyBase.Channel.SendBug(request)
        End Function
        
        ''' <summary>
        ''' The eleven arguments map one to one onto the SendBug body. expdate is a plain Date, so a
        ''' caller with no expiry still has to pass some value. The whole picture array goes into
        ''' one message, so its size counts against the binding's message size limits.
        ''' </summary>
        Public Function SendBug(ByVal sender As String, ByVal contactbyemail As Boolean, ByVal contact As String, ByVal os As String, ByVal ie As String, ByVal uac As Boolean, ByVal appversion As String, ByVal expdate As Date, ByVal title As String, ByVal msg As String, ByVal picture() As Byte) As String
            Dim inValue As main.service_guest.SendBugRequest = New main.service_guest.SendBugRequest()
            inValue.Body = New main.service_guest.SendBugRequestBody()
            inValue.Body.sender = sender
            inValue.Body.contactbyemail = contactbyemail
            inValue.Body.contact = contact
            inValue.Body.os = os
            inValue.Body.ie = ie
            inValue.Body.uac = uac
            inValue.Body.appversion = appversion
            inValue.Body.expdate = expdate
            inValue.Body.title = title
            inValue.Body.msg = msg
            inValue.Body.picture = picture
            Dim retVal As main.service_guest.SendBugResponse = CType(Me,main.service_guest.guestSoap).SendBug(inValue)
            Return retVal.Body.SendBugResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendSuggest(ByVal request As main.service_guest.SendSuggestRequest) As main.service_guest.SendSuggestResponse Implements main.service_guest.guestSoap.SendSuggest
            Return MyBase.Channel.SendSuggest(request)
        End Function
        
        ''' <summary>
        ''' Like SendBug without os, ie, uac and expdate, but the parameters are ordered
        ''' differently, with appversion last. A positional call therefore cannot be copied from a
        ''' SendBug call.
        ''' </summary>
        Public Function SendSuggest(ByVal sender As String, ByVal contactbyemail As Boolean, ByVal contact As String, ByVal title As String, ByVal msg As String, ByVal picture() As Byte, ByVal appversion As String) As String
            Dim inValue As main.service_guest.SendSuggestRequest = New main.service_guest.SendSuggestRequest()
            inValue.Body = New main.service_guest.SendSuggestRequestBody()
            inValue.Body.sender = sender
            inValue.Body.contactbyemail = contactbyemail
            inValue.Body.contact = contact
            inValue.Body.title = title
            inValue.Body.msg = msg
            inValue.Body.picture = picture
            inValue.Body.appversion = appversion
            Dim retVal As main.service_guest.SendSuggestResponse = CType(Me,main.service_guest.guestSoap).SendSuggest(inValue)
            Return retVal.Body.SendSuggestResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetProblemTarget(ByVal request As main.service_guest.GetProblemTargetRequest) As main.service_guest.GetProblemTargetResponse Implements main.service_guest.guestSoap.GetProblemTarget
            Return MyBase.Channel.GetProblemTarget(request)
        End Function
        
        ''' <summary>
        ''' Takes no arguments but still sends a request holding an empty body object. The target
        ''' list comes back as an ArrayOfString.
        ''' </summary>
        Public Function GetProblemTarget() As main.service_guest.ArrayOfString
            Dim inValue As main.service_guest.GetProblemTargetRequest = New main.service_guest.GetProblemTargetRequest()
            inValue.Body = New main.service_guest.GetProblemTargetRequestBody()
            Dim retVal As main.service_guest.GetProblemTargetResponse = CType(Me,main.service_guest.guestSoap).GetProblemTarget(inValue)
            Return retVal.Body.GetProblemTargetResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_SetProblemTarget(ByVal request As main.service_guest.SetProblemTargetRequest) As main.service_guest.SetProblemTargetResponse Implements main.service_guest.guestSoap.SetProblemTarget
            Return MyBase.Channel.SetProblemTarget(request)
        End Function
        
        ''' <summary>
        ''' Sends a single target key to SetProblemTarget and returns the service's Boolean.
        ''' RemoveProblemTarget below takes the key in the same form.
        ''' </summary>
        Public Function SetProblemTarget(ByVal targetkey As String) As Boolean
            Dim inValue As main.service_guest.SetProblemTargetRequest = New main.service_guest.SetProblemTargetRequest()
            inValue.Body = New main.service_guest.SetProblemTargetRequestBody()
            inValue.Body.targetkey = targetkey
            Dim retVal As main.service_guest.SetProblemTargetResponse = CType(Me,main.service_guest.guestSoap).SetProblemTarget(inValue)
            Return retVal.Body.SetProblemTargetResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_RemoveProblemTarget(ByVal request As main.service_guest.RemoveProblemTargetRequest) As main.service_guest.RemoveProblemTargetResponse Implements main.service_guest.guestSoap.RemoveProblemTarget
            Return MyBase.Channel.RemoveProblemTarget(request)
        End Function
        
        ''' <summary>
        ''' Counterpart of SetProblemTarget with the same single targetkey field. There is no
        ''' client-side check, so an unknown key goes to the service as is.
        ''' </summary>
        Public Function RemoveProblemTarget(ByVal targetkey As String) As Boolean
            Dim inValue As main.service_guest.RemoveProblemTargetRequest = New main.service_guest.RemoveProblemTargetRequest()
            inValue.Body = New main.service_guest.RemoveProblemTargetRequestBody()
            inValue.Body.targetkey = targetkey
            Dim retVal As main.service_guest.RemoveProblemTargetResponse = CType(Me,main.service_guest.guestSoap).RemoveProblemTarget(inValue)
            Return retVal.Body.RemoveProblemTargetResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_GetMemberCount(ByVal request As main.service_guest.GetMemberCountRequest) As main.service_guest.GetMemberCountResponse Implements main.service_guest.guestSoap.GetMemberCount
            Return MyBase.Channel.GetMemberCount(request)
        End Function
        
        ''' <summary>
        ''' Batch query: one ArrayOfString of keys goes in and one array of TargetMemberCountData
        ''' comes out, saving a round trip per key. Results are not matched back to the keys on this
        ''' side.
        ''' </summary>
        Public Function GetMemberCount(ByVal targetkey As main.service_guest.ArrayOfString) As main.service_guest.TargetMemberCountData()
            Dim inValue As main.service_guest.GetMemberCountRequest = New main.service_guest.GetMemberCountRequest()
            inValue.Body = New main.service_guest.GetMemberCountRequestBody()
            inValue.Body.targetkey = targetkey
            Dim retVal As main.service_guest.GetMemberCountResponse = CType(Me,main.service_guest.guestSoap).GetMemberCount(inValue)
            Return retVal.Body.GetMemberCountResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetMemberCount(ByVal request As main.service_guest.SetMemberCountRequest) As main.service_guest.SetMemberCountResponse Implements main.service_guest.guestSoap.SetMemberCount
            Return MyBase.Channel.SetMemberCount(request)
        End Function
        
        ''' <summary>
        ''' Sends a target name with an Integer member count. Any Integer, including zero or a
        ''' negative value, is accepted here and passed through unchanged.
        ''' </summary>
        Public Function SetMemberCount(ByVal target As String, ByVal member As Integer) As Boolean
            Dim inValue As main.service_guest.SetMemberCountRequest = New main.service_guest.SetMemberCountRequest()
            inValue.Body = New main.service_guest.SetMemberCountRequestBody()
            inValue.Body.target = target
            inValue.Body.member = member
            Dim retVal As main.service_guest.SetMemberCountResponse = CType(Me,main.service_guest.guestSoap).SetMemberCount(inValue)
            Return retVal.Body.SetMemberCountResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CurrencyExchange(ByVal request As main.service_guest.CurrencyExchangeRequest) As main.service_guest.CurrencyExchangeResponse Implements main.service_guest.guestSoap.CurrencyExchange
            Return MyBase.Channel.CurrencyExchange(request)
        End Function
        
        ''' <summary>
        ''' The conversion runs on the service: for example, Amount 10 with two currency codes
        ''' returns whatever Double the service computes. Double carries binary rounding, so results
        ''' should be compared with a tolerance, not for equality.
        ''' </summary>
        Public Function CurrencyExchange(ByVal Amount As Double, ByVal CurrencyFrom As String, ByVal CurrencyTo As String) As Double
            Dim inValue As main.service_guest.CurrencyExchangeRequest = New main.service_guest.CurrencyExchangeRequest()
            inValue.Body = New main.service_guest.CurrencyExchangeRequestBody()
            inValue.Body.Amount = Amount
            inValue.Body.CurrencyFrom = CurrencyFrom
            inValue.Body.CurrencyTo = CurrencyTo
            Dim retVal As main.service_guest.CurrencyExchangeResponse = CType(Me,main.service_guest.guestSoap).CurrencyExchange(inValue)
            Return retVal.Body.CurrencyExchangeResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_GetPaymentMethod(ByVal request As main.service_guest.GetPaymentMethodRequest) As main.service_guest.GetPaymentMethodResponse Implements main.service_guest.guestSoap.GetPaymentMethod
            Return MyBase.Channel.GetPaymentMethod(request)
        End Function
        
        ''' <summary>
        ''' Looks up payment methods for a product key and returns a single PaymentMethodItem. The
        ''' V2 overload below also sends the user's email.
        ''' </summary>
        Public Function GetPaymentMethod(ByVal productkey As String) As main.service_guest.PaymentMethodItem
            Dim inValue As main.service_guest.GetPaymentMethodRequest = New main.service_guest.GetPaymentMethodRequest()
            inValue.Body = New main.service_guest.GetPaymentMethodRequestBody()
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.GetPaymentMethodResponse = CType(Me,main.service_guest.guestSoap).GetPaymentMethod(inValue)
            Return retVal.Body.GetPaymentMethodResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetPaymentMethodV2(ByVal request As main.service_guest.GetPaymentMethodV2Request) As main.service_guest.GetPaymentMethodV2Response Implements main.service_guest.guestSoap.GetPaymentMethodV2
            Return MyBase.Channel.GetPaymentMethodV2(request)
        End Function
        
        ''' <summary>
        ''' Sends email alongside productkey to the separate GetPaymentMethodV2 operation. The
        ''' result type is the same as in the first form.
        ''' </summary>
        Public Function GetPaymentMethodV2(ByVal email As String, ByVal productkey As String) As main.service_guest.PaymentMethodItem
            Dim inValue As main.service_guest.GetPaymentMethodV2Request = New main.service_guest.GetPaymentMethodV2Request()
            inValue.Body = New main.service_guest.GetPaymentMethodV2RequestBody()
            inValue.Body.email = email
            inValue.Body.productkey = productkey
            Dim retVal As main.service_guest.GetPaymentMethodV2Response = CType(Me,main.service_guest.guestSoap).GetPaymentMethodV2(inValue)
            Return retVal.Body.GetPaymentMethodV2Result
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendPayment(ByVal request As main.service_guest.SendPaymentRequest) As main.service_guest.SendPaymentResponse Implements main.service_guest.guestSoap.SendPayment
            Return MyBase.Channel.SendPayment(request)
        End Function
        
        ''' <summary>
        ''' Sends payment details with the receipt as raw bytes. paymentmethod and paymentunit are
        ''' passed as plain Integers with no range check here, and the reply is an InvoiceInfo
        ''' object.
        ''' </summary>
        Public Function SendPayment(ByVal email As String, ByVal contactemail As String, ByVal currency As String, ByVal receipt() As Byte, ByVal agentid As String, ByVal paymentmethod As Integer, ByVal paymentunit As Integer) As main.service_guest.InvoiceInfo
            Dim inValue As main.service_guest.SendPaymentRequest = New main.service_guest.SendPaymentRequest()
            inValue.Body = New main.service_guest.SendPaymentRequestBody()
            inValue.Body.email = email
            inValue.Body.contactemail = contactemail
            inValue.Body.currency = currency
            inValue.Body.receipt = receipt
            inValue.Body.agentid = agentid
            inValue.Body.paymentmethod = paymentmethod
            inValue.Body.paymentunit = paymentunit
            Dim retVal As main.service_guest.SendPaymentResponse = CType(Me,main.service_guest.guestSoap).SendPayment(inValue)
            Return retVal.Body.SendPaymentResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_guest_guestSoap_GetLatestVersion(ByVal request As main.service_guest.GetLatestVersionRequest) As main.service_guest.GetLatestVersionResponse Implements main.service_guest.guestSoap.GetLatestVersion
            Return MyBase.Channel.GetLatestVersion(request)
        End Function
        
        ''' <summary>
        ''' With includebeta True, beta builds are included in the service's answer. The version
        ''' comes back as a String, and plain string order ranks "1.10" before "1.9", so comparing
        ''' it with the running version needs a parsed comparison.
        ''' </summary>
        Public Function GetLatestVersion(ByVal includebeta As Boolean) As String
            Dim inValue As main.service_guest.GetLatestVersionRequest = New main.service_guest.GetLatestVersionRequest()
            inValue.Body = New main.service_guest.GetLatestVersionRequestBody()
            inValue.Body.includebeta = includebeta
            Dim retVal As main.service_guest.GetLatestVersionResponse = CType(Me,main.service_guest.guestSoap).GetLatestVersion(inValue)
            Return retVal.Body.GetLatestVersionResult
        End Function
    End Class
End Namespace
