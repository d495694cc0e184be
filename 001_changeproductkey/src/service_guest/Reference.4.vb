' Declares the client-side SOAP contract for the guest service, together with two enumerations
' that travel inside its messages. Each operation in guestSoap takes one request message object
' and returns one response message object. A caller builds a request, invokes the operation
' through a channel or client that implements the interface, and reads the matching response. The
' Action strings bind each method to the SOAP action header the server dispatches on. The enums
' are serialized by member name inside data contracts in the same XML namespace.
Imports System.Runtime.Serialization

Namespace Global.main.service_guest
    
    ''' <summary>
    ''' ConfigurationName is the contract name that an endpoint entry in the application
    ''' configuration must use, so changing it without changing that entry leaves the client unable
    ''' to find its endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="service_guest.guestSoap")>  _
    Public Interface guestSoap
        
        ''' <summary>
        ''' Every operation here sets ReplyAction to the wildcard, so the client accepts a reply
        ''' whatever action header it carries; only the outgoing Action has to match what the server
        ''' expects, and each one is the service namespace followed by the operation name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Notice", ReplyAction:="*")>  _
        Function Notice(ByVal request As NoticeRequest) As NoticeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetExpiredDate", ReplyAction:="*")>  _
        Function GetExpiredDate(ByVal request As GetExpiredDateRequest) As GetExpiredDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IsFixProductKey", ReplyAction:="*")>  _
        Function IsFixProductKey(ByVal request As IsFixProductKeyRequest) As IsFixProductKeyResponse
        
        ''' <summary>
        ''' GetExpiredDate, GetExpiredDateV2 and GetExpiredDateV3 are separate operations with
        ''' separate actions and message types, and the server tells them apart by action header
        ''' alone, so the caller picks the variant by which method it invokes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetExpiredDateV2", ReplyAction:="*")>  _
        Function GetExpiredDateV2(ByVal request As GetExpiredDateV2Request) As GetExpiredDateV2Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetExpiredDateV3", ReplyAction:="*")>  _
        Function GetExpiredDateV3(ByVal request As GetExpiredDateV3Request) As GetExpiredDateV3Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegisterUser", ReplyAction:="*")>  _
        Function RegisterUser(ByVal request As RegisterUserRequest) As RegisterUserResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegisterUserV2", ReplyAction:="*")>  _
        Function RegisterUserV2(ByVal request As RegisterUserV2Request) As RegisterUserV2Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ValidateProductKey", ReplyAction:="*")>  _
        Function ValidateProductKey(ByVal request As ValidateProductKeyRequest) As ValidateProductKeyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ProductKeyInfo", ReplyAction:="*")>  _
        Function ProductKeyInfo(ByVal request As ProductKeyInfoRequest) As ProductKeyInfoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendBug", ReplyAction:="*")>  _
        Function SendBug(ByVal request As SendBugRequest) As SendBugResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendSuggest", ReplyAction:="*")>  _
        Function SendSuggest(ByVal request As SendSuggestRequest) As SendSuggestResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetProblemTarget", ReplyAction:="*")>  _
        Function GetProblemTarget(ByVal request As GetProblemTargetRequest) As GetProblemTargetResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SetProblemTarget", ReplyAction:="*")>  _
        Function SetProblemTarget(ByVal request As SetProblemTargetRequest) As SetProblemTargetResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RemoveProblemTarget", ReplyAction:="*")>  _
        Function RemoveProblemTarget(ByVal request As RemoveProblemTargetRequest) As RemoveProblemTargetResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetMemberCount", ReplyAction:="*")>  _
        Function GetMemberCount(ByVal request As GetMemberCountRequest) As GetMemberCountResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SetMemberCount", ReplyAction:="*")>  _
        Function SetMemberCount(ByVal request As SetMemberCountRequest) As SetMemberCountResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CurrencyExchange", ReplyAction:="*")>  _
        Function CurrencyExchange(ByVal request As CurrencyExchangeRequest) As CurrencyExchangeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPaymentMethod", ReplyAction:="*")>  _
        Function GetPaymentMethod(ByVal request As GetPaymentMethodRequest) As GetPaymentMethodResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPaymentMethodV2", ReplyAction:="*")>  _
        Function GetPaymentMethodV2(ByVal request As GetPaymentMethodV2Request) As GetPaymentMethodV2Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SendPayment", ReplyAction:="*")>  _
        Function SendPayment(ByVal request As SendPaymentRequest) As SendPaymentResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetLatestVersion", ReplyAction:="*")>  _
        Function GetLatestVersion(ByVal request As GetLatestVersionRequest) As GetLatestVersionResponse
    End Interface
    
    ''' <summary>
    ''' The EnumMember attributes set no Value, so each member is written to XML as its name, for
    ''' example Red as the text Red rather than 2; renaming a member changes what goes over the
    ''' wire, while the numbers only matter inside the program.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="notice_item_color", [Namespace]:="http://tempuri.org/")>  _
    Public Enum notice_item_color
        
        ''' <summary>
        ''' Blue is 0, so a field of this type that is never assigned holds Blue and is sent as
        ''' Blue.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Blue = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Yellow = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Red = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Green = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        White = 4
    End Enum
    
    ''' <summary>
    ''' Uses the same name-based wire form as notice_item_color, so a received value that matches
    ''' neither member name fails deserialization instead of mapping to a number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="paypalserver", [Namespace]:="http://tempuri.org/")>  _
    Public Enum paypalserver
        
        ''' <summary>
        ''' production is 0, so a paypalserver field left at its default selects production, not
        ''' sandbox.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        production = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        sandbox = 1
    End Enum
End Namespace
