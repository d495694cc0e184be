Namespace service_plugin
    
    ''' <summary>
    ''' Message wrapper for the plugin list reply. With IsWrapped False, the SOAP body's
    ''' GetListOfPluginResponse element maps straight onto the Body member. The second constructor
    ''' sets Body in one step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetListOfPluginResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetListOfPluginResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_plugin.GetListOfPluginResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_plugin.GetListOfPluginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
End Namespace
