Imports System.Runtime.Serialization

Namespace service_plugin
    
    ''' <summary>
    ''' Carries the plugin list query as three strings, version, search and page, serialized in that
    ''' order by their Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetListOfPluginRequestBody
        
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
End Namespace
