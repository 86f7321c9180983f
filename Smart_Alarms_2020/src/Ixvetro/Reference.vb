' Defines four message bodies that a System.ServiceModel client sends to a remote service: writing
' bytes to a named file, reading a text file, looking up client details by a MAC address, and
' listing the files in a directory. Each class holds only public fields. Callers fill them through
' the parameterized constructor or by assigning them directly. The DataContract serializer then
' writes the fields as XML elements in their Order values and omits any field left as Nothing,
' because EmitDefaultValue is false. No class validates its inputs or shares state with another.
Option Strict On
Option Explicit On


Namespace Ixvetro
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class UploadFileRequestBody
        
        ''' <summary>
        ''' The Order values fix the element sequence as file, f, pass, so renumbering them changes
        ''' the XML the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public [file] As String
        
        ''' <summary>
        ''' A byte array is serialized as base64 text; an empty array is still written, and only
        ''' Nothing is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public f() As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public pass As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so a body built this way serializes to an empty element
        ''' until its fields are set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference without copying it, so later changes to the caller's array
        ''' appear in the request.
        ''' </summary>
        Public Sub New(ByVal [file] As String, ByVal f() As Byte, ByVal pass As String)
            MyBase.New
            Me.[file] = [file]
            Me.f = f
            Me.pass = pass
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class ReadTextFileRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public [file] As String
        
        ''' <summary>
        ''' The member name becomes the element name, so this body sends Pass with a capital P while
        ''' the others send pass.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [file] As String, ByVal Pass As String)
            MyBase.New
            Me.[file] = [file]
            Me.Pass = Pass
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class Get_Clients_Details_By_MacAddressRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public [file] As String
        
        ''' <summary>
        ''' The value is sent exactly as given, with no check of its format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public MacAddress As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [file] As String, ByVal MacAddress As String)
            MyBase.New
            Me.[file] = [file]
            Me.MacAddress = MacAddress
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class GetFileListInDirRequestBody
        
        ''' <summary>
        ''' The path is passed through unchanged, and a Nothing dir is left out of the message
        ''' entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public dir As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal dir As String, ByVal pass As String)
            MyBase.New
            Me.dir = dir
            Me.pass = pass
        End Sub
    End Class
End Namespace
