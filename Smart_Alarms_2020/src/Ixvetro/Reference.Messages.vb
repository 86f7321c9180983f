Option Strict On
Option Explicit On


Namespace Ixvetro
    
    ' The message contracts and bodies of the Ixvetro WSSoap operations that Reference.vb and
    ' Reference.GetCurrentTimeUtc.vb do not hold, in the same form as those of SmartBellWs1:
    ' unwrapped, Body is <Op> or <Op>Response in the service namespace of WSSoap, and <Op>Result
    ' comes first in a response body.
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetCurrentTimeUtcResponseBody
        
        ''' <summary>
        ''' GetCurrentTimeUtcResult is left out of the message whenever it is Nothing. A reply that
        ''' has no such element reads back as Nothing too, so callers must handle Nothing as well as
        ''' an empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetCurrentTimeUtcResult As String
        
        ''' <summary>
        ''' Utc has no EmitDefaultValue setting, so it is always written, even when it still holds
        ''' the default Date value. Order 1 puts it after the result element.
        ''' GetCurrentTimeUtcRequestBody also has an element named Utc, so the same element name is
        ''' used in both directions.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Utc As Date
        
        ''' <summary>
        ''' Response bodies have only this parameterless constructor. A new instance holds Nothing
        ''' and the default Date, so with the settings above an unset result is dropped but Utc is
        ''' still sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The checkWS operation wraps checkWSRequestBody, which declares no data members. The request
    ''' body is therefore an empty checkWS element in the service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class checkWSRequest
        
        ''' <summary>
        ''' Name replaces the field name Body with the operation name as the element name. Both this
        ''' Name and this Namespace must match what the service expects, so changing either one
        ''' breaks the call.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="checkWS", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As checkWSRequestBody
        
        ''' <summary>
        ''' The parameterless constructor leaves Body as Nothing, so Body has to be set before the
        ''' request is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Body is stored exactly as passed, with no check for Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As checkWSRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides this type from code completion in editors that hide advanced
    ''' members. It stays public and can still be used in code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class checkWSRequestBody
        
        ''' <summary>
        ''' The class has no fields to fill in, so constructing it is all a caller has to do.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply to checkWS holds a single element, checkWSResult, inside a checkWSResponse
    ''' element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class checkWSResponse
        
        ''' <summary>
        ''' The response element name is the operation name followed by Response, in the same
        ''' namespace as the request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="checkWSResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As checkWSResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As checkWSResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class checkWSResponseBody
        
        ''' <summary>
        ''' checkWSResult is omitted when it is Nothing. A reply without the element leaves the
        ''' field Nothing, which is not the same as an empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public checkWSResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The SendLicenseRequestMail request wraps the seven-field body declared just below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendLicenseRequestMailRequest
        
        ''' <summary>
        ''' The element keeps the operation name exactly as written. XML names are case-sensitive,
        ''' so any change to its spelling or case changes the message.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendLicenseRequestMail", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendLicenseRequestMailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendLicenseRequestMailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' No DataMember here sets a Name, so the element names come straight from the field names,
    ''' underscores included. For example, the fields client_code, mosad_name and contact_name
    ''' become elements with those same names.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailRequestBody
        
        ''' <summary>
        ''' Orders 0 to 6 fix the element order: client_code, city, mosad_name, contact_name, phone,
        ''' email, comments. Every field is omitted when Nothing. For example, a body with only
        ''' client_code and email set carries just those two elements, still in that relative order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public client_code As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public city As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public mosad_name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public contact_name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public phone As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public email As String
        
        ''' <summary>
        ''' comments is last at Order 6, so a new field placed after it needs Order 7 or higher to
        ''' keep the existing sequence unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public comments As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply wrapper for SendLicenseRequestMail holds a single Boolean result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendLicenseRequestMailResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendLicenseRequestMailResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendLicenseRequestMailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendLicenseRequestMailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailResponseBody
        
        ''' <summary>
        ''' The Boolean result has no EmitDefaultValue setting, so a False value is written as an
        ''' explicit element. When the element is missing from a reply, the field also stays False,
        ''' so a caller cannot tell an explicit False from a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendLicenseRequestMailResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The SendContactUsMail request wraps a four-string body: from, to, subject, body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendContactUsMailRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendContactUsMail", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendContactUsMailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendContactUsMailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' All four fields of this body are strings that are dropped when Nothing. Orders 0 to 3 fix
    ''' the element sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendContactUsMailRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public from As String
        
        ''' <summary>
        ''' To is a Visual Basic keyword, which is why the field name is bracketed. The brackets do
        ''' not reach the message, where the element is named to.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [to] As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public subject As String
        
        ''' <summary>
        ''' This field produces a lowercase element named body inside the body. That is separate
        ''' from the wrapper's Body member, whose element is named SendContactUsMail. Visual Basic
        ''' names are case-insensitive, so this class cannot declare a second member spelled Body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public body As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendContactUsMailResponse
        
        ''' <summary>
        ''' The reply element is SendContactUsMailResponse, and its body holds a Boolean result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendContactUsMailResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendContactUsMailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendContactUsMailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendContactUsMailResponseBody
        
        ''' <summary>
        ''' As with the licence mail result, False is always written, and a missing element also
        ''' reads as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendContactUsMailResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The SendInfoMail request wraps a body with four string fields, starting with Installer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendInfoMailRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendInfoMail", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendInfoMailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendInfoMailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendInfoMailRequestBody
        
        ''' <summary>
        ''' The order is Installer, from, subject, body. The last three element names match the
        ''' SendContactUsMail body, but the first element is Installer rather than from. The two
        ''' bodies therefore cannot be swapped for each other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Installer As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public from As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public subject As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public body As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendInfoMailResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendInfoMailResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendInfoMailResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendInfoMailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendInfoMailResponseBody
        
        ''' <summary>
        ''' SendInfoMailResult is a String, unlike the Boolean results of the other two mail
        ''' operations. It is therefore omitted when Nothing instead of always being present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendInfoMailResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The UpdateTextFile request wraps a body whose element order is file, content, append, pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateTextFileRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateTextFile", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UpdateTextFileRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UpdateTextFileRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UpdateTextFileRequestBody
        
        ''' <summary>
        ''' file and content are dropped when Nothing. For example, a body with only pass set still
        ''' carries append, because append is always written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public file As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public content As String
        
        ''' <summary>
        ''' append has no EmitDefaultValue setting, so both True and False travel as explicit
        ''' elements, in third place between content and pass.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public append As Boolean
        
        ''' <summary>
        ''' pass is lowercase here, as in the UploadFile and GetFileListInDir bodies.
        ''' ReadTextFileRequestBody and Get_Oref_alertsRequestBody use Pass instead, and XML treats
        ''' the two spellings as different elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateTextFileResponse
        
        ''' <summary>
        ''' The reply element is UpdateTextFileResponse, and its body holds a single string result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateTextFileResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UpdateTextFileResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UpdateTextFileResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UpdateTextFileResponseBody
        
        ''' <summary>
        ''' UpdateTextFileResult is dropped when Nothing. A reply without it leaves the field
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UpdateTextFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The UploadFile request wraps UploadFileRequestBody, which is declared in Reference.vb
    ''' together with its file, f and pass fields. No body class for this request is declared in
    ''' this file.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadFileRequest
        
        ''' <summary>
        ''' Apart from the element name, this wrapper has the same shape as the other request
        ''' wrappers: one Body field written directly as the operation element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadFile", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadFileRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadFileRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply wrapper for UploadFile holds a single string result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadFileResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadFileResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadFileResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadFileResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UploadFileResponseBody
        
        ''' <summary>
        ''' UploadFileResult is omitted when Nothing. A reply without it leaves the field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UploadFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The ReadTextFile request wraps ReadTextFileRequestBody from Reference.vb, whose elements are
    ''' file and then Pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ReadTextFileRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ReadTextFile", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As ReadTextFileRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ReadTextFileRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply wrapper for ReadTextFile holds a single string result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ReadTextFileResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ReadTextFileResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As ReadTextFileResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As ReadTextFileResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class ReadTextFileResponseBody
        
        ''' <summary>
        ''' The file's text comes back as the single string element ReadTextFileResult. When the
        ''' element is absent, the field stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ReadTextFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The Get_Clients_Details_By_MacAddress request wraps the body from Reference.vb, whose
    ''' elements are file and then MacAddress.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Get_Clients_Details_By_MacAddressRequest
        
        ''' <summary>
        ''' The element name keeps its underscores and mixed case exactly. XML names are
        ''' case-sensitive, so it must be spelled exactly as it is here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Get_Clients_Details_By_MacAddress", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Get_Clients_Details_By_MacAddressRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Get_Clients_Details_By_MacAddressRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply wrapper for Get_Clients_Details_By_MacAddress holds a single string result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Get_Clients_Details_By_MacAddressResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Get_Clients_Details_By_MacAddressResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Get_Clients_Details_By_MacAddressResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Get_Clients_Details_By_MacAddressResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Get_Clients_Details_By_MacAddressResponseBody
        
        ''' <summary>
        ''' The result is one string element. The contract has no structured type for client
        ''' details, so whatever the service sends arrives in that string, and it is Nothing when
        ''' the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Get_Clients_Details_By_MacAddressResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The Get_Oref_alerts request wraps a body with a single field, Pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Get_Oref_alertsRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Get_Oref_alerts", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Get_Oref_alertsRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Get_Oref_alertsRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Get_Oref_alertsRequestBody
        
        ''' <summary>
        ''' Pass is spelled with a capital P, matching ReadTextFileRequestBody and not the lowercase
        ''' pass used elsewhere. Renaming the field to pass would change the element name the
        ''' service receives. When the field is Nothing, the request body is an empty
        ''' Get_Oref_alerts element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Get_Oref_alertsResponse
        
        ''' <summary>
        ''' The reply element is Get_Oref_alertsResponse, and its body holds a single string result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Get_Oref_alertsResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Get_Oref_alertsResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Get_Oref_alertsResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Get_Oref_alertsResponseBody
        
        ''' <summary>
        ''' Get_Oref_alertsResult is dropped when Nothing. A reply without it leaves the field
        ''' Nothing rather than an empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Get_Oref_alertsResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The GetFileListInDir request wraps GetFileListInDirRequestBody from Reference.vb, whose
    ''' elements are dir and then pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileListInDirRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFileListInDir", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFileListInDirRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetFileListInDirRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply wrapper for GetFileListInDir holds a single string result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileListInDirResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFileListInDirResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFileListInDirResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetFileListInDirResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetFileListInDirResponseBody
        
        ''' <summary>
        ''' The result is declared as one string element, not as a list or array type. The list
        ''' therefore comes back in whatever text form the service sends in GetFileListInDirResult,
        ''' and the field stays Nothing when that element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFileListInDirResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
End Namespace
