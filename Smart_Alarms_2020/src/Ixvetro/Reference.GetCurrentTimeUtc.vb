' Message contracts for a SOAP service's GetCurrentTimeUtc operation, serialized by WCF
' (System.ServiceModel). Each message is unwrapped, so its single Body member becomes the SOAP
' body element itself. That element is named GetCurrentTimeUtc for the request and
' GetCurrentTimeUtcResponse for the reply, in the service's namespace. The request body is a data
' contract that carries one Utc date value.
Namespace Ixvetro
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentTimeUtcRequest
    
    ''' <summary>
    ''' With IsWrapped false, WCF adds no wrapper around this member, so its Name gives the outer
    ''' body element. The parameterless constructor lets the serializer create the message before it
    ''' fills Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentTimeUtc", [Namespace]:="http://bellservice.example/", Order:=0)>  _
    Public Body As GetCurrentTimeUtcRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetCurrentTimeUtcRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
Public Class GetCurrentTimeUtcRequestBody
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
    Public Utc As Date
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Utc As Date)
        MyBase.New
        Me.Utc = Utc
    End Sub
End Class

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class GetCurrentTimeUtcResponse
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrentTimeUtcResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
    Public Body As GetCurrentTimeUtcResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As GetCurrentTimeUtcResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

End Namespace
