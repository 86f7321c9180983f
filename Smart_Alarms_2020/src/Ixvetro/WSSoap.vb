' Declares the client-side WCF contract through which the program calls the remote service under
' the namespace given below. Each operation appears twice: once as a blocking method and once as a
' Task-returning method. Both carry one SOAP action and reach the same server operation, so a
' caller picks one of them per call. Every method takes a single request object and returns a
' single response object, and these types belong to the Ixvetro namespace only. A client or
' channel built on this interface looks up its endpoint settings by the ConfigurationName, so that
' name and the configuration file must change together.
Option Strict On
Option Explicit On


Namespace Ixvetro
    
    ''' <summary>
    ''' GeneratedCodeAttribute marks this interface as service-reference tool output, so hand edits
    ''' are lost if the reference is regenerated. The Namespace value is also the prefix of every
    ''' Action string below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://bellservice.example/", ConfigurationName:="Ixvetro.WSSoap")>  _
    Public Interface WSSoap
        
        ''' <summary>
        ''' The calling thread waits until the reply arrives or the binding's send timeout expires.
        ''' A server fault surfaces as an exception thrown from this call, not as a value inside the
        ''' response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetCurrentTimeUtc", ReplyAction:="*")>  _
        Function GetCurrentTimeUtc(ByVal request As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest) As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse
        
        ''' <summary>
        ''' This is the Task form of GetCurrentTimeUtc. The exchange starts when the method is
        ''' called, and errors appear when the Task is awaited, so callers that must not block use
        ''' this form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetCurrentTimeUtc", ReplyAction:="*")>  _
        Function GetCurrentTimeUtcAsync(ByVal request As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse)
        
        ''' <summary>
        ''' No operation in this contract sets IsOneWay, so each one is request-reply. Even a call
        ''' whose response carries nothing useful still waits for the server's answer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/checkWS", ReplyAction:="*")>  _
        Function checkWS(ByVal request As Smart_Alarms_2020.Ixvetro.checkWSRequest) As Smart_Alarms_2020.Ixvetro.checkWSResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/checkWS", ReplyAction:="*")>  _
        Function checkWSAsync(ByVal request As Smart_Alarms_2020.Ixvetro.checkWSRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.checkWSResponse)
        
        ''' <summary>
        ''' Unlike SmartBellWs1, this contract has no SendLicenseRequestMailWithErrMsg. Code that
        ''' needs that operation must go through the other proxy.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMail", ReplyAction:="*")>  _
        Function SendLicenseRequestMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest) As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendLicenseRequestMail", ReplyAction:="*")>  _
        Function SendLicenseRequestMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendContactUsMail", ReplyAction:="*")>  _
        Function SendContactUsMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest) As Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendContactUsMail", ReplyAction:="*")>  _
        Function SendContactUsMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse)
        
        ''' <summary>
        ''' The mail operations differ here only by their action strings. Changing one of those
        ''' strings means the server no longer dispatches the message to the matching operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendInfoMail", ReplyAction:="*")>  _
        Function SendInfoMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest) As Smart_Alarms_2020.Ixvetro.SendInfoMailResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/SendInfoMail", ReplyAction:="*")>  _
        Function SendInfoMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendInfoMailResponse)
        
        ''' <summary>
        ''' Whatever the file operations read or write travels inside their request and response
        ''' objects. The interface fixes only their action names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UpdateTextFile", ReplyAction:="*")>  _
        Function UpdateTextFile(ByVal request As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest) As Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UpdateTextFile", ReplyAction:="*")>  _
        Function UpdateTextFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFile", ReplyAction:="*")>  _
        Function UploadFile(ByVal request As Smart_Alarms_2020.Ixvetro.UploadFileRequest) As Smart_Alarms_2020.Ixvetro.UploadFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/UploadFile", ReplyAction:="*")>  _
        Function UploadFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.UploadFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UploadFileResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/ReadTextFile", ReplyAction:="*")>  _
        Function ReadTextFile(ByVal request As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest) As Smart_Alarms_2020.Ixvetro.ReadTextFileResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/ReadTextFile", ReplyAction:="*")>  _
        Function ReadTextFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.ReadTextFileResponse)
        
        ''' <summary>
        ''' SmartBellWs1 also declares this action, but this version's request and response types
        ''' belong to the Ixvetro namespace. A result from one proxy therefore cannot be passed to
        ''' code typed for the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Clients_Details_By_MacAddress", ReplyAction:="*")>  _
        Function Get_Clients_Details_By_MacAddress(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest) As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Clients_Details_By_MacAddress", ReplyAction:="*")>  _
        Function Get_Clients_Details_By_MacAddressAsync(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse)
        
        ''' <summary>
        ''' Of the two contracts shown, only this one declares Get_Oref_alerts, so only the Ixvetro
        ''' proxy can call it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Oref_alerts", ReplyAction:="*")>  _
        Function Get_Oref_alerts(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest) As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/Get_Oref_alerts", ReplyAction:="*")>  _
        Function Get_Oref_alertsAsync(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse)
        
        ''' <summary>
        ''' SmartBellWs1 also has this operation, alongside GetFileListInPathWS1. That operation
        ''' uses a different action, so the two are separate server operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInDir", ReplyAction:="*")>  _
        Function GetFileListInDir(ByVal request As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest) As Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://bellservice.example/GetFileListInDir", ReplyAction:="*")>  _
        Function GetFileListInDirAsync(ByVal request As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse)
        
    End Interface
    
End Namespace
