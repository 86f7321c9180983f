' Declares a second client-side WCF contract for the same service. Every operation is again split
' into a blocking method and a Task-returning twin, which carry one action and differ only in how
' the caller waits. Each method's request and response types belong to the SmartBellWs1 namespace,
' so values from the Ixvetro proxy cannot be passed here, even where the actions coincide. Nothing
' in the interface orders the calls or carries state between them. Each call is an independent
' request-reply exchange, so any sequence a caller relies on, such as successive segment calls or
' folder calls around uploads, must be kept by that caller.
Option Strict On
Option Explicit On


Namespace SmartBellWs1
    
    ''' <summary>
    ''' Generated like the Ixvetro contract and bound by the same ConfigurationName rule, here
    ''' "SmartBellWs1.WSSoap". It shares that contract's service namespace and actions, adds folder,
    ''' segment and process-stage operations, and has no Get_Oref_alerts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://bellservice.example/", ConfigurationName:="SmartBellWs1.WSSoap")>  _
    Public Interface WSSoap
        
        ''' <summary>
        ''' GetFileListInPathWS1 has an action of its own, distinct from GetFileListInDir further
        ''' down. The server dispatches on the action string, so it must stay exactly as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInPathWS1", ReplyAction:="*")>  _
        Function GetFileListInPathWS1(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFileListInPathWS1Request) As Smart_Alarms_2020.SmartBellWs1.GetFileListInPathWS1Response
        
        ''' <summary>
        ''' A blocking method and a Task method with the same action are merged into one operation
        ''' in the contract description. That is why both can carry an identical Action without
        ''' conflict.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInPathWS1", ReplyAction:="*")>  _
        Function GetFileListInPathWS1Async(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFileListInPathWS1Request) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.GetFileListInPathWS1Response)
        
        ''' <summary>
        ''' Write_Process_Stage and Read_Process_Stage are separate actions, and no session or
        ''' ordering is declared here. This contract therefore gives no guarantee that a read sees
        ''' an earlier write; that depends on the server.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Write_Process_Stage", ReplyAction:="*")>  _
        Function Write_Process_Stage(ByVal request As Smart_Alarms_2020.SmartBellWs1.Write_Process_StageRequest) As Smart_Alarms_2020.SmartBellWs1.Write_Process_StageResponse
        
        ''' <summary>
        ''' This is the Task twin of Write_Process_Stage. Awaiting it yields the response or
        ''' rethrows the fault or communication error that ended the exchange.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Write_Process_Stage", ReplyAction:="*")>  _
        Function Write_Process_StageAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.Write_Process_StageRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.Write_Process_StageResponse)
        
        ''' <summary>
        ''' The read has its own request and response types, so the write's request object cannot be
        ''' reused to query a stage.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Read_Process_Stage", ReplyAction:="*")>  _
        Function Read_Process_Stage(ByVal request As Smart_Alarms_2020.SmartBellWs1.Read_Process_StageRequest) As Smart_Alarms_2020.SmartBellWs1.Read_Process_StageResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Read_Process_Stage", ReplyAction:="*")>  _
        Function Read_Process_StageAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.Read_Process_StageRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.Read_Process_StageResponse)
        
        ''' <summary>
        ''' Listing folders uses its own action, separate from the file listing above it. The two
        ''' calls cannot be merged by sharing a request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFoldersListInPathWS1", ReplyAction:="*")>  _
        Function GetFoldersListInPathWS1(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFoldersListInPathWS1Request) As Smart_Alarms_2020.SmartBellWs1.GetFoldersListInPathWS1Response
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFoldersListInPathWS1", ReplyAction:="*")>  _
        Function GetFoldersListInPathWS1Async(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFoldersListInPathWS1Request) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.GetFoldersListInPathWS1Response)
        
        ''' <summary>
        ''' This matches the Ixvetro action, so both proxies reach the same server operation. The
        ''' response types are still distinct, so a time value must be read out of the response
        ''' before it is shared between code paths typed for each proxy.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetCurrentTimeUtc", ReplyAction:="*")>  _
        Function GetCurrentTimeUtc(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetCurrentTimeUtcRequest) As Smart_Alarms_2020.SmartBellWs1.GetCurrentTimeUtcResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetCurrentTimeUtc", ReplyAction:="*")>  _
        Function GetCurrentTimeUtcAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetCurrentTimeUtcRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.GetCurrentTimeUtcResponse)
        
        ''' <summary>
        ''' This is a request-reply call like every other in this contract. The caller waits for the
        ''' reply, or for the binding's timeout, even when it only tests whether the service
        ''' answers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/checkWS", ReplyAction:="*")>  _
        Function checkWS(ByVal request As Smart_Alarms_2020.SmartBellWs1.checkWSRequest) As Smart_Alarms_2020.SmartBellWs1.checkWSResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/checkWS", ReplyAction:="*")>  _
        Function checkWSAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.checkWSRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.checkWSResponse)
        
        ''' <summary>
        ''' This is the plain license mail operation. The variant below has a different action and
        ''' different types, so the server treats the two as distinct operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMail", ReplyAction:="*")>  _
        Function SendLicenseRequestMail(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailRequest) As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMail", ReplyAction:="*")>  _
        Function SendLicenseRequestMailAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailResponse)
        
        ''' <summary>
        ''' This variant exists only in SmartBellWs1. Switching a caller from SendLicenseRequestMail
        ''' to this one also means building a different request class, because the two request types
        ''' are unrelated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMailWithErrMsg", ReplyAction:="*")>  _
        Function SendLicenseRequestMailWithErrMsg(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailWithErrMsgRequest) As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailWithErrMsgResponse
        
        ''' <summary>
        ''' This is the Task twin of SendLicenseRequestMailWithErrMsg. It uses the same action, so
        ''' it never causes a second mail-sending call on the server.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMailWithErrMsg", ReplyAction:="*")>  _
        Function SendLicenseRequestMailWithErrMsgAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailWithErrMsgRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.SendLicenseRequestMailWithErrMsgResponse)
        
        ''' <summary>
        ''' The contact and info mail operations repeat the Ixvetro actions with SmartBellWs1 types.
        ''' Either proxy reaches the same server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendContactUsMail", ReplyAction:="*")>  _
        Function SendContactUsMail(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendContactUsMailRequest) As Smart_Alarms_2020.SmartBellWs1.SendContactUsMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendContactUsMail", ReplyAction:="*")>  _
        Function SendContactUsMailAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendContactUsMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.SendContactUsMailResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendInfoMail", ReplyAction:="*")>  _
        Function SendInfoMail(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendInfoMailRequest) As Smart_Alarms_2020.SmartBellWs1.SendInfoMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendInfoMail", ReplyAction:="*")>  _
        Function SendInfoMailAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.SendInfoMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.SendInfoMailResponse)
        
        ''' <summary>
        ''' UpdateTextFile and UploadFile keep the same action names as the Ixvetro contract. The
        ''' folder-scoped operations below use different actions and are separate server operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UpdateTextFile", ReplyAction:="*")>  _
        Function UpdateTextFile(ByVal request As Smart_Alarms_2020.SmartBellWs1.UpdateTextFileRequest) As Smart_Alarms_2020.SmartBellWs1.UpdateTextFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UpdateTextFile", ReplyAction:="*")>  _
        Function UpdateTextFileAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.UpdateTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.UpdateTextFileResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFile", ReplyAction:="*")>  _
        Function UploadFile(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadFileRequest) As Smart_Alarms_2020.SmartBellWs1.UploadFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFile", ReplyAction:="*")>  _
        Function UploadFileAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.UploadFileResponse)
        
        ''' <summary>
        ''' DeleteFileFromFolder exists only in this contract. Its request type alone decides what
        ''' the server receives, because the interface fixes only the action name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DeleteFileFromFolder", ReplyAction:="*")>  _
        Function DeleteFileFromFolder(ByVal request As Smart_Alarms_2020.SmartBellWs1.DeleteFileFromFolderRequest) As Smart_Alarms_2020.SmartBellWs1.DeleteFileFromFolderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DeleteFileFromFolder", ReplyAction:="*")>  _
        Function DeleteFileFromFolderAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.DeleteFileFromFolderRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.DeleteFileFromFolderResponse)
        
        ''' <summary>
        ''' CreateFolder and DeleteFolder are independent calls with no session tying them together.
        ''' A failure in one leaves nothing here to undo the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/CreateFolder", ReplyAction:="*")>  _
        Function CreateFolder(ByVal request As Smart_Alarms_2020.SmartBellWs1.CreateFolderRequest) As Smart_Alarms_2020.SmartBellWs1.CreateFolderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/CreateFolder", ReplyAction:="*")>  _
        Function CreateFolderAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.CreateFolderRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.CreateFolderResponse)
        
        ''' <summary>
        ''' As a request-reply operation, this blocks the calling thread until the server replies. A
        ''' fault from the server arrives as an exception, not as a value in the response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DeleteFolder", ReplyAction:="*")>  _
        Function DeleteFolder(ByVal request As Smart_Alarms_2020.SmartBellWs1.DeleteFolderRequest) As Smart_Alarms_2020.SmartBellWs1.DeleteFolderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DeleteFolder", ReplyAction:="*")>  _
        Function DeleteFolderAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.DeleteFolderRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.DeleteFolderResponse)
        
        ''' <summary>
        ''' The download action is DownloadSegmentPass, while the upload action is UploadSegment,
        ''' not a matching pair of names. Each must be kept exactly as written for dispatch to
        ''' succeed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DownloadSegmentPass", ReplyAction:="*")>  _
        Function DownloadSegmentPass(ByVal request As Smart_Alarms_2020.SmartBellWs1.DownloadSegmentPassRequest) As Smart_Alarms_2020.SmartBellWs1.DownloadSegmentPassResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/DownloadSegmentPass", ReplyAction:="*")>  _
        Function DownloadSegmentPassAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.DownloadSegmentPassRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.DownloadSegmentPassResponse)
        
        ''' <summary>
        ''' Nothing here links one UploadSegment call to the next. Any numbering, ordering or
        ''' reassembly of segments must travel inside the request objects and be enforced by the
        ''' caller and the server.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadSegment", ReplyAction:="*")>  _
        Function UploadSegment(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadSegmentRequest) As Smart_Alarms_2020.SmartBellWs1.UploadSegmentResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadSegment", ReplyAction:="*")>  _
        Function UploadSegmentAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadSegmentRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.UploadSegmentResponse)
        
        ''' <summary>
        ''' UploadFileToFolder has an action different from UploadFile, so the server handles the
        ''' two separately. A caller must pick the operation whose request type carries the data it
        ''' needs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFileToFolder", ReplyAction:="*")>  _
        Function UploadFileToFolder(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadFileToFolderRequest) As Smart_Alarms_2020.SmartBellWs1.UploadFileToFolderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFileToFolder", ReplyAction:="*")>  _
        Function UploadFileToFolderAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.UploadFileToFolderRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.UploadFileToFolderResponse)
        
        ''' <summary>
        ''' Large payloads through this operation and the upload operations are limited by the
        ''' binding's maximum received message size, which is set in configuration. A reply larger
        ''' than that limit fails the call rather than arriving truncated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Download_File_From_Folder_As_Bytes", ReplyAction:="*")>  _
        Function Download_File_From_Folder_As_Bytes(ByVal request As Smart_Alarms_2020.SmartBellWs1.Download_File_From_Folder_As_BytesRequest) As Smart_Alarms_2020.SmartBellWs1.Download_File_From_Folder_As_BytesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Download_File_From_Folder_As_Bytes", ReplyAction:="*")>  _
        Function Download_File_From_Folder_As_BytesAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.Download_File_From_Folder_As_BytesRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.Download_File_From_Folder_As_BytesResponse)
        
        ''' <summary>
        ''' This shares the ReadTextFile action with the Ixvetro contract but uses its own request
        ''' and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/ReadTextFile", ReplyAction:="*")>  _
        Function ReadTextFile(ByVal request As Smart_Alarms_2020.SmartBellWs1.ReadTextFileRequest) As Smart_Alarms_2020.SmartBellWs1.ReadTextFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/ReadTextFile", ReplyAction:="*")>  _
        Function ReadTextFileAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.ReadTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.ReadTextFileResponse)
        
        ''' <summary>
        ''' Same action as the Ixvetro lookup, so both proxies reach the same server operation
        ''' name, but their types differ and cannot be shared between the proxies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Clients_Details_By_MacAddress", ReplyAction:="*")>  _
        Function Get_Clients_Details_By_MacAddress(ByVal request As Smart_Alarms_2020.SmartBellWs1.Get_Clients_Details_By_MacAddressRequest) As Smart_Alarms_2020.SmartBellWs1.Get_Clients_Details_By_MacAddressResponse
        
        ''' <summary>
        ''' This is the Task twin of the MAC lookup. The existing note on the blocking method covers
        ''' its types, and awaiting this version gives the same response without blocking the
        ''' caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Clients_Details_By_MacAddress", ReplyAction:="*")>  _
        Function Get_Clients_Details_By_MacAddressAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.Get_Clients_Details_By_MacAddressRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.Get_Clients_Details_By_MacAddressResponse)
        
        ''' <summary>
        ''' GetFileListInDir keeps the Ixvetro action. Code that already calls it through the
        ''' Ixvetro proxy can move to this proxy only by switching to the SmartBellWs1 request and
        ''' response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInDir", ReplyAction:="*")>  _
        Function GetFileListInDir(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFileListInDirRequest) As Smart_Alarms_2020.SmartBellWs1.GetFileListInDirResponse
        
        ''' <summary>
        ''' This is the Task twin of GetFileListInDir. It uses the same action, so choosing it
        ''' changes only how the caller waits, not which server operation runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInDir", ReplyAction:="*")>  _
        Function GetFileListInDirAsync(ByVal request As Smart_Alarms_2020.SmartBellWs1.GetFileListInDirRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.SmartBellWs1.GetFileListInDirResponse)
        
    End Interface
    
End Namespace
