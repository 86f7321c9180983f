' Lists the sound devices reported by BASS into parallel name and enabled lists, sharing one
' index. It answers whether a configured device exists and is enabled, and where a name sits in
' the list. Audio_Device_Exist refreshes the lists itself, but GetAudioIndexByName reads them as
' last filled, so Update_Audio_Devices must run first.
Imports Un4seen.Bass

Public Module modBass
    Friend AudioDeviceArrStr As String = ""
    Friend AudioDeviceArr As New List(Of String)
    Friend AudioDeviceEnable As New List(Of Boolean)
    Friend AudioDeviceEnableCount As Int32 = 0
    Public Selected_Device_Is_Enable As Boolean = False


    Public Function Audio_Device_Exist(ByVal DeviceName As String, ByVal ShowAlarm As Boolean) As Boolean

        Update_Audio_Devices()

        ' An empty or "None" name falls back to the first listed device, enabled or not, and that
        ' choice is stored in pSettings.AudioDeviceName.
        If (DeviceName = "None" Or DeviceName = "") And AudioDeviceArr.Count > 0 Then
            DeviceName = AudioDeviceArr(0)
            pSettings.AudioDeviceName = DeviceName
        End If

        Try
            For i = 0 To AudioDeviceArr.Count - 1
                If AudioDeviceArr(i) = DeviceName And AudioDeviceEnable(i) Then Return True
            Next
        Catch ex As Exception
        End Try


        Return False
    End Function

    Public Sub Update_Audio_Devices()

        Dim d As New BASS_DEVICEINFO
        AudioDeviceArr.Clear()
        AudioDeviceEnable.Clear()
        AudioDeviceArrStr = ""
        AudioDeviceEnableCount = 0


        ' Only BASS devices 1 to 5 are queried. AudioDeviceArrStr numbers enabled devices only, as
        ' in "1.A , 2.B", so its numbers can differ from list positions.
        For device As Integer = 1 To 5

            If Bass.BASS_GetDeviceInfo(device, d) Then
                AudioDeviceArr.Add(d.name)
                AudioDeviceEnable.Add(d.IsEnabled)
                If d.IsEnabled Then
                    AudioDeviceEnableCount += 1

                    If AudioDeviceArrStr <> "" Then AudioDeviceArrStr = AudioDeviceArrStr & " , "
                    AudioDeviceArrStr = AudioDeviceArrStr & AudioDeviceEnableCount.ToString & "." & d.name

                End If

            End If

        Next


    End Sub

    Public Function GetAudioIndexByName(ByVal DeviceName As String) As Int16

        ' Returns 0 for an empty or "None" name, matching the first-device fallback, and -1 when
        ' the name is not listed.
        If DeviceName = "" Or DeviceName = "None" Then Return 0

        For i As Int16 = 0 To AudioDeviceArr.Count - 1
            If DeviceName = AudioDeviceArr(i) Then
                Return i
            End If
        Next

        Return -1
    End Function

End Module
