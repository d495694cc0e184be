' Client-side contracts and proxy for a SOAP plugin service with two operations: listing plugins,
' and checking whether an email belongs to an agent. Each call travels as a request message whose
' unwrapped body holds the parameters, and comes back as a response message whose body holds one
' result. The convenience overloads of pluginSoapClient build that wrapper and body, send it
' through the service contract interface to the ClientBase channel, and unwrap the result. Plugin
' entries are item objects, a subclass of baseitem. Every data-member setter in both classes
' raises baseitem's change notification.
Option Strict On
Option Explicit On


Namespace service_plugin
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfItem", [Namespace]:="http://tempuri.org/", ItemName:="item")>  _
    <System.SerializableAttribute()>  _
    Partial Public Class ArrayOfItem
        Inherits System.Collections.Generic.List(Of pluginmanager.service_plugin.item)
        
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="item", [Namespace]:="http://tempuri.org/")>  _
    <System.SerializableAttribute()>  _
    Partial Public Class item
        Inherits pluginmanager.service_plugin.baseitem
        
        ''' <summary>
        ''' Unlike the fields marked OptionalField, block is required on the wire: its property is
        ''' IsRequired, so a reply item without a block element fails to deserialize.
        ''' </summary>
        Private blockField As Boolean
        
        ''' <summary>
        ''' OptionalField applies to the Serializable formatter path, where it lets older payloads
        ''' without this field load with it left Nothing; under the data contract, the property's
        ''' DataMember settings govern the wire format.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nameField As String
        
        ''' <summary>
        ''' The property returns this same array, so editing its bytes in place changes the item
        ''' without raising PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private iconField() As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private descField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private versionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private minappversionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private maxappversionField As String
        
        ''' <summary>
        ''' Like block, this field is not optional and its property is IsRequired, so every item
        ''' sent or received carries a date.
        ''' </summary>
        Private dateField As Date
        
        ''' <summary>
        ''' Members without an Order value sort ahead of ordered ones, alphabetically, and base
        ''' members come first. An item therefore serializes as viewid, userid, key, then block,
        ''' name, icon, desc, version, minappversion, maxappversion, date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property block() As Boolean
            Get
                Return Me.blockField
            End Get
            Set
                ' Only a real change updates the field and raises PropertyChanged("block");
                ' assigning True to a block that is already True does nothing.
                If (Me.blockField.Equals(value) <> true) Then
                    Me.blockField = value
                    Me.RaisePropertyChanged("block")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue False drops the element when name is Nothing, and a reply without it
        ''' leaves name Nothing rather than failing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' The test is reference identity, not text. Assigning a different String instance
                ' with the same characters still stores it and raises PropertyChanged, while
                ' reassigning the very same instance does not. Every String and Byte() setter in
                ' this namespace follows this rule.
                If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                    Me.nameField = value
                    Me.RaisePropertyChanged("name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 ranks members within item only. Because base members are written first, icon
        ''' follows block and name even though key in baseitem also has Order 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property icon() As Byte()
            Get
                Return Me.iconField
            End Get
            Set
                If (Object.ReferenceEquals(Me.iconField, value) <> true) Then
                    Me.iconField = value
                    Me.RaisePropertyChanged("icon")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property desc() As String
            Get
                Return Me.descField
            End Get
            Set
                If (Object.ReferenceEquals(Me.descField, value) <> true) Then
                    Me.descField = value
                    Me.RaisePropertyChanged("desc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.versionField, value) <> true) Then
                    Me.versionField = value
                    Me.RaisePropertyChanged("version")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The minimum and maximum host versions travel as plain strings; nothing here parses or
        ''' compares them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property minappversion() As String
            Get
                Return Me.minappversionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.minappversionField, value) <> true) Then
                    Me.minappversionField = value
                    Me.RaisePropertyChanged("minappversion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property maxappversion() As String
            Get
                Return Me.maxappversionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.maxappversionField, value) <> true) Then
                    Me.maxappversionField = value
                    Me.RaisePropertyChanged("maxappversion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired with the default EmitDefaultValue means date is always written, even at
        ''' Date's default value, and a reply that lacks it fails to deserialize. Order 7 makes it
        ''' the last element of an item.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property [date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                ' Date.Equals compares ticks only, so assigning the same instant with a different
                ' Kind counts as no change and keeps the stored Kind.
                If (Me.dateField.Equals(value) <> true) Then
                    Me.dateField = value
                    Me.RaisePropertyChanged("date")
                End If
            End Set
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="baseitem", [Namespace]:="http://tempuri.org/")>  _
    <System.SerializableAttribute()>  _
    <System.Runtime.Serialization.KnownTypeAttribute(GetType(pluginmanager.service_plugin.item))>  _
    Partial Public Class baseitem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements the data contract does not know, so they survive a read-modify-write
        ''' round trip; NonSerialized keeps this field out of the Serializable formatter path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private viewidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private useridField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private keyField As String
        
        ''' <summary>
        ''' Browsable False hides it from property grids; unlike the other setters, this one raises
        ''' no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' viewid, userid and key are inherited by every item and serialize ahead of item's own
        ''' members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property viewid() As String
            Get
                Return Me.viewidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.viewidField, value) <> true) Then
                    Me.viewidField = value
                    Me.RaisePropertyChanged("viewid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property userid() As String
            Get
                Return Me.useridField
            End Get
            Set
                If (Object.ReferenceEquals(Me.useridField, value) <> true) Then
                    Me.useridField = value
                    Me.RaisePropertyChanged("userid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.keyField, value) <> true) Then
                    Me.keyField = value
                    Me.RaisePropertyChanged("key")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every data-member setter in baseitem and item after the field is updated. The
        ''' name passed is the lowercase member name, for example "date" for the bracketed [date]
        ''' property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so the item subclass can signal the base class event, because Visual Basic
        ''' lets only the declaring class use RaiseEvent on it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetListOfPluginRequest
        
        ''' <summary>
        ''' With IsWrapped False, this body itself becomes the message's single body element, named
        ''' GetListOfPlugin, carrying version, search and page.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetListOfPlugin", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As pluginmanager.service_plugin.GetListOfPluginRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As pluginmanager.service_plugin.GetListOfPluginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the plugin list query as three strings, version, search and page, serialized in that
    ''' order by their Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class GetListOfPluginRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public version As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public search As String
        
        ''' <summary>
        ''' page is a String like the others. EmitDefaultValue False omits any of the three fields
        ''' left Nothing, so an unset search sends no search element at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public page As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal version As String, ByVal search As String, ByVal page As String)
            MyBase.New
            Me.version = version
            Me.search = search
            Me.page = page
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class GetListOfPluginResponse
        
        ''' <summary>
        ''' Mirrors the request wrapper: the reply's body element, GetListOfPluginResponse, maps
        ''' onto Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetListOfPluginResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As pluginmanager.service_plugin.GetListOfPluginResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As pluginmanager.service_plugin.GetListOfPluginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class GetListOfPluginResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue False means a reply without this element leaves the field Nothing, and
        ''' GetListOfPlugin(version, search, page) returns that Nothing as is. An empty list arrives
        ''' as an empty ArrayOfItem instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetListOfPluginResult As pluginmanager.service_plugin.ArrayOfItem
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetListOfPluginResult As pluginmanager.service_plugin.ArrayOfItem)
            MyBase.New
            Me.GetListOfPluginResult = GetListOfPluginResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IsAgentRequest
        
        ''' <summary>
        ''' The request body element is named IsAgent, matching the operation, with the same
        ''' unwrapped layout as GetListOfPlugin.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsAgent", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As pluginmanager.service_plugin.IsAgentRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As pluginmanager.service_plugin.IsAgentRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class IsAgentRequestBody
        
        ''' <summary>
        ''' Omitted from the request when Nothing, so IsAgent(Nothing) sends a body with no email
        ''' element.
        ''' </summary>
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
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IsAgentResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsAgentResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As pluginmanager.service_plugin.IsAgentResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As pluginmanager.service_plugin.IsAgentResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class IsAgentResponseBody
        
        ''' <summary>
        ''' Unlike the other members, this one leaves EmitDefaultValue at its default, so False is
        ''' still written. A reply missing the element leaves the field False, because it is not
        ''' IsRequired.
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
    ''' ConfigurationName ties the client endpoint configuration to this contract under the name
    ''' service_plugin.pluginSoap. ReplyAction "*" accepts a reply with any action header.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="service_plugin.pluginSoap")>  _
    Public Interface pluginSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetListOfPlugin", ReplyAction:="*")>  _
        Function GetListOfPlugin(ByVal request As pluginmanager.service_plugin.GetListOfPluginRequest) As pluginmanager.service_plugin.GetListOfPluginResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IsAgent", ReplyAction:="*")>  _
        Function IsAgent(ByVal request As pluginmanager.service_plugin.IsAgentRequest) As pluginmanager.service_plugin.IsAgentResponse
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class pluginSoapClient
        Inherits System.ServiceModel.ClientBase(Of pluginmanager.service_plugin.pluginSoap)
        Implements pluginmanager.service_plugin.pluginSoap
        
        ''' <summary>
        ''' Reads this contract's endpoint from the application configuration; ClientBase throws
        ''' when the configuration has none, or more than one, to choose from.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects one named endpoint, which is needed when the configuration declares several for
        ''' this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and behaviors but replaces its address with
        ''' remoteAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and address from code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Raw message form that the interface requires; EditorBrowsable Advanced hides it from
        ''' routine IntelliSense lists, which steers callers to the string overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetListOfPlugin(ByVal request As pluginmanager.service_plugin.GetListOfPluginRequest) As pluginmanager.service_plugin.GetListOfPluginResponse Implements pluginmanager.service_plugin.pluginSoap.GetListOfPlugin
            ' ClientBase creates the channel from the configured binding and address on first use.
            ' The call blocks until a reply arrives, and a fault surfaces as an exception.
            Return MyBase.Channel.GetListOfPlugin(request)
        End Function
        
        Public Function GetListOfPlugin(ByVal version As String, ByVal search As String, ByVal page As String) As pluginmanager.service_plugin.ArrayOfItem
            Dim inValue As pluginmanager.service_plugin.GetListOfPluginRequest = New pluginmanager.service_plugin.GetListOfPluginRequest()
            inValue.Body = New pluginmanager.service_plugin.GetListOfPluginRequestBody()
            inValue.Body.version = version
            inValue.Body.search = search
            inValue.Body.page = page
            ' Calls through the pluginSoap interface, which lands in the message-contract overload
            ' above and from there on the channel; only the item list is returned from the reply
            ' wrapper.
            Dim retVal As pluginmanager.service_plugin.GetListOfPluginResponse = CType(Me,pluginmanager.service_plugin.pluginSoap).GetListOfPlugin(inValue)
            Return retVal.Body.GetListOfPluginResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function service_plugin_pluginSoap_IsAgent(ByVal request As pluginmanager.service_plugin.IsAgentRequest) As pluginmanager.service_plugin.IsAgentResponse Implements pluginmanager.service_plugin.pluginSoap.IsAgent
            ' Named service_plugin_pluginSoap_IsAgent but bound by Implements to
            ' pluginSoap.IsAgent, which leaves the public name IsAgent for the email overload
            ' below.
            Return MyBase.Channel.IsAgent(request)
        End Function
        
        Public Function IsAgent(ByVal email As String) As Boolean
            Dim inValue As pluginmanager.service_plugin.IsAgentRequest = New pluginmanager.service_plugin.IsAgentRequest()
            inValue.Body = New pluginmanager.service_plugin.IsAgentRequestBody()
            inValue.Body.email = email
            ' The cast is required here: no public method named IsAgent accepts an IsAgentRequest,
            ' so the message form can be reached only through the interface.
            Dim retVal As pluginmanager.service_plugin.IsAgentResponse = CType(Me,pluginmanager.service_plugin.pluginSoap).IsAgent(inValue)
            ' Returns False both for a negative answer and for a reply that omitted IsAgentResult.
            Return retVal.Body.IsAgentResult
        End Function
    End Class
End Namespace
