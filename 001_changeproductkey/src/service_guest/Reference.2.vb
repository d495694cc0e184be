' Defines the data and message types a service client uses to exchange SOAP messages with a remote
' service in one shared XML namespace. PaymentMethodPrice and InvoiceInfo are data contracts: each
' keeps its values in private fields, exposes them through properties that raise PropertyChanged
' only when a value really changes, and carries unknown incoming elements in ExtensionData. The
' Request and Response classes are unwrapped message contracts that each hold a single Body
' object, and that object becomes the SOAP body element. The three ResponseBody classes carry one
' result value each, and a caller reads that value from Response.Body.
Option Strict On
Option Explicit On


Namespace Global.main.service_guest
    
    ''' <summary>
    ''' Price entry mapped to the "PaymentMethodPrice" contract; its setters raise PropertyChanged
    ''' so a bound view refreshes when a value is replaced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaymentMethodPrice", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PaymentMethodPrice
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The binary formatter skips this field because it is marked NonSerialized; the data
        ''' contract serializer fills it through the IExtensibleDataObject interface instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Backing store for days; starts at 0 until a value is set or deserialized.
        ''' </summary>
        Private daysField As Integer
        
        ''' <summary>
        ''' Backing store for price; starts at 0.0.
        ''' </summary>
        Private priceField As Double
        
        ''' <summary>
        ''' Backing store for beforediscount; starts at 0.0.
        ''' </summary>
        Private beforediscountField As Double
        
        ''' <summary>
        ''' Holds any XML elements the serializer could not match to a member, so they are written
        ''' back out if this same object is sent again. It is hidden from property grids because it
        ''' has no meaning to an editor.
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
        ''' IsRequired means deserialization throws if the days element is missing. Because the
        ''' field is an Integer, 0 is still written on output, never omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property days() As Integer
            Get
                Return Me.daysField
            End Get
            Set
                ' Value comparison skips both the store and the notification when nothing changes:
                ' setting 30 while days is already 30 raises no event.
                If (Me.daysField.Equals(value) <> true) Then
                    Me.daysField = value
                    Me.RaisePropertyChanged("days")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required like days, so a reply without a price element fails to deserialize rather than
        ''' silently yielding 0.0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property price() As Double
            Get
                Return Me.priceField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the
                ' event only on the first assignment; 0.0 and -0.0 also compare equal and raise
                ' nothing.
                If (Me.priceField.Equals(value) <> true) Then
                    Me.priceField = value
                    Me.RaisePropertyChanged("price")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Members without an Order are written first in alphabetical order (days, then price), and
        ''' members with an Order follow them. beforediscount is therefore always the third element,
        ''' and a reply with a different order will not bind.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property beforediscount() As Double
            Get
                Return Me.beforediscountField
            End Get
            Set
                If (Me.beforediscountField.Equals(value) <> true) Then
                    Me.beforediscountField = value
                    Me.RaisePropertyChanged("beforediscount")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB stores subscribers in the hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every property setter calls this only after it has stored the new value, so a handler
        ''' that reads the property sees the updated value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local before the null test, so a handler removed on
            ' another thread between the test and the call cannot cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run on the caller's thread before the setter returns; an exception
                ' thrown by a handler surfaces from the property assignment.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Invoice details mapped to the "InvoiceInfo" contract. All members are strings except the
    ''' required integer waiting, and every setter notifies on change in the same way as
    ''' PaymentMethodPrice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InvoiceInfo", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class InvoiceInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization; the data contract serializer fills it through
        ''' ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary payload without this field still deserialize, leaving it
        ''' Nothing. The same holds for every string field below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private keyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private priceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bankField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private accnoField As String
        
        ''' <summary>
        ''' The only field without OptionalField, in step with waiting being the only required data
        ''' member.
        ''' </summary>
        Private waitingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private contactemailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private emailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentnameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentcontactnoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentemailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentfbidField As String
        
        ''' <summary>
        ''' Keeps unmatched incoming elements so they survive a round trip, as in
        ''' PaymentMethodPrice.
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
        ''' EmitDefaultValue false means a key left as Nothing is omitted from the XML instead of
        ''' written as a nil element. On input, a missing key leaves the property Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                ' The comparison is by reference, not by content. A different string instance with
                ' the same text still counts as a change and raises the event, while assigning the
                ' same instance, or Nothing over Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.keyField, value) <> true) Then
                    Me.keyField = value
                    Me.RaisePropertyChanged("key")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Here price is a String, unlike the Double in PaymentMethodPrice, so the text is passed
        ''' through without parsing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property price() As String
            Get
                Return Me.priceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.priceField, value) <> true) Then
                    Me.priceField = value
                    Me.RaisePropertyChanged("price")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' key and price have no Order, so they come first in alphabetical order, followed by bank
        ''' (2), accno (3), waiting (4), and so on up to agentfbid (10).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property bank() As String
            Get
                Return Me.bankField
            End Get
            Set
                If (Object.ReferenceEquals(Me.bankField, value) <> true) Then
                    Me.bankField = value
                    Me.RaisePropertyChanged("bank")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Omitted from output when Nothing, like every other optional string member here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property accno() As String
            Get
                Return Me.accnoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.accnoField, value) <> true) Then
                    Me.accnoField = value
                    Me.RaisePropertyChanged("accno")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required and always written, even when the value is 0. A message missing waiting fails
        ''' to deserialize, while every string member may be absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property waiting() As Integer
            Get
                Return Me.waitingField
            End Get
            Set
                ' Integer comparison by value: assigning 1 twice raises the event once.
                If (Me.waitingField.Equals(value) <> true) Then
                    Me.waitingField = value
                    Me.RaisePropertyChanged("waiting")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional string at position 5; Nothing values are not emitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property contactemail() As String
            Get
                Return Me.contactemailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.contactemailField, value) <> true) Then
                    Me.contactemailField = value
                    Me.RaisePropertyChanged("contactemail")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional string at position 6.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.emailField, value) <> true) Then
                    Me.emailField = value
                    Me.RaisePropertyChanged("email")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional string at position 7.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property agentname() As String
            Get
                Return Me.agentnameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentnameField, value) <> true) Then
                    Me.agentnameField = value
                    Me.RaisePropertyChanged("agentname")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional string at position 8.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property agentcontactno() As String
            Get
                Return Me.agentcontactnoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentcontactnoField, value) <> true) Then
                    Me.agentcontactnoField = value
                    Me.RaisePropertyChanged("agentcontactno")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional string at position 9.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public Property agentemail() As String
            Get
                Return Me.agentemailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentemailField, value) <> true) Then
                    Me.agentemailField = value
                    Me.RaisePropertyChanged("agentemail")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Last member at Order 10, so it is written last.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public Property agentfbid() As String
            Get
                Return Me.agentfbidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentfbidField, value) <> true) Then
                    Me.agentfbidField = value
                    Me.RaisePropertyChanged("agentfbid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every setter in this class through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy guards against the subscriber list becoming empty between the test and
            ' the invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' With IsWrapped set to False, no operation wrapper element is added, so Body itself is
    ''' serialized as the single "Notice" element inside the SOAP body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NoticeRequest
        
        ''' <summary>
        ''' The element name and namespace here must match what the service expects, or the request
        ''' will not be dispatched to the intended operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Notice", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.NoticeRequestBody
        
        ''' <summary>
        ''' The serializer needs a parameterless constructor to create the message before filling
        ''' Body; Body stays Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that stores the given body as-is.
        ''' </summary>
        Public Sub New(ByVal Body As main.service_guest.NoticeRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Incoming reply whose single body element, "NoticeResponse", is bound to Body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NoticeResponse
        
        ''' <summary>
        ''' If the reply lacks this element, Body can remain Nothing, so check it before reading.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NoticeResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.NoticeResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.NoticeResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for GetExpiredDate, sent as a bare "GetExpiredDate" body element because
    ''' IsWrapped is False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDate", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for GetExpiredDate; the result value sits in Body.GetExpiredDateResult.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDateResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No Name is given, so the contract name is the class name in the shared namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateResponseBody
        
        ''' <summary>
        ''' Nullable Date: a nil or absent element gives Nothing. Reading .Value when HasValue is
        ''' False throws InvalidOperationException, so test HasValue first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetExpiredDateResult As System.Nullable(Of Date)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passing Nothing produces a body with no date.
        ''' </summary>
        Public Sub New(ByVal GetExpiredDateResult As System.Nullable(Of Date))
            MyBase.New
            Me.GetExpiredDateResult = GetExpiredDateResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for IsFixProductKey, unwrapped in the same way as the other requests.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IsFixProductKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsFixProductKey", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.IsFixProductKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.IsFixProductKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message; the answer is read from Body.IsFixProductKeyResult.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IsFixProductKeyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsFixProductKeyResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.IsFixProductKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.IsFixProductKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Body holding the Boolean answer of IsFixProductKey.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsFixProductKeyResponseBody
        
        ''' <summary>
        ''' A plain Boolean defaults to False, so a reply without this element cannot be told apart
        ''' from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public IsFixProductKeyResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IsFixProductKeyResult As Boolean)
            MyBase.New
            Me.IsFixProductKeyResult = IsFixProductKeyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for GetExpiredDateV2, carried as a "GetExpiredDateV2" element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateV2Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDateV2", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateV2RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateV2RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for GetExpiredDateV2; the date sits in Body.GetExpiredDateV2Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateV2Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDateV2Response", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateV2ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateV2ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as GetExpiredDateResponseBody, but bound to the V2 result element name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateV2ResponseBody
        
        ''' <summary>
        ''' Nothing when the service sends no date; check HasValue before using Value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetExpiredDateV2Result As System.Nullable(Of Date)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetExpiredDateV2Result As System.Nullable(Of Date))
            MyBase.New
            Me.GetExpiredDateV2Result = GetExpiredDateV2Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for GetExpiredDateV3, carried as a "GetExpiredDateV3" element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateV3Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDateV3", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateV3RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateV3RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for GetExpiredDateV3; the date sits in Body.GetExpiredDateV3Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetExpiredDateV3Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetExpiredDateV3Response", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.GetExpiredDateV3ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.GetExpiredDateV3ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as the other expiry bodies, with the field name matching the V3 result element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetExpiredDateV3ResponseBody
        
        ''' <summary>
        ''' May be Nothing; as with the other two variants, test HasValue before using Value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetExpiredDateV3Result As System.Nullable(Of Date)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetExpiredDateV3Result As System.Nullable(Of Date))
            MyBase.New
            Me.GetExpiredDateV3Result = GetExpiredDateV3Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for RegisterUser, sent as a bare "RegisterUser" element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterUser", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RegisterUserRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.RegisterUserRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for RegisterUser, bound from the "RegisterUserResponse" element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterUserResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterUserResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RegisterUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_guest.RegisterUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for RegisterUserV2; it follows the same unwrapped single-body pattern as
    ''' every request above.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RegisterUserV2Request
        
        ''' <summary>
        ''' The element name "RegisterUserV2" decides which service operation receives this message.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RegisterUserV2", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_guest.RegisterUserV2RequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing for the serializer to fill.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's body directly, with no copy or validation.
        ''' </summary>
        Public Sub New(ByVal Body As main.service_guest.RegisterUserV2RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
End Namespace
