' Message-body types for calls to a web service, serialized with DataContractSerializer under the
' contract namespace given in each DataContractAttribute. Each class carries one operation's
' parameters as public fields, and each field's DataMember Order fixes where its XML element
' appears in the body. String and byte-array fields marked EmitDefaultValue False are left out of
' the XML while they are Nothing, but Long, Integer, Date and Boolean fields are always written.
' Every class has a parameterless constructor and one that fills every field. Some download types
' exist as a request and response pair that share the Err and date fields.
Namespace SmartBellWs1
    
    ''' <summary>
    ''' Body for the create-folder call: three folder-name fields and pass, written in Order 0 to 3.
    ''' The element names come from the field names, so renaming a field changes the XML and the
    ''' other side will no longer match it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class CreateFolderRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing value produces no element at all rather than an
        ''' empty or nil one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public pass As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so serializing this instance as it stands writes no member
        ''' elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments are assigned one-to-one to the same-named fields. Their order matches the
        ''' DataMember Order values, but serialization uses only the attributes, not this order.
        ''' </summary>
        Public Sub New(ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String)
            MyBase.New
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
        End Sub
    End Class
    
    ''' <summary>
    ''' Same field names, types and Order values as CreateFolderRequestBody, so the two bodies
    ''' differ on the wire only in the type the serializer is given for each call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class DeleteFolderRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies each argument into the same-named field, as in CreateFolderRequestBody.
        ''' </summary>
        Public Sub New(ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String)
            MyBase.New
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the folder bodies, this class has no EditorBrowsableAttribute, so editors list it
    ''' like any other type. Err and both dates appear here and again in
    ''' DownloadSegmentPassResponseBody, so the same values go out with the request and come back in
    ''' the response.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class DownloadSegmentPassRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public FileName As String
        
        ''' <summary>
        ''' Offset has no EmitDefaultValue setting, so it is always written. An Offset of 0 still
        ''' appears as an element. As a Long it can hold values beyond Integer.MaxValue, while
        ''' length is limited to the Integer range.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Offset As Long
        
        ''' <summary>
        ''' Always serialized, so a length of 0 is sent explicitly rather than left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public length As Integer
        
        ''' <summary>
        ''' A string field in the request, so Err is sent only when the caller has set it to
        ''' something other than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public Err As String
        
        ''' <summary>
        ''' Date is a value type and has no EmitDefaultValue setting, so it is always written. An
        ''' unset field goes out as Date.MinValue, not as a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public dtCreationUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public dtModifiedUTC As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=8)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=9)>  _
        Public pass As String
        
        ''' <summary>
        ''' Example: a body built with this constructor serializes Offset 0, length 0 and both dates
        ''' as Date.MinValue. It omits FileName, Err, the three folder names and pass because they
        ''' are Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Ten arguments in the same sequence as Order 0 to 9. Offset is a Long and length an
        ''' Integer, so swapping those two arguments in a call gives a compile error or a silent
        ''' widening, depending on the values passed.
        ''' </summary>
        Public Sub New(ByVal FileName As String, ByVal Offset As Long, ByVal length As Integer, ByVal Err As String, ByVal dtCreationUtc As Date, ByVal dtModifiedUTC As Date, ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String)
            MyBase.New
            Me.FileName = FileName
            Me.Offset = Offset
            Me.length = length
            Me.Err = Err
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUTC = dtModifiedUTC
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
        End Sub
    End Class
    
    ''' <summary>
    ''' Response counterpart of DownloadSegmentPassRequestBody. Here Err is Order 1 and the dates
    ''' follow it, which differs from the request, where Err sits between length and the dates.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class DownloadSegmentPassResponseBody
        
        ''' <summary>
        ''' Byte arrays are written as base64 text. When the element is absent because the sender
        ''' left it Nothing, this field stays Nothing after deserialization, so readers must check
        ''' for Nothing before taking its Length.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public DownloadSegmentPassResult() As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public Err As String
        
        ''' <summary>
        ''' Always present in the XML, so a receiver cannot tell an unset date from an explicit
        ''' Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public dtCreationUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public dtModifiedUTC As Date
        
        ''' <summary>
        ''' Fields start at Nothing and Date.MinValue until deserialization or the caller fills
        ''' them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal DownloadSegmentPassResult() As Byte, ByVal Err As String, ByVal dtCreationUtc As Date, ByVal dtModifiedUTC As Date)
            MyBase.New
            Me.DownloadSegmentPassResult = DownloadSegmentPassResult
            Me.Err = Err
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUTC = dtModifiedUTC
        End Sub
    End Class
    
    ''' <summary>
    ''' Body for sending one piece of a file: buffer holds the bytes and Offset their position.
    ''' IsLastSegment is the final element, Order 9.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class UploadSegmentRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public FileName As String
        
        ''' <summary>
        ''' Serialized as base64. A Nothing buffer is left out of the body entirely, while a
        ''' zero-length array is not Nothing and so is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public buffer() As Byte
        
        ''' <summary>
        ''' Always written, like Offset in the download request. Its Order here is 2 because buffer
        ''' takes Order 1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Offset As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public dtCreationUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public dtModifiedUTC As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=8)>  _
        Public pass As String
        
        ''' <summary>
        ''' Boolean with no EmitDefaultValue setting, so False is sent explicitly. A body built with
        ''' the parameterless constructor therefore always carries IsLastSegment False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public IsLastSegment As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' buffer is stored by reference, not copied. Changes the caller makes to that array before
        ''' the body is serialized are reflected in what gets sent.
        ''' </summary>
        Public Sub New(ByVal FileName As String, ByVal buffer() As Byte, ByVal Offset As Long, ByVal dtCreationUtc As Date, ByVal dtModifiedUTC As Date, ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String, ByVal IsLastSegment As Boolean)
            MyBase.New
            Me.FileName = FileName
            Me.buffer = buffer
            Me.Offset = Offset
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUTC = dtModifiedUTC
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
            Me.IsLastSegment = IsLastSegment
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a whole file in one body through the byte array f, instead of the segmented form of
    ''' UploadSegmentRequestBody. The file-name field is lower-case filename here, so its element
    ''' name differs from FileName in the segment bodies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class UploadFileToFolderRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public filename As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public dtCreationUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public dtModifiedUTC As Date
        
        ''' <summary>
        ''' f sits at Order 3, between the dates and the folder names. Moving it would reorder the
        ''' XML even though no name changed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public f() As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order follows the field Order values: name, both dates, f, then folder names
        ''' and pass. f keeps the caller's array reference.
        ''' </summary>
        Public Sub New(ByVal filename As String, ByVal dtCreationUtc As Date, ByVal dtModifiedUTC As Date, ByVal f() As Byte, ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String)
            MyBase.New
            Me.filename = filename
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUTC = dtModifiedUTC
            Me.f = f
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for a whole-file download. The modified-date field is spelled dtModifiedUtc here,
    ''' not dtModifiedUTC as in the segment bodies, and since element names come from field names
    ''' the two are distinct on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class Download_File_From_Folder_As_BytesRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public filename As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public dtCreationUtc As Date
        
        ''' <summary>
        ''' The element name is taken from this exact spelling. Renaming it to match dtModifiedUTC
        ''' elsewhere would change the XML this body produces.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public dtModifiedUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public FolderName0 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)>  _
        Public FolderName1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)>  _
        Public FolderName2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public pass As String
        
        ''' <summary>
        ''' Err is the last element here, at Order 7, after pass. In DownloadSegmentPassRequestBody
        ''' it comes before the dates.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eight arguments in Order sequence, ending with Err.
        ''' </summary>
        Public Sub New(ByVal filename As String, ByVal dtCreationUtc As Date, ByVal dtModifiedUtc As Date, ByVal FolderName0 As String, ByVal FolderName1 As String, ByVal FolderName2 As String, ByVal pass As String, ByVal Err As String)
            MyBase.New
            Me.filename = filename
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUtc = dtModifiedUtc
            Me.FolderName0 = FolderName0
            Me.FolderName1 = FolderName1
            Me.FolderName2 = FolderName2
            Me.pass = pass
            Me.Err = Err
        End Sub
    End Class
    
    ''' <summary>
    ''' Response pair of Download_File_From_Folder_As_BytesRequestBody. Err comes last at Order 3,
    ''' after both dates, whereas DownloadSegmentPassResponseBody places Err at Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class Download_File_From_Folder_As_BytesResponseBody
        
        ''' <summary>
        ''' Written as base64 when set and omitted when Nothing, so a missing element leaves this
        ''' field Nothing on the receiving side.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public Download_File_From_Folder_As_BytesResult() As Byte
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public dtCreationUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public dtModifiedUtc As Date
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public Err As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the array reference and the other values unchanged.
        ''' </summary>
        Public Sub New(ByVal Download_File_From_Folder_As_BytesResult() As Byte, ByVal dtCreationUtc As Date, ByVal dtModifiedUtc As Date, ByVal Err As String)
            MyBase.New
            Me.Download_File_From_Folder_As_BytesResult = Download_File_From_Folder_As_BytesResult
            Me.dtCreationUtc = dtCreationUtc
            Me.dtModifiedUtc = dtModifiedUtc
            Me.Err = Err
        End Sub
    End Class
    
    ''' <summary>
    ''' Only two members. The second field is Pass with a capital P, and since element names are
    ''' case-sensitive it is a different element from pass in the folder bodies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class ReadTextFileRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public file As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public Pass As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both fields. Either one left Nothing is omitted from the XML because both use
        ''' EmitDefaultValue False.
        ''' </summary>
        Public Sub New(ByVal file As String, ByVal Pass As String)
            MyBase.New
            Me.file = file
            Me.Pass = Pass
        End Sub
    End Class
    
    ''' <summary>
    ''' Two string members, file at Order 0 and MacAddress at Order 1. Both are omitted from the XML
    ''' when Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://bellservice.example/")>  _
    Public Class Get_Clients_Details_By_MacAddressRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public file As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public MacAddress As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies both arguments into the same-named fields. No check is made on the format of
        ''' MacAddress before it is sent.
        ''' </summary>
        Public Sub New(ByVal file As String, ByVal MacAddress As String)
            MyBase.New
            Me.file = file
            Me.MacAddress = MacAddress
        End Sub
    End Class
End Namespace
