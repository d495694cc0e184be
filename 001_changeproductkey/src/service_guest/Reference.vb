' Defines serializable data contracts for notices, product key info, target member counts and
' payment methods with their payment types, plus a string list. Each class pairs private backing
' fields with public properties. The DataContractSerializer reads and writes those properties by
' contract name and member Order, and the setters raise PropertyChanged to notify listeners. The
' classes hold no logic beyond that. Nesting runs from PaymentMethodItem through its paymenttype
' array to each PaymentMethodType's unitprice array. Unknown incoming elements are kept in each
' class's ExtensionData, so a received object can be serialized again without losing them.
Namespace Global.main.service_guest
    
    ''' <summary>
    ''' Notice record. Members without an Order come first on the wire, in alphabetical order, so
    ''' the element sequence is Color, Title, Message, Duration, Width, Url. An element out of this
    ''' sequence is not read into its member, and a required one then counts as missing.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="notice_item", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class notice_item
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds received elements that match no member here. NonSerialized keeps it out of the
        ''' Serializable (binary) form, so only data contract round trips preserve it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ColorField As notice_item_color
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of a payload that lacks this field succeed,
        ''' leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TitleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MessageField As String
        
        ''' <summary>
        ''' Duration and Width carry no OptionalField mark, unlike the string fields, and their
        ''' properties are IsRequired.
        ''' </summary>
        Private DurationField As Integer
        
        Private WidthField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UrlField As String
        
        ''' <summary>
        ''' Browsable(false) hides the extension bag from property grids. Its setter stores the
        ''' value without raising PropertyChanged.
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
        ''' Required: deserializing input that lacks a Color element throws a SerializationException
        ''' rather than leaving the default value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Color() As notice_item_color
            Get
                Return Me.ColorField
            End Get
            Set
                ' Equals compares by value, so assigning the current color again raises no event.
                ' Only a different value writes the field and notifies.
                If (Me.ColorField.Equals(value) <> true) Then
                    Me.ColorField = value
                    Me.RaisePropertyChanged("Color")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue:=false drops the Title element from output when it is Nothing, and its
        ''' absence on input leaves the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Title() As String
            Get
                Return Me.TitleField
            End Get
            Set
                ' Strings are compared by reference, not content. Assigning a new String instance
                ' equal to the current text still writes it and raises PropertyChanged. Assigning
                ' the same instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.TitleField, value) <> true) Then
                    Me.TitleField = value
                    Me.RaisePropertyChanged("Title")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2, with nothing at Order 0 or 1, still places Message right after the unordered
        ''' Color and Title, because gaps in Order values are allowed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MessageField, value) <> true) Then
                    Me.MessageField = value
                    Me.RaisePropertyChanged("Message")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Duration() As Integer
            Get
                Return Me.DurationField
            End Get
            Set
                ' Integer Equals matches on value, so setting 30 over 30 is silent while changing
                ' 30 to 31 raises "Duration".
                If (Me.DurationField.Equals(value) <> true) Then
                    Me.DurationField = value
                    Me.RaisePropertyChanged("Duration")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue is left at its default of true, so a Width of 0 is still written and
        ''' the required element stays present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property Width() As Integer
            Get
                Return Me.WidthField
            End Get
            Set
                If (Me.WidthField.Equals(value) <> true) Then
                    Me.WidthField = value
                    Me.RaisePropertyChanged("Width")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Url is last, at Order 5, and optional; a Nothing Url is left out of the output entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property Url() As String
            Get
                Return Me.UrlField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UrlField, value) <> true) Then
                    Me.UrlField = value
                    Me.RaisePropertyChanged("Url")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on the thread that runs the setter, after the backing field already
        ''' holds the new value, so handlers reading the property see the update.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so subclasses can notify for their own members. The name passed should match
        ''' the property name exactly, since listeners filter on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent checks for attached handlers itself, so no Nothing test is needed here;
            ' with no handlers the call does nothing.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Product key info: pricing and contact details plus the fixmonthly and isagent flags. Wire
    ''' order is fixmonthly (unordered) first, then agentid at Order 1 through beforediscount at 9,
    ''' one member per Order value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ProductKeyInfoData", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class ProductKeyInfoData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The extension bag belongs to this instance, so copying the properties onto a new object
        ''' leaves the unknown elements behind.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The Boolean and Double fields here carry no OptionalField mark, matching their
        ''' IsRequired properties.
        ''' </summary>
        Private fixmonthlyField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentidField As String
        
        Private isagentField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private contactemailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private contactnoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fbidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currencyField As String
        
        Private priceField As Double
        
        Private beforediscountField As Double
        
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
        ''' Required and unordered, so fixmonthly is the first element written. Input missing it
        ''' throws a SerializationException.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property fixmonthly() As Boolean
            Get
                Return Me.fixmonthlyField
            End Get
            Set
                ' Boolean Equals means only a change from True to False, or back, notifies.
                If (Me.fixmonthlyField.Equals(value) <> true) Then
                    Me.fixmonthlyField = value
                    Me.RaisePropertyChanged("fixmonthly")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional identifier, written only when not Nothing. Its Order 1 places it right after
        ''' fixmonthly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property agentid() As String
            Get
                Return Me.agentidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentidField, value) <> true) Then
                    Me.agentidField = value
                    Me.RaisePropertyChanged("agentid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' isagent is required although agentid is optional, so a payload can state isagent without
        ''' carrying an agentid; the class does not tie the two together.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property isagent() As Boolean
            Get
                Return Me.isagentField
            End Get
            Set
                If (Me.isagentField.Equals(value) <> true) Then
                    Me.isagentField = value
                    Me.RaisePropertyChanged("isagent")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                    Me.nameField = value
                    Me.RaisePropertyChanged("name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property contactno() As String
            Get
                Return Me.contactnoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.contactnoField, value) <> true) Then
                    Me.contactnoField = value
                    Me.RaisePropertyChanged("contactno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property fbid() As String
            Get
                Return Me.fbidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.fbidField, value) <> true) Then
                    Me.fbidField = value
                    Me.RaisePropertyChanged("fbid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.currencyField, value) <> true) Then
                    Me.currencyField = value
                    Me.RaisePropertyChanged("currency")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' price and beforediscount are plain Doubles with no rounding or currency logic. currency
        ''' is a separate optional string, so a Nothing currency leaves the amounts without a unit
        ''' in the output.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)>  _
        Public Property price() As Double
            Get
                Return Me.priceField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. So setting
                ' price from NaN to NaN, or from 0.0 to -0.0, raises no event, and in the second
                ' case the stored sign is kept.
                If (Me.priceField.Equals(value) <> true) Then
                    Me.priceField = value
                    Me.RaisePropertyChanged("price")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here relates beforediscount to price: price 80 with beforediscount 100 and price
        ''' 120 with beforediscount 100 are both stored exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=9)>  _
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
        ''' Attaching a handler makes this object hold a reference to the subscriber, keeping the
        ''' subscriber reachable for as long as this object lives.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' String list contract. CollectionDataContract serializes it as an ArrayOfString element whose
    ''' items are child elements named "string", in list order. It inherits every List(Of String)
    ''' member, so Add, indexing and duplicates behave as in the list. An empty instance serializes
    ''' as the outer element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://tempuri.org/", ItemName:="string"),  _
     System.SerializableAttribute()>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
        
    End Class
    
    ''' <summary>
    ''' Pairs a key string with an Integer member count. Both members are unordered, so they are
    ''' written alphabetically: key, then member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TargetMemberCountData", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class TargetMemberCountData
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' key is optional, unlike member. A Nothing key is omitted, so a payload may carry a count
        ''' with no key.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private keyField As String
        
        Private memberField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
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
        ''' Required, so input missing the member element throws, and a count of 0 is still written.
        ''' Negative values are accepted as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property member() As Integer
            Get
                Return Me.memberField
            End Get
            Set
                ' Value comparison: assigning the same count raises no event.
                If (Me.memberField.Equals(value) <> true) Then
                    Me.memberField = value
                    Me.RaisePropertyChanged("member")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Payment method listing: contact fields plus term, currency and an array of
    ''' PaymentMethodType. agentid, isagent and name have no Order and come first alphabetically,
    ''' then contactemail at 3 up to paymenttype at 8. It shares member names with
    ''' ProductKeyInfoData but is a separate class with no shared base and different Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaymentMethodItem", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PaymentMethodItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This bag lets elements this contract does not define survive a
        ''' receive-and-serialize-again cycle.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private agentidField As String
        
        Private isagentField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private contactemailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private contactnoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fbidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private termField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currencyField As String
        
        ''' <summary>
        ''' The class stores the caller's array reference, so later changes to its elements are
        ''' visible here without any notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private paymenttypeField() As PaymentMethodType
        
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
        ''' Unordered, like isagent and name; these three are written alphabetically before the
        ''' ordered members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property agentid() As String
            Get
                Return Me.agentidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.agentidField, value) <> true) Then
                    Me.agentidField = value
                    Me.RaisePropertyChanged("agentid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required even though agentid is optional, so input must always state isagent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property isagent() As Boolean
            Get
                Return Me.isagentField
            End Get
            Set
                If (Me.isagentField.Equals(value) <> true) Then
                    Me.isagentField = value
                    Me.RaisePropertyChanged("isagent")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike in ProductKeyInfoData, name has no Order here, which moves it ahead of
        ''' contactemail on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                    Me.nameField = value
                    Me.RaisePropertyChanged("name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 is the first explicit position. With gaps at 1 and 2, the sequence still runs
        ''' agentid, isagent, name, contactemail.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property contactno() As String
            Get
                Return Me.contactnoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.contactnoField, value) <> true) Then
                    Me.contactnoField = value
                    Me.RaisePropertyChanged("contactno")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property fbid() As String
            Get
                Return Me.fbidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.fbidField, value) <> true) Then
                    Me.fbidField = value
                    Me.RaisePropertyChanged("fbid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property term() As String
            Get
                Return Me.termField
            End Get
            Set
                If (Object.ReferenceEquals(Me.termField, value) <> true) Then
                    Me.termField = value
                    Me.RaisePropertyChanged("term")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.currencyField, value) <> true) Then
                    Me.currencyField = value
                    Me.RaisePropertyChanged("currency")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional array of payment types. A Nothing array is omitted, while an empty array is
        ''' written as an empty element, so readers can tell the two apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property paymenttype() As PaymentMethodType()
            Get
                Return Me.paymenttypeField
            End Get
            Set
                ' Reference comparison: assigning the same array after editing it raises no event,
                ' while a new array raises "paymenttype" even with identical contents.
                If (Object.ReferenceEquals(Me.paymenttypeField, value) <> true) Then
                    Me.paymenttypeField = value
                    Me.RaisePropertyChanged("paymenttype")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One payment type: bank account fields, paypal fields, a waiting count and an array of
    ''' PaymentMethodPrice entries. Order runs name (unordered) first, then bank at 1 through
    ''' unitprice at 8. Only waiting and paypalserver are required.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaymentMethodType", [Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Class PaymentMethodType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private bankField As String
        
        ''' <summary>
        ''' Carries no OptionalField mark, matching its required property.
        ''' </summary>
        Private waitingField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private accnameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private accnoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private paypalemailField As String
        
        ''' <summary>
        ''' Declared with the full namespace path because the property paypalserver shares the name
        ''' of its type. Inside the class, an unqualified name would resolve to the property.
        ''' </summary>
        Private paypalserverField As Global.main.service_guest.paypalserver
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private paypaltokenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private unitpriceField() As PaymentMethodPrice
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                    Me.nameField = value
                    Me.RaisePropertyChanged("name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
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
        ''' waiting is required, and a value of 0 is written, not omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property waiting() As Integer
            Get
                Return Me.waitingField
            End Get
            Set
                If (Me.waitingField.Equals(value) <> true) Then
                    Me.waitingField = value
                    Me.RaisePropertyChanged("waiting")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property accname() As String
            Get
                Return Me.accnameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.accnameField, value) <> true) Then
                    Me.accnameField = value
                    Me.RaisePropertyChanged("accname")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property paypalemail() As String
            Get
                Return Me.paypalemailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.paypalemailField, value) <> true) Then
                    Me.paypalemailField = value
                    Me.RaisePropertyChanged("paypalemail")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required, so every PaymentMethodType on the wire must carry paypalserver, even one that
        ''' fills in only the bank fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
        Public Property paypalserver() As Global.main.service_guest.paypalserver
            Get
                Return Me.paypalserverField
            End Get
            Set
                ' Compared with Equals like the other non-string members, so assigning the same
                ' value raises no event.
                If (Me.paypalserverField.Equals(value) <> true) Then
                    Me.paypalserverField = value
                    Me.RaisePropertyChanged("paypalserver")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property paypaltoken() As String
            Get
                Return Me.paypaltokenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.paypaltokenField, value) <> true) Then
                    Me.paypaltokenField = value
                    Me.RaisePropertyChanged("paypaltoken")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Last member, at Order 8. It nests inside PaymentMethodItem.paymenttype, so a full item
        ''' serializes as the item, then its types, then each type's prices.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property unitprice() As PaymentMethodPrice()
            Get
                Return Me.unitpriceField
            End Get
            Set
                ' Same reference rule as paymenttype: replacing the array notifies, editing it in
                ' place does not.
                If (Object.ReferenceEquals(Me.unitpriceField, value) <> true) Then
                    Me.unitpriceField = value
                    Me.RaisePropertyChanged("unitprice")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser with no shared base, so any change to
        ''' notification behavior must be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
