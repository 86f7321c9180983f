' Defines two serializable request bodies for a service client: one holds a file name, a byte
' array and a pass string, the other a file name, three folder names and a pass string. Each is a
' plain data holder, filled field by field after the parameterless constructor or all at once by
' the full constructor, then written by the data contract serializer in each member's Order
' sequence.
Option Strict On
Option Explicit On


Namespace SmartBellWs1
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class UploadFileRequestBody
        
        ''' <summary>
        ''' Because EmitDefaultValue is false, a Nothing value leaves this element out of the
        ''' message entirely instead of sending it as nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public [file] As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public f() As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public pass As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so any field not set afterwards is omitted from the
        ''' serialized body.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me is required on the left side because each parameter shadows the field of the same
        ''' name.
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
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://bellservice.example/")>  _
    Public Class DeleteFileFromFolderRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public filename As String
        
        ''' <summary>
        ''' Order values 0 to 4 fix the element sequence, so renumbering them changes the message
        ''' layout the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map to fields by name, not by position in the message.
        ''' </summary>
        Public Sub New(ByVal filename As String, ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String)
            MyBase.New
            Me.filename = filename
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
        End Sub
    End Class
End Namespace
