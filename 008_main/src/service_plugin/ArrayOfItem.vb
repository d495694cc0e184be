Namespace service_plugin
    
    ''' <summary>
    ''' Serializes a List of item as an ArrayOfItem element with one child element named item per
    ''' entry, so the plugin catalogue reply can be handled with ordinary list operations.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfItem", [Namespace]:="http://tempuri.org/", ItemName:="item"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ArrayOfItem
        Inherits System.Collections.Generic.List(Of main.service_plugin.item)
        
    End Class
End Namespace
