Imports System.CodeDom.Compiler
Imports System.Runtime.Serialization

Namespace service_plugin
    
    ''' <summary>
    ''' Holds the plugin list reply: a single ArrayOfItem result, read from the response element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetListOfPluginResponseBody
        
        ''' <summary>
        ''' Stays Nothing when the reply carries no result element, so it has to be checked before
        ''' iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetListOfPluginResult As main.service_plugin.ArrayOfItem
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetListOfPluginResult As main.service_plugin.ArrayOfItem)
            MyBase.New
            Me.GetListOfPluginResult = GetListOfPluginResult
        End Sub
    End Class
End Namespace
