Namespace service_plugin
    
    ''' <summary>
    ''' Message wrapper for a plugin list request. With IsWrapped False, the Body member is placed
    ''' directly in the SOAP body as a GetListOfPlugin element, so its name and Order define the
    ''' request's shape. The second constructor sets Body in one step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetListOfPluginRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetListOfPlugin", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As main.service_plugin.GetListOfPluginRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As main.service_plugin.GetListOfPluginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
End Namespace
