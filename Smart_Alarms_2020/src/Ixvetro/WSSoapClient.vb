' Wraps a SOAP web service behind the WSSoap contract, so the program can call each remote
' operation either with a prepared request message or with plain arguments. Every operation comes
' as a pair of members. One implements the WSSoap contract and passes the request message straight
' to the channel that ClientBase owns. A public overload builds that message from its arguments
' and reaches the first member by casting Me to WSSoap. The synchronous overloads unwrap the
' response body into a String, Boolean or ByRef argument, while the Async overloads return the
' whole response task. All calls on an instance share one channel, so endpoint and credential
' settings must be made before the first call, and the instance should be closed when done.
Namespace Ixvetro
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over every member here, so to follow a call, set
    ''' breakpoints in the calling code or inspect the traffic rather than stepping into this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class WSSoapClient
        Inherits System.ServiceModel.ClientBase(Of Smart_Alarms_2020.Ixvetro.WSSoap)
        Implements Smart_Alarms_2020.Ixvetro.WSSoap
        
        ''' <summary>
        ''' Takes the endpoint for the WSSoap contract from the application configuration. The other
        ''' constructors pick a named configuration endpoint, replace its address, or build the
        ''' endpoint entirely from code.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' ClientBase turns the String address into an EndpointAddress, so a malformed URI fails
        ''' here at construction rather than on the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because the binding and address given here fully define
        ''' the endpoint, which suits an address chosen at run time.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The Advanced browsable state hides this member from IntelliSense. It is also named apart
        ''' from the interface member, so on this class the name GetCurrentTimeUtc belongs only to
        ''' the ByRef Date overload below, and only code holding a WSSoap reference reaches this
        ''' member under that name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ixvetro_WSSoap_GetCurrentTimeUtc(ByVal request As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest) As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.GetCurrentTimeUtc
            ' MyBase.Channel is the proxy that ClientBase creates for the WSSoap contract. The
            ' first call through it opens the channel, and every later call on the same instance
            ' reuses it.
            Return MyBase.Channel.GetCurrentTimeUtc(request)
        End Function
        
        ''' <summary>
        ''' Utc is both sent and received. Its current value goes into the request, and after the
        ''' call it holds the Date from the response body, while the String result comes back as the
        ''' function value. For example, a caller that passes Date.MinValue reads whatever Date the
        ''' response carried from that same variable afterwards.
        ''' </summary>
        Public Function GetCurrentTimeUtc(ByRef Utc As Date) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest = New Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequestBody()
            inValue.Body.Utc = Utc
            ' The call goes through the WSSoap interface, so it reaches the
            ' Ixvetro_WSSoap_GetCurrentTimeUtc implementation and then the channel. Service
            ' faults and communication errors propagate from here as exceptions. Utc is not
            ' updated if the call throws.
            Dim retVal As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).GetCurrentTimeUtc(inValue)
            ' Assigning the ByRef parameter is what changes the caller's variable, and that
            ' happens only once a response has been received.
            Utc = retVal.Body.Utc
            Return retVal.Body.GetCurrentTimeUtcResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ixvetro_WSSoap_GetCurrentTimeUtcAsync(ByVal request As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.GetCurrentTimeUtcAsync
            Return MyBase.Channel.GetCurrentTimeUtcAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, Utc is passed ByVal, so the caller's variable is never
        ''' updated. Both the returned Date and the String result must be read from the response
        ''' Body of the completed task.
        ''' </summary>
        Public Function GetCurrentTimeUtcAsync(ByVal Utc As Date) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest = New Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.GetCurrentTimeUtcRequestBody()
            inValue.Body.Utc = Utc
            ' The interface member is implemented under the name
            ' Ixvetro_WSSoap_GetCurrentTimeUtcAsync, so only this cast to WSSoap routes the
            ' prepared request to it.
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).GetCurrentTimeUtcAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Shares its name with the parameterless overload below, and overload resolution picks
        ''' this one only when a checkWSRequest is passed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function checkWS(ByVal request As Smart_Alarms_2020.Ixvetro.checkWSRequest) As Smart_Alarms_2020.Ixvetro.checkWSResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.checkWS
            Return MyBase.Channel.checkWS(request)
        End Function
        
        ''' <summary>
        ''' The operation takes no arguments, but the body object is still created, so the request
        ''' never goes out with a missing body. Only the String result is handed back to the caller.
        ''' </summary>
        Public Function checkWS() As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.checkWSRequest = New Smart_Alarms_2020.Ixvetro.checkWSRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.checkWSRequestBody()
            Dim retVal As Smart_Alarms_2020.Ixvetro.checkWSResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).checkWS(inValue)
            Return retVal.Body.checkWSResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function checkWSAsync(ByVal request As Smart_Alarms_2020.Ixvetro.checkWSRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.checkWSResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.checkWSAsync
            Return MyBase.Channel.checkWSAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the raw response task, so callers must read Body.checkWSResult from the
        ''' completed response instead of getting the String directly.
        ''' </summary>
        Public Function checkWSAsync() As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.checkWSResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.checkWSRequest = New Smart_Alarms_2020.Ixvetro.checkWSRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.checkWSRequestBody()
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).checkWSAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendLicenseRequestMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest) As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendLicenseRequestMail
            Return MyBase.Channel.SendLicenseRequestMail(request)
        End Function
        
        ''' <summary>
        ''' Copies the seven arguments one to one into the request body and returns the Boolean from
        ''' the response. A False result is a value reported by the service, whereas transport
        ''' failures and service faults throw instead of returning False.
        ''' </summary>
        Public Function SendLicenseRequestMail(ByVal client_code As String, ByVal city As String, ByVal mosad_name As String, ByVal contact_name As String, ByVal phone As String, ByVal email As String, ByVal comments As String) As Boolean
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest = New Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequestBody()
            inValue.Body.client_code = client_code
            inValue.Body.city = city
            inValue.Body.mosad_name = mosad_name
            inValue.Body.contact_name = contact_name
            inValue.Body.phone = phone
            inValue.Body.email = email
            inValue.Body.comments = comments
            Dim retVal As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendLicenseRequestMail(inValue)
            Return retVal.Body.SendLicenseRequestMailResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendLicenseRequestMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendLicenseRequestMailAsync
            Return MyBase.Channel.SendLicenseRequestMailAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the same seven body fields as the synchronous overload. The Boolean outcome is
        ''' available only as Body.SendLicenseRequestMailResult of the completed response.
        ''' </summary>
        Public Function SendLicenseRequestMailAsync(ByVal client_code As String, ByVal city As String, ByVal mosad_name As String, ByVal contact_name As String, ByVal phone As String, ByVal email As String, ByVal comments As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest = New Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendLicenseRequestMailRequestBody()
            inValue.Body.client_code = client_code
            inValue.Body.city = city
            inValue.Body.mosad_name = mosad_name
            inValue.Body.contact_name = contact_name
            inValue.Body.phone = phone
            inValue.Body.email = email
            inValue.Body.comments = comments
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendLicenseRequestMailAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendContactUsMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest) As Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendContactUsMail
            Return MyBase.Channel.SendContactUsMail(request)
        End Function
        
        ''' <summary>
        ''' The brackets around [to] only escape the Visual Basic keyword in source code. They have
        ''' no effect on how the body is serialized.
        ''' </summary>
        Public Function SendContactUsMail(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal body As String) As Boolean
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest = New Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendContactUsMailRequestBody()
            inValue.Body.from = from
            inValue.Body.[to] = [to]
            inValue.Body.subject = subject
            inValue.Body.body = body
            Dim retVal As Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendContactUsMail(inValue)
            Return retVal.Body.SendContactUsMailResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendContactUsMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendContactUsMailAsync
            Return MyBase.Channel.SendContactUsMailAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same four-field body as the synchronous overload and leaves it to the caller
        ''' to read Body.SendContactUsMailResult after the task completes.
        ''' </summary>
        Public Function SendContactUsMailAsync(ByVal from As String, ByVal [to] As String, ByVal subject As String, ByVal body As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendContactUsMailResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest = New Smart_Alarms_2020.Ixvetro.SendContactUsMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendContactUsMailRequestBody()
            inValue.Body.from = from
            inValue.Body.[to] = [to]
            inValue.Body.subject = subject
            inValue.Body.body = body
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendContactUsMailAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendInfoMail(ByVal request As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest) As Smart_Alarms_2020.Ixvetro.SendInfoMailResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendInfoMail
            Return MyBase.Channel.SendInfoMail(request)
        End Function
        
        ''' <summary>
        ''' Has the same shape as SendContactUsMail, except that the first field is Installer
        ''' instead of a recipient and the result is a String rather than a Boolean. Callers must
        ''' therefore interpret the returned text themselves to tell success from failure.
        ''' </summary>
        Public Function SendInfoMail(ByVal Installer As String, ByVal from As String, ByVal subject As String, ByVal body As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest = New Smart_Alarms_2020.Ixvetro.SendInfoMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendInfoMailRequestBody()
            inValue.Body.Installer = Installer
            inValue.Body.from = from
            inValue.Body.subject = subject
            inValue.Body.body = body
            Dim retVal As Smart_Alarms_2020.Ixvetro.SendInfoMailResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendInfoMail(inValue)
            Return retVal.Body.SendInfoMailResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SendInfoMailAsync(ByVal request As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendInfoMailResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.SendInfoMailAsync
            Return MyBase.Channel.SendInfoMailAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers get the String result from Body.SendInfoMailResult once the returned task
        ''' completes.
        ''' </summary>
        Public Function SendInfoMailAsync(ByVal Installer As String, ByVal from As String, ByVal subject As String, ByVal body As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.SendInfoMailResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.SendInfoMailRequest = New Smart_Alarms_2020.Ixvetro.SendInfoMailRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.SendInfoMailRequestBody()
            inValue.Body.Installer = Installer
            inValue.Body.from = from
            inValue.Body.subject = subject
            inValue.Body.body = body
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).SendInfoMailAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateTextFile(ByVal request As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest) As Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.UpdateTextFile
            Return MyBase.Channel.UpdateTextFile(request)
        End Function
        
        ''' <summary>
        ''' append is forwarded as given, and the service decides what True or False does with the
        ''' content. The String reply is returned untouched, with no interpretation on this side.
        ''' </summary>
        Public Function UpdateTextFile(ByVal file As String, ByVal content As String, ByVal append As Boolean, ByVal pass As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest = New Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.UpdateTextFileRequestBody()
            inValue.Body.file = file
            inValue.Body.content = content
            inValue.Body.append = append
            inValue.Body.pass = pass
            Dim retVal As Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).UpdateTextFile(inValue)
            Return retVal.Body.UpdateTextFileResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateTextFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.UpdateTextFileAsync
            Return MyBase.Channel.UpdateTextFileAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends the same four fields as the synchronous overload, and the String reply is found at
        ''' Body.UpdateTextFileResult of the completed response.
        ''' </summary>
        Public Function UpdateTextFileAsync(ByVal file As String, ByVal content As String, ByVal append As Boolean, ByVal pass As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UpdateTextFileResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest = New Smart_Alarms_2020.Ixvetro.UpdateTextFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.UpdateTextFileRequestBody()
            inValue.Body.file = file
            inValue.Body.content = content
            inValue.Body.append = append
            inValue.Body.pass = pass
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).UpdateTextFileAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadFile(ByVal request As Smart_Alarms_2020.Ixvetro.UploadFileRequest) As Smart_Alarms_2020.Ixvetro.UploadFileResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.UploadFile
            Return MyBase.Channel.UploadFile(request)
        End Function
        
        ''' <summary>
        ''' The byte array is placed in the body without any size check, so large files depend on
        ''' the binding's message size limits to get through.
        ''' </summary>
        Public Function UploadFile(ByVal file As String, ByVal f() As Byte, ByVal pass As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.UploadFileRequest = New Smart_Alarms_2020.Ixvetro.UploadFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.UploadFileRequestBody()
            inValue.Body.file = file
            inValue.Body.f = f
            inValue.Body.pass = pass
            Dim retVal As Smart_Alarms_2020.Ixvetro.UploadFileResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).UploadFile(inValue)
            Return retVal.Body.UploadFileResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UploadFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.UploadFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UploadFileResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.UploadFileAsync
            Return MyBase.Channel.UploadFileAsync(request)
        End Function
        
        Public Function UploadFileAsync(ByVal file As String, ByVal f() As Byte, ByVal pass As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.UploadFileResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.UploadFileRequest = New Smart_Alarms_2020.Ixvetro.UploadFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.UploadFileRequestBody()
            inValue.Body.file = file
            ' Assigning the array stores a reference, not a copy. Changing its contents before the
            ' returned task completes can therefore change what is sent.
            inValue.Body.f = f
            inValue.Body.pass = pass
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).UploadFileAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ReadTextFile(ByVal request As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest) As Smart_Alarms_2020.Ixvetro.ReadTextFileResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.ReadTextFile
            Return MyBase.Channel.ReadTextFile(request)
        End Function
        
        ''' <summary>
        ''' No validation of file or Pass happens here. The service's String reply alone tells the
        ''' caller how the read went, and that reply is returned as received.
        ''' </summary>
        Public Function ReadTextFile(ByVal file As String, ByVal Pass As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest = New Smart_Alarms_2020.Ixvetro.ReadTextFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.ReadTextFileRequestBody()
            inValue.Body.file = file
            inValue.Body.Pass = Pass
            Dim retVal As Smart_Alarms_2020.Ixvetro.ReadTextFileResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).ReadTextFile(inValue)
            Return retVal.Body.ReadTextFileResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ReadTextFileAsync(ByVal request As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.ReadTextFileResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.ReadTextFileAsync
            Return MyBase.Channel.ReadTextFileAsync(request)
        End Function
        
        Public Function ReadTextFileAsync(ByVal file As String, ByVal Pass As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.ReadTextFileResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.ReadTextFileRequest = New Smart_Alarms_2020.Ixvetro.ReadTextFileRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.ReadTextFileRequestBody()
            inValue.Body.file = file
            inValue.Body.Pass = Pass
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).ReadTextFileAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Get_Clients_Details_By_MacAddress(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest) As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.Get_Clients_Details_By_MacAddress
            Return MyBase.Channel.Get_Clients_Details_By_MacAddress(request)
        End Function
        
        ''' <summary>
        ''' Both arguments go into the body unchanged. MacAddress is not reformatted, so the caller
        ''' must pass it in the form the service matches.
        ''' </summary>
        Public Function Get_Clients_Details_By_MacAddress(ByVal file As String, ByVal MacAddress As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest = New Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequestBody()
            inValue.Body.file = file
            inValue.Body.MacAddress = MacAddress
            Dim retVal As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).Get_Clients_Details_By_MacAddress(inValue)
            Return retVal.Body.Get_Clients_Details_By_MacAddressResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Get_Clients_Details_By_MacAddressAsync(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.Get_Clients_Details_By_MacAddressAsync
            Return MyBase.Channel.Get_Clients_Details_By_MacAddressAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the whole response task, and the details string is at
        ''' Body.Get_Clients_Details_By_MacAddressResult once it completes.
        ''' </summary>
        Public Function Get_Clients_Details_By_MacAddressAsync(ByVal file As String, ByVal MacAddress As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest = New Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.Get_Clients_Details_By_MacAddressRequestBody()
            inValue.Body.file = file
            inValue.Body.MacAddress = MacAddress
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).Get_Clients_Details_By_MacAddressAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Like the GetCurrentTimeUtc pair, this implementation is named apart from the interface
        ''' member. On WSSoapClient, the name Get_Oref_alerts therefore refers only to the String
        ''' overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ixvetro_WSSoap_Get_Oref_alerts(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest) As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.Get_Oref_alerts
            Return MyBase.Channel.Get_Oref_alerts(request)
        End Function
        
        ''' <summary>
        ''' Sends only Pass and returns the String result unparsed, so any structure inside that
        ''' text is left to the caller to decode.
        ''' </summary>
        Public Function Get_Oref_alerts(ByVal Pass As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest = New Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequestBody()
            inValue.Body.Pass = Pass
            Dim retVal As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).Get_Oref_alerts(inValue)
            Return retVal.Body.Get_Oref_alertsResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Ixvetro_WSSoap_Get_Oref_alertsAsync(ByVal request As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.Get_Oref_alertsAsync
            Return MyBase.Channel.Get_Oref_alertsAsync(request)
        End Function
        
        ''' <summary>
        ''' The interface member is implemented as Ixvetro_WSSoap_Get_Oref_alertsAsync, so this cast
        ''' is what routes the request to it. The result is read from Body.Get_Oref_alertsResult.
        ''' </summary>
        Public Function Get_Oref_alertsAsync(ByVal Pass As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.Get_Oref_alertsResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest = New Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.Get_Oref_alertsRequestBody()
            inValue.Body.Pass = Pass
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).Get_Oref_alertsAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetFileListInDir(ByVal request As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest) As Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse Implements Smart_Alarms_2020.Ixvetro.WSSoap.GetFileListInDir
            Return MyBase.Channel.GetFileListInDir(request)
        End Function
        
        ''' <summary>
        ''' The listing comes back as a single String rather than an array, so splitting it into
        ''' file names is the caller's job.
        ''' </summary>
        Public Function GetFileListInDir(ByVal dir As String, ByVal pass As String) As String
            Dim inValue As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest = New Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.GetFileListInDirRequestBody()
            inValue.Body.dir = dir
            inValue.Body.pass = pass
            Dim retVal As Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse = CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).GetFileListInDir(inValue)
            Return retVal.Body.GetFileListInDirResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetFileListInDirAsync(ByVal request As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse) Implements Smart_Alarms_2020.Ixvetro.WSSoap.GetFileListInDirAsync
            Return MyBase.Channel.GetFileListInDirAsync(request)
        End Function
        
        ''' <summary>
        ''' This is the Async counterpart of GetFileListInDir. The listing text is at
        ''' Body.GetFileListInDirResult of the completed response.
        ''' </summary>
        Public Function GetFileListInDirAsync(ByVal dir As String, ByVal pass As String) As System.Threading.Tasks.Task(Of Smart_Alarms_2020.Ixvetro.GetFileListInDirResponse)
            Dim inValue As Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest = New Smart_Alarms_2020.Ixvetro.GetFileListInDirRequest()
            inValue.Body = New Smart_Alarms_2020.Ixvetro.GetFileListInDirRequestBody()
            inValue.Body.dir = dir
            inValue.Body.pass = pass
            Return CType(Me,Smart_Alarms_2020.Ixvetro.WSSoap).GetFileListInDirAsync(inValue)
        End Function
    End Class
End Namespace
