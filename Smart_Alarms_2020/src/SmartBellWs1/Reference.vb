' Defines the request bodies of three operations of another SOAP service as data contracts, each
' made of public String fields that the data contract serializer writes in a fixed order. A body
' can be created empty and filled field by field, or built in one step through the constructor
' that takes every field in element order.
Namespace SmartBellWs1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class GetFileListInPathWS1RequestBody
        
        ''' <summary>
        ''' EmitDefaultValue false leaves a field that is Nothing out of the message instead of
        ''' writing it as nil. Order fixes the element sequence as DirName, then FolderPass, then
        ''' Err. Because DataMember sets no Name, renaming a field also renames its element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DirName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public FolderPass As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map to fields by position. Swapping two String arguments at a call site
        ''' compiles without error and sends the values under the wrong elements.
        ''' </summary>
        Public Sub New(ByVal DirName As String, ByVal FolderPass As String, ByVal Err As String)
            MyBase.New
            Me.DirName = DirName
            Me.FolderPass = FolderPass
            Me.Err = Err
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class Read_Process_StageRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public WebFolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public FolderPass As String
        
        ''' <summary>
        ''' Order values 0 to 4 put WebFolder, FolderPass, Process_Stage, Username and Err on the
        ''' wire in that sequence, whatever their arrangement in source.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Process_Stage As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Username As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal WebFolder As String, ByVal FolderPass As String, ByVal Process_Stage As String, ByVal Username As String, ByVal Err As String)
            MyBase.New
            Me.WebFolder = WebFolder
            Me.FolderPass = FolderPass
            Me.Process_Stage = Process_Stage
            Me.Username = Username
            Me.Err = Err
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same three fields and order as GetFileListInPathWS1RequestBody but is a separate
    ''' contract type, so the two cannot be passed in place of each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class GetFoldersListInPathWS1RequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public DirName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public FolderPass As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DirName As String, ByVal FolderPass As String, ByVal Err As String)
            MyBase.New
            Me.DirName = DirName
            Me.FolderPass = FolderPass
            Me.Err = Err
        End Sub
    End Class
    
End Namespace
