' Provides the client side of the plugin SOAP service: the pluginSoap contract, the IsAgent
' response message types and pluginSoapClient, which sends calls over a channel. Each convenience
' method on the client packs plain arguments into a request message and its body. It then calls
' the contract method through the interface and unwraps the single result field from the response
' body. The interface-typed methods forward straight to the ClientBase channel, so both paths end
' in the same network call. The client must therefore be constructed with a resolvable endpoint
' before any call.
Imports System.Runtime.Serialization

Namespace service_plugin
    
    ''' <summary>
    ''' The parameterless and name-based client constructors look up their endpoint by this
    ''' configuration name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="service_plugin.pluginSoap")>  _
    Public Interface pluginSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetListOfPlugin", ReplyAction:="*")>  _
        Function GetListOfPlugin(ByVal request As changeproductkey.service_plugin.GetListOfPluginRequest) As changeproductkey.service_plugin.GetListOfPluginResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IsAgent", ReplyAction:="*")>  _
        Function IsAgent(ByVal request As changeproductkey.service_plugin.IsAgentRequest) As changeproductkey.service_plugin.IsAgentResponse
    End Interface
    
    ''' <summary>
    ''' IsWrapped is false, so the SOAP body holds the Body member directly with no extra wrapper
    ''' element; its element name and namespace come from the MessageBodyMember attribute below and
    ''' must match the response element the server sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IsAgentResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsAgentResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As changeproductkey.service_plugin.IsAgentResponseBody
        
        ''' <summary>
        ''' Leaves Body as Nothing; the second constructor sets it in one step.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As changeproductkey.service_plugin.IsAgentResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsAgentResponseBody
        
        ''' <summary>
        ''' Order 0 places IsAgentResult first in the body element; a reply that lacks this element
        ''' leaves it at False, the Boolean default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public IsAgentResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IsAgentResult As Boolean)
            MyBase.New
            Me.IsAgentResult = IsAgentResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Each instance works through the one channel that ClientBase provides; the five constructors
    ''' differ only in how the endpoint is found, either from configuration by name or from an
    ''' explicit binding and address.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class pluginSoapClient
        Inherits System.ServiceModel.ClientBase(Of changeproductkey.service_plugin.pluginSoap)
        Implements changeproductkey.service_plugin.pluginSoap
        
        ''' <summary>
        ''' With no arguments, ClientBase uses the configured endpoint for this contract, which
        ''' works only when the configuration holds exactly one such endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Raw message form: passes the caller's request object unchanged to the channel and
        ''' returns the reply as received.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetListOfPlugin(ByVal request As changeproductkey.service_plugin.GetListOfPluginRequest) As changeproductkey.service_plugin.GetListOfPluginResponse Implements changeproductkey.service_plugin.pluginSoap.GetListOfPlugin
            Return MyBase.Channel.GetListOfPlugin(request)
        End Function
        
        ''' <summary>
        ''' version, search and page are all strings and are copied as given into the request body,
        ''' so page "2" is sent as the text 2 with no parsing here; the call goes through the
        ''' interface cast, reaching the raw form above and then the channel.
        ''' </summary>
        Public Function GetListOfPlugin(ByVal version As String, ByVal search As String, ByVal page As String) As changeproductkey.service_plugin.ArrayOfItem
            Dim inValue As changeproductkey.service_plugin.GetListOfPluginRequest = New changeproductkey.service_plugin.GetListOfPluginRequest()
            inValue.Body = New changeproductkey.service_plugin.GetListOfPluginRequestBody()
            inValue.Body.version = version
            inValue.Body.search = search
            inValue.Body.page = page
            Dim retVal As changeproductkey.service_plugin.GetListOfPluginResponse = CType(Me,changeproductkey.service_plugin.pluginSoap).GetListOfPlugin(inValue)
            Return retVal.Body.GetListOfPluginResult
        End Function
        
        ''' <summary>
        ''' Implements pluginSoap.IsAgent under a different name, so on a pluginSoapClient variable
        ''' the name IsAgent resolves to the string overload below, and this message form is reached
        ''' only through a pluginSoap reference.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_plugin_pluginSoap_IsAgent(ByVal request As changeproductkey.service_plugin.IsAgentRequest) As changeproductkey.service_plugin.IsAgentResponse Implements changeproductkey.service_plugin.pluginSoap.IsAgent
            Return MyBase.Channel.IsAgent(request)
        End Function
        
        ''' <summary>
        ''' Builds a request whose body carries only the email, invokes IsAgent through the
        ''' interface cast, which lands in service_plugin_pluginSoap_IsAgent, and returns
        ''' IsAgentResult from the reply body.
        ''' </summary>
        Public Function IsAgent(ByVal email As String) As Boolean
            Dim inValue As changeproductkey.service_plugin.IsAgentRequest = New changeproductkey.service_plugin.IsAgentRequest()
            inValue.Body = New changeproductkey.service_plugin.IsAgentRequestBody()
            inValue.Body.email = email
            Dim retVal As changeproductkey.service_plugin.IsAgentResponse = CType(Me,changeproductkey.service_plugin.pluginSoap).IsAgent(inValue)
            Return retVal.Body.IsAgentResult
        End Function
    End Class
End Namespace
