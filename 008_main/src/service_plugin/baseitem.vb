Namespace service_plugin
    
    ''' <summary>
    ''' Base data contract for catalogue entries. It holds the viewid, userid and key strings and
    ''' the property change notification that item reuses. KnownType(item) lets a member declared as
    ''' baseitem receive an item element and deserialize it as that subclass. Elements this class
    ''' does not define are kept in ExtensionData and written back when the object is serialized
    ''' again, so a round trip keeps them.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="baseitem", [Namespace]:="http://tempuri.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(main.service_plugin.item))>  _
    Public Class baseitem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of binary serialization. Only
        ''' DataContractSerializer fills and uses this field.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private viewidField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private useridField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private keyField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Without an Order, viewid is written before userid (Order 1) and key (Order 2).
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
        ''' Setters raise this only after storing the new value, so a handler that reads the
        ''' property sees the updated value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so item's setters can raise the event declared here. RaiseEvent with no
        ''' handler attached does nothing, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
