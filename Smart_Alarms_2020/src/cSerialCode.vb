''' <summary>
''' Collects identifiers of the local machine: the tail of the Windows product ID from the registry,
''' network adapter MAC addresses in several formats, and processor IDs queried through WMI. Each
''' method reads the system on its own and shares no state with the others.
''' </summary>
Public Class cSerialCode
    Friend Function GetWindowsID() As String 'Windows registration code (product ID)
        ' Seed value that is trimmed to its last six characters and returned when the registry
        ' read throws.
        Dim Result As String = "989898"

        Dim KeyValue = Result
        Try
            With My.Computer.Registry
                KeyValue = ""
                'If the key does not exist, return an empty string. Else, return the keyvalue. 
                Result = CStr(.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Internet Explorer\Registration", "ProductId", KeyValue))
            End With
        Catch ex As Exception
        End Try
        Return Right(Result, 6)
    End Function

    Friend Function GetMacAddressNew() As String
        Dim Macs As String = ""
        For Each networkInterface As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            Dim MacWithoutZero As String = networkInterface.GetPhysicalAddress.ToString

            ' Skips adapters whose address is only zeros and a single E, e.g. 00000000000000E0;
            ' the remaining addresses are joined with no separator.
            If MacWithoutZero.Replace("0", "") <> "E" Then
                Macs &= MacWithoutZero
            End If
        Next
        Return Macs
    End Function

    Friend Function CpuId() As String
        'Computer name. "." means localhost
        Dim computer As String = "."
        Dim wmi As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & computer & "\root\cimv2")
        Dim processors As Object = wmi.ExecQuery("Select * from Win32_Processor")
        'Get Unique Id
        Dim cpuInfo As String = ""
        For Each cpu As Object In processors
            cpuInfo &= ", " & cpu.ProcessorId
        Next
        ' Drops the leading comma and space, so IDs A and B build ", A, B" and come back as "A,
        ' B".
        If cpuInfo.Length > 0 Then cpuInfo = cpuInfo.Substring(2)
        Return cpuInfo
    End Function

    Friend Function GetMacAddressAll() As String
        Dim AllMac As String = ""
        Dim Network1 As Net.NetworkInformation.NetworkInterface
        For Each Network1 In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            ' Three lines per adapter: the address, the description indented by a space, and the
            ' interface type.
            AllMac &= Network1.GetPhysicalAddress().ToString & vbCrLf &
                " " & Network1.Description & vbCrLf &
                Network1.NetworkInterfaceType.ToString & vbCrLf
            Network1 = Nothing
        Next
        Return AllMac
    End Function

    Friend Function GetMacAddress() As String()
        Dim AllMac = ""
        Dim NetType() As Net.NetworkInformation.NetworkInterfaceType =
                {Net.NetworkInformation.NetworkInterfaceType.Ethernet,
                 Net.NetworkInformation.NetworkInterfaceType.Wireless80211}
        ' Ethernet adapters are listed before wireless ones, and any adapter whose description
        ' contains virtual, in any case, is skipped.
        For i As Int16 = 0 To NetType.Length - 1
            For Each networkInterface As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                If networkInterface.NetworkInterfaceType = NetType(i) AndAlso
                    Not networkInterface.Description.ToLower.Contains("virtual") Then
                    If (AllMac <> "") Then AllMac = AllMac & "|"
                    AllMac = AllMac & networkInterface.GetPhysicalAddress().ToString
                End If
                networkInterface = Nothing
            Next
        Next
        ' With no match the result is a one-element array holding NoMacAddress, never an empty
        ' array.
        If AllMac = "" Then AllMac = "NoMacAddress"
        Return AllMac.Split("|")
    End Function
End Class
