''' <summary>
''' The client record from the bell service, and the program's own registry values that the
''' licence check keeps (the special code and the grace-period warning counter).
''' </summary>
Public Module modClientStatus
    Public selWs As SmartBellWs1.WSSoapClient
    ' One slot for each candidate code: the MAC addresses and the special code.
    Public ClientCode() As String

    Private Const RegistryKey As String = "HKEY_CURRENT_USER\Software\SmartAlarms2020"

    ''' <summary>
    ''' The client's tab-separated record from the service, or "" when the internet setting is off,
    ''' the call fails or the service holds no record.
    ''' </summary>
    Public Async Function Get_Clients_Details_STR(Code As String, WebFile As String, InternetConnection As Boolean) As Task(Of String)
        If Not InternetConnection Then Return ""
        Try
            Dim Details As String = Await Task.Run(Function() selWs.Get_Clients_Details_By_MacAddress(WebFile, Code))
            If Details Is Nothing Then Return ""
            Return Details
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reads the client's record at once and returns its status field (7), with the expiry date
    ''' (25), the client ID (9) and the field that must read True (31). A missing or short record
    ''' gives Status_Unregistered.
    ''' </summary>
    Public Function GetClientStatusOLD(Code As String, ByRef Details As String, ByRef dd As Date, ByRef ClientID As String, ByRef cci As Boolean, WebFile As String, InternetConnection As Boolean) As String
        Details = ""
        cci = False
        If InternetConnection Then
            Try
                Details = selWs.Get_Clients_Details_By_MacAddress(WebFile, Code)
                If Details Is Nothing Then Details = ""
            Catch ex As Exception
                Details = ""
            End Try
        End If
        Dim sClientDetails() As String = Split(Details, vbTab)
        If sClientDetails.Length < 30 Then Return "Status_Unregistered"
        dd = ConvertStrToDate(sClientDetails(25), "ymd")
        ClientID = sClientDetails(9)
        If sClientDetails.Length >= 32 Then cci = (sClientDetails(31) = True.ToString)
        Return sClientDetails(7)
    End Function

    Public Function Read_Special_Code() As String
        Return CStr(My.Computer.Registry.GetValue(RegistryKey, "SpecialCode", ""))
    End Function

    Public Sub Save_Special_Code(Code As String)
        My.Computer.Registry.SetValue(RegistryKey, "SpecialCode", Code)
    End Sub

    Public Function Read_Warning_Counter() As Integer
        Return CInt(My.Computer.Registry.GetValue(RegistryKey, "WarningCounter", 0))
    End Function

    Public Sub Save_Warning_Counter_On_Registry(Counter As Integer)
        My.Computer.Registry.SetValue(RegistryKey, "WarningCounter", Counter)
    End Sub
End Module
