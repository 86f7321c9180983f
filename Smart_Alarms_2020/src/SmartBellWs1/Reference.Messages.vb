Option Strict On
Option Explicit On


Namespace SmartBellWs1
    
    ' The message contracts of the WSSoap operations, and the request and response bodies that
    ' Reference.vb, Reference.FileBodies.vb and Reference.FolderAndSegmentBodies.vb do not hold.
    ' The contracts are unwrapped: Body is the SOAP body element itself, <Op> for a request and
    ' <Op>Response for a response, in the service namespace of WSSoap. In a response body
    ' <Op>Result comes first, then the values that the client's wrapper takes ByRef, in the order
    ' of its parameters.
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileListInPathWS1Request
        
        ''' <summary>
        ''' The Name and Namespace here set the request's one body element, and Body's own members
        ''' are written as its children. Both strings must match the operation element the service
        ''' declares, and XML names are case-sensitive. Editing either one changes the element sent
        ''' for this operation only.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFileListInPathWS1", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFileListInPathWS1RequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing. That field is the request's only body part, so a caller using
        ''' this constructor must assign Body before the request is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps a reference to the caller's body object, not a copy. Changes the caller makes to
        ''' that object before the send appear in the outgoing message.
        ''' </summary>
        Public Sub New(ByVal Body As GetFileListInPathWS1RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply side of GetFileListInPathWS1. The incoming SOAP body is read into this class by
    ''' matching the element name and namespace declared on its Body member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFileListInPathWS1Response
        
        ''' <summary>
        ''' The reply's body element is matched by this exact local name and namespace. XML matching
        ''' is case-sensitive, so an element spelled with different casing is not read into this
        ''' member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFileListInPathWS1Response", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFileListInPathWS1ResponseBody
        
        ''' <summary>
        ''' With DebuggerStepThrough on the class, the debugger steps over this constructor and the
        ''' other one instead of into them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a response object be built from an existing body, holding that body by reference.
        ''' </summary>
        Public Sub New(ByVal Body As GetFileListInPathWS1ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The DataContract namespace equals the body element's namespace, so the result and Err
    ''' children are read in that same namespace. DataContractSerializer reads members in their
    ''' Order sequence, and a child element arriving out of that sequence is not read into its
    ''' field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetFileListInPathWS1ResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue:=false omits the element when the field is Nothing. On reading, an
        ''' absent element leaves the field Nothing, while an empty element gives an empty string,
        ''' so a caller may see either one when the list is empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFileListInPathWS1Result As String
        
        ''' <summary>
        ''' Err comes after the result at Order 1. It stays Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for Write_Process_Stage. Its body type, declared below, carries five
    ''' strings, including Err, which also comes back in the response.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Write_Process_StageRequest
        
        ''' <summary>
        ''' The Write_Process_Stage element written as the whole request body. Its children are the
        ''' five members of Write_Process_StageRequestBody, in their Order values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Write_Process_Stage", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Write_Process_StageRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Write_Process_StageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' EditorBrowsable Advanced hides this type from IntelliSense lists under default editor
    ''' settings, but code can still name and build it. The five members go out in Order 0 to 4, and
    ''' the service reads them in that sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Write_Process_StageRequestBody
        
        ''' <summary>
        ''' WebFolder goes first. A field left Nothing is dropped from the message entirely, while
        ''' an empty string is still written as an empty element, so Nothing and "" reach the
        ''' service differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public WebFolder As String
        
        ''' <summary>
        ''' FolderPass travels as plain element text inside the SOAP body. Whether it is protected
        ''' in transit depends on the binding's transport or message security, not on this type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public FolderPass As String
        
        ''' <summary>
        ''' Process_Stage is sent as text exactly as set, with no conversion in this type. Any
        ''' format the service expects has to be produced by the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Process_Stage As String
        
        ''' <summary>
        ''' Spelled UserName, with a capital N. The element name is taken from the field name and
        ''' XML matching is case-sensitive, so renaming this field changes the element the service
        ''' receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public UserName As String
        
        ''' <summary>
        ''' Err is sent in the request at Order 4 as well as returned in the response. Leaving it
        ''' Nothing omits it from the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Response contract for Write_Process_Stage. Its Body is read from the
    ''' Write_Process_StageResponse element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Write_Process_StageResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Write_Process_StageResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Write_Process_StageResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Write_Process_StageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of the Write_Process_Stage reply: a Boolean outcome followed by Err, both in the
    ''' service namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Write_Process_StageResponseBody
        
        ''' <summary>
        ''' This Boolean has no EmitDefaultValue:=false, so it is always written. On reading, a
        ''' reply without the element leaves it False, which cannot be told apart from a False the
        ''' service actually sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Write_Process_StageResult As Boolean
        
        ''' <summary>
        ''' Err comes back after the result. It stays Nothing if the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Read_Process_StageRequest
        
        ''' <summary>
        ''' The Read_Process_Stage element forms the whole request body. Its children come from the
        ''' body type named on this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Read_Process_Stage", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Read_Process_StageRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Read_Process_StageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Read_Process_StageResponse
        
        ''' <summary>
        ''' The Read_Process_StageResponse element is read into Body. Its children must follow the
        ''' Order of Read_Process_StageResponseBody below.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Read_Process_StageResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Read_Process_StageResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Read_Process_StageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Four members are read in Order 0 to 3: a Boolean flag, then the stage text, the user name
    ''' and Err. An element out of that sequence is not read into its field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class Read_Process_StageResponseBody
        
        ''' <summary>
        ''' Always present in a reply the service writes. If it is missing, it reads as False, the
        ''' same as a negative result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Read_Process_StageResult As Boolean
        
        ''' <summary>
        ''' The stage text returned by the service. It is Nothing when the reply leaves it out, so
        ''' test for Nothing before using it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Process_Stage As String
        
        ''' <summary>
        ''' Spelled Username here, with a lowercase n, unlike UserName in
        ''' Write_Process_StageRequestBody. The element name follows the field name exactly and
        ''' matching is case-sensitive, so this field reads only an element spelled Username.
        ''' Renaming it changes which element it reads.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Username As String
        
        ''' <summary>
        ''' Err comes last, at Order 3.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFoldersListInPathWS1Request
        
        ''' <summary>
        ''' The GetFoldersListInPathWS1 element forms the request body. Body must be set before
        ''' sending.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFoldersListInPathWS1", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFoldersListInPathWS1RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetFoldersListInPathWS1RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetFoldersListInPathWS1Response
        
        ''' <summary>
        ''' The GetFoldersListInPathWS1Response element is read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetFoldersListInPathWS1Response", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As GetFoldersListInPathWS1ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As GetFoldersListInPathWS1ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body holding a string result followed by Err.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetFoldersListInPathWS1ResponseBody
        
        ''' <summary>
        ''' The folder list arrives as a single string. This type does not split or parse it, so any
        ''' separator inside it has to be handled by the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFoldersListInPathWS1Result As String
        
        ''' <summary>
        ''' Err follows the result and is Nothing when omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for GetCurrentTimeUtc. Its body carries a value in the request too: the Utc
    ''' date.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrentTimeUtcRequest
        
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
    
    ''' <summary>
    ''' Holds one Date member, Utc, sent as the only child of the GetCurrentTimeUtc element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetCurrentTimeUtcRequestBody
        
        ''' <summary>
        ''' Date is a value type and this member lacks EmitDefaultValue:=false, so it is always
        ''' sent; if the caller never sets it, Date's default value goes out. DataContractSerializer
        ''' writes the Kind with it: a Utc value ends in Z, a Local value carries its offset, and an
        ''' Unspecified value carries neither.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Utc As Date
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrentTimeUtcResponse
        
        ''' <summary>
        ''' The GetCurrentTimeUtcResponse element is read into Body.
        ''' </summary>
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
    
    ''' <summary>
    ''' The string result and the returned date arrive as two separate elements. The date is read
    ''' from its own element, not parsed from the string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetCurrentTimeUtcResponseBody
        
        ''' <summary>
        ''' The result string. It is Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetCurrentTimeUtcResult As String
        
        ''' <summary>
        ''' Read from the reply's Utc element, where a value ending in Z is read with Kind Utc. If
        ''' the reply has no Utc element, the field keeps Date's default value and no error is
        ''' raised by this type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Utc As Date
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class checkWSRequest
        
        ''' <summary>
        ''' The checkWS element forms the whole request body. It is written even though its body
        ''' type has no members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="checkWS", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As checkWSRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As checkWSRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no data members, so the request is an empty checkWS element in the service
    ''' namespace. The class is still needed because Body must have a type to serialize.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class checkWSRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class checkWSResponse
        
        ''' <summary>
        ''' The checkWSResponse element is read into Body.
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
        ''' The only value in the reply. It is Nothing when absent, so a caller comparing it with an
        ''' expected string has to allow for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public checkWSResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendLicenseRequestMailRequest
        
        ''' <summary>
        ''' The SendLicenseRequestMail element forms the request body. Its seven children come from
        ''' SendLicenseRequestMailRequestBody.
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
    ''' Seven strings sent in Order 0 to 6. The element names are the field names exactly as
    ''' spelled, lowercase and underscores included, so renaming a field changes the element sent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailRequestBody
        
        ''' <summary>
        ''' client_code goes first. Each field left Nothing is omitted, so the service receives only
        ''' the fields the caller set, empty strings included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public client_code As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public city As String
        
        ''' <summary>
        ''' mosad_name is written under this exact name, and its value is passed through unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public mosad_name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public contact_name As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public phone As String
        
        ''' <summary>
        ''' email is sent as given. This type performs no format check on it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public email As String
        
        ''' <summary>
        ''' comments is the last of the seven. XML serialization escapes characters such as &lt; and
        ''' &amp;, so the text arrives as the caller typed it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public comments As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
    
    ''' <summary>
    ''' Reply body holding a single Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailResponseBody
        
        ''' <summary>
        ''' Always written by the serializer. A reply missing this element reads as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendLicenseRequestMailResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendLicenseRequestMailWithErrMsgRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendLicenseRequestMailWithErrMsg", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendLicenseRequestMailWithErrMsgRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendLicenseRequestMailWithErrMsgRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the same seven fields, in the same order, as SendLicenseRequestMailRequestBody, plus
    ''' ErrMsg at Order 7. The two classes are separate, so editing one leaves the other unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailWithErrMsgRequestBody
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public comments As String
        
        ''' <summary>
        ''' ErrMsg is sent in the request at Order 7 and returned in the response at Order 1.
        ''' Nothing omits it from the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public ErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendLicenseRequestMailWithErrMsgResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendLicenseRequestMailWithErrMsgResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As SendLicenseRequestMailWithErrMsgResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As SendLicenseRequestMailWithErrMsgResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body holding a Boolean result followed by ErrMsg.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendLicenseRequestMailWithErrMsgResponseBody
        
        ''' <summary>
        ''' Always written. A reply missing it reads as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendLicenseRequestMailWithErrMsgResult As Boolean
        
        ''' <summary>
        ''' ErrMsg returned by the service. It is Nothing when the reply leaves it out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
    ''' Four strings in Order: from, to, subject, body. Each one that is Nothing is omitted.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class SendContactUsMailRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public from As String
        
        ''' <summary>
        ''' Square brackets escape the VB keyword To. The data member name is the identifier without
        ''' brackets, so the element sent is "to".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public [to] As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public subject As String
        
        ''' <summary>
        ''' This lowercase body field carries mail text and is separate from the Body member of
        ''' SendContactUsMailRequest. VB names are case-insensitive, but the two live in different
        ''' classes and do not clash; the element written is "body".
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
        ''' Boolean outcome, always written. It reads as False if the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendContactUsMailResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
        ''' Installer comes first here, ahead of from, subject and body. This order differs from
        ''' SendContactUsMailRequestBody, and each class's Order values must match its own
        ''' operation.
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
        ''' SendInfoMailResult is a String, while SendContactUsMailResult is a Boolean. Code
        ''' handling both replies must read them differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public SendInfoMailResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
    
    ''' <summary>
    ''' Four members in Order 0 to 3: file, content, append, pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UpdateTextFileRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public file As String
        
        ''' <summary>
        ''' content travels as element text, and the whole string is sent in this one message. XML
        ''' escaping keeps markup characters in it intact.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public content As String
        
        ''' <summary>
        ''' append is a Boolean without EmitDefaultValue:=false, so it is always written. A caller
        ''' that never sets it sends False explicitly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public append As Boolean
        
        ''' <summary>
        ''' pass comes last. Nothing drops the element from the request.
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
        ''' The result string. It is Nothing when the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UpdateTextFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadFileRequest
        
        ''' <summary>
        ''' The UploadFile element forms the request body. Body must be assigned before sending.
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
        ''' UploadFileResult comes back as a string. It is Nothing if the reply has no such element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UploadFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteFileFromFolderRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteFileFromFolder", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DeleteFileFromFolderRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DeleteFileFromFolderRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteFileFromFolderResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteFileFromFolderResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DeleteFileFromFolderResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DeleteFileFromFolderResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class DeleteFileFromFolderResponseBody
        
        ''' <summary>
        ''' DeleteFileFromFolderResult is a string, not a Boolean. Nothing and empty are both
        ''' possible on reading.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DeleteFileFromFolderResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateFolderRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CreateFolder", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As CreateFolderRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As CreateFolderRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateFolderResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CreateFolderResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As CreateFolderResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As CreateFolderResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class CreateFolderResponseBody
        
        ''' <summary>
        ''' CreateFolderResult is a string read as is. This type does not interpret it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CreateFolderResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteFolderRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteFolder", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DeleteFolderRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DeleteFolderRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DeleteFolderResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DeleteFolderResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DeleteFolderResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DeleteFolderResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class DeleteFolderResponseBody
        
        ''' <summary>
        ''' DeleteFolderResult is a string. It stays Nothing if the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DeleteFolderResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DownloadSegmentPassRequest
        
        ''' <summary>
        ''' The DownloadSegmentPass element forms the request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DownloadSegmentPass", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DownloadSegmentPassRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DownloadSegmentPassRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class DownloadSegmentPassResponse
        
        ''' <summary>
        ''' The DownloadSegmentPassResponse element is read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DownloadSegmentPassResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As DownloadSegmentPassResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As DownloadSegmentPassResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadSegmentRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadSegment", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadSegmentRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadSegmentRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadSegmentResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadSegmentResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadSegmentResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadSegmentResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UploadSegmentResponseBody
        
        ''' <summary>
        ''' Always written. A reply missing it reads as False, the same as a failed upload reported
        ''' by the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public UploadSegmentResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadFileToFolderRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadFileToFolder", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadFileToFolderRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadFileToFolderRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UploadFileToFolderResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UploadFileToFolderResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As UploadFileToFolderResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As UploadFileToFolderResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UploadFileToFolderResponseBody
        
        ''' <summary>
        ''' UploadFileToFolderResult is a string. It is Nothing when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public UploadFileToFolderResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Download_File_From_Folder_As_BytesRequest
        
        ''' <summary>
        ''' The Download_File_From_Folder_As_Bytes element forms the request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Download_File_From_Folder_As_Bytes", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Download_File_From_Folder_As_BytesRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Download_File_From_Folder_As_BytesRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Download_File_From_Folder_As_BytesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Download_File_From_Folder_As_BytesResponse", [Namespace]:="http://bellservice.example/", Order:=0)>  _
        Public Body As Download_File_From_Folder_As_BytesResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As Download_File_From_Folder_As_BytesResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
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
        ''' The file text as returned. It is Nothing when the reply has no element and an empty
        ''' string when the element is empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ReadTextFileResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class Get_Clients_Details_By_MacAddressRequest
        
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
        ''' The client details arrive in one string. This type does no parsing of it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Get_Clients_Details_By_MacAddressResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
    ''' Two strings in Order: dir, then pass.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class GetFileListInDirRequestBody
        
        ''' <summary>
        ''' dir is sent as given. Nothing omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public dir As String
        
        ''' <summary>
        ''' pass follows dir and is sent as plain element text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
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
        ''' The file list arrives as a single string. Splitting it is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetFileListInDirResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
End Namespace
