Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace service_plugin
	
	''' <summary>
	''' Message wrapper and body for the IsAgent operation. IsAgentRequest puts its
	''' IsAgentRequestBody straight into the SOAP body as an IsAgent element, with IsWrapped False.
	''' The body carries only an email string. Each class has an empty constructor and one that
	''' fills its single field directly.
	''' </summary>
	<System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.ServiceModel.MessageContractAttribute(IsWrapped := false), System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
	Public Class IsAgentRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IsAgent", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As main.service_plugin.IsAgentRequestBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As main.service_plugin.IsAgentRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Data contract for the IsAgent body. With EmitDefaultValue False, an email left as Nothing
    ''' sends an IsAgent element with no email child.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IsAgentRequestBody
        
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
End Namespace
