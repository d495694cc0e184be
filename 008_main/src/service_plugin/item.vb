Namespace service_plugin
    
    ''' <summary>
    ''' Holds one plugin entry from the catalogue service, adding a block flag, display text, an
    ''' icon byte array, version bounds and a date to baseitem's identifiers. DataContractSerializer
    ''' writes baseitem's members first and then these in Order. block and name carry no Order and
    ''' sort alphabetically ahead of the rest, so the full sequence is viewid, userid, key, block,
    ''' name, icon, desc, version, minappversion, maxappversion, date. Every setter stores the value
    ''' and raises PropertyChanged through baseitem only when the value differs from the one held.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="item", [Namespace]:="http://tempuri.org/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class item
        Inherits baseitem
        
        ''' <summary>
        ''' Unlike the string fields, this has no OptionalField mark, so a binary stream that lacks
        ''' it fails to deserialize. The same holds for dateField.
        ''' </summary>
        Private blockField As Boolean
        
        ''' <summary>
        ''' OptionalField lets binary deserialization leave this Nothing when an older stream does
        ''' not contain it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nameField As String
        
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
        
        Private dateField As Date
        
        ''' <summary>
        ''' IsRequired makes DataContractSerializer reject an item element that has no block child,
        ''' instead of defaulting the flag to False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property block() As Boolean
            Get
                Return Me.blockField
            End Get
            Set
                ' Value types compare with Equals, so assigning the value already held raises no
                ' event.
                If (Me.blockField.Equals(value) <> true) Then
                    Me.blockField = value
                    Me.RaisePropertyChanged("block")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue False leaves the element out when name is Nothing. On reading, a
        ''' missing element keeps the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' ReferenceEquals compares identity, not content. Assigning a different String
                ' instance with the same text still raises PropertyChanged, while assigning
                ' Nothing over Nothing does not.
                If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                    Me.nameField = value
                    Me.RaisePropertyChanged("name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property icon() As Byte()
            Get
                ' Returns the stored array itself, so changing its bytes in place alters this item
                ' without raising PropertyChanged.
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
        ''' [date] is bracketed because Date is a Visual Basic keyword. The event reports the
        ''' lowercase name date, which is also the element name, since no Name is set on the
        ''' DataMember.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property [date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                If (Me.dateField.Equals(value) <> true) Then
                    Me.dateField = value
                    Me.RaisePropertyChanged("date")
                End If
            End Set
        End Property
    End Class
End Namespace
