''' <summary>
''' Holds the program's user settings as public fields with defaults and stores them in a Unicode
''' text file, one entry per line. SaveSettings turns each field into a "name~type~value" line
''' through GetStringFromObj, in a fixed order of 57 slots. LoadSettingFromFile reads the lines back
''' by position through SetValue, so the slot index, not the stored name, ties a line to a field.
''' Point and Size values pass through the Convert functions in an X_/Y_ or W_/H_ form. When the
''' file is missing or its early entries can't be read, Reset restores one of two default sets
''' chosen by program kind.
''' </summary>
Public Class cSettings
    Dim Xnull As String = ""

    Public AudioDeviceIndex As Byte = 0
    Public Advance As Boolean = False
    Public AutoLanguageSelection As Boolean = False

    Public Clock As Byte = 2
    Public UrlUsing As Boolean = False
    Public AddIdDrive As Boolean = True

    Public InterfaceLanguage As Byte = 1

    Public Is_Hide As Boolean = False
    Public Is_Jewish As Boolean = False
    Public Location As New Point(0, 0)
    Public LocationFileName As String = "World.plc"
    Public ManuelFileName As String = "bell1.mp3"
    Public MeSize As New Size(1024, 768)
    Public WarningCounter As Integer = 0
    Public MuteSounds As Boolean = False
    Public PlaceName As String = "ירושלים"
    Public Region As String = "Israel"
    Public sel_Calendar_Type As String = "Hebrew"
    Public SplitterDistance As Integer = 546
    Public ShowCalendar As Boolean = True
    Public ShowEmergency As Boolean = False
    Public WindowState As Byte = 0 'System.Windows.Forms.FormWindowState.Normal

    Public SelMusicDir As String = ""
    Public UserName As String = ""
    Public SecondsSum As Integer = 0
    Public ShowTables As Boolean = False
    Public Support_Phone As String = ""
    Public SaveProtocol As Boolean = False
    Public ProtocolIndex As Integer = 0
    Public DisplayCount As Integer = 10
    ''' <summary>
    ''' HolidaysFilename and AudioDeviceName start as Nothing. Reset gives them values, and
    ''' LoadSettingFromFile replaces a Nothing that is still there after loading.
    ''' </summary>
    Public HolidaysFilename As String

    Public AudioDeviceName As String

    ''' <summary>
    ''' FontSize is kept as text. LoadSettingFromFile raises any value that Val reads below 100 back
    ''' to "100".
    ''' </summary>
    Public FontSize As String = "100"
    Public CheckWebState As String = "Oref"

    Public DryContact As Boolean = False

    Public CityName As String = ""
    Public ClientName As String = ""
    Public ContactName As String = ""
    Public MailAddress As String = ""
    Public PhoneNum As String = ""

    Public Comments As String = ""
    Public AlarmSoundFileName As String = "alarm-siren.mp3"
    Public AlarmAreaName As String = ""
    Public AlarmTestAddress As String = ""
    Public AlarmYishuvName As String = ""
    Public AlarmYishuvCode As String = ""
    Public Mic_Volume As Single = 1.0F

    Public Request_Sended As Boolean = False

    Public MicrophoneIndex As Byte = 0
    Public InternetConnection As Boolean = True
    Public ClientState As String = ""
    Public ShowRestartBtn As Boolean = False
    Public Request_Sended_date As String = ""
    Public ShowDisplay As Boolean = False
    Public Mp3ConverterWebAddress As String = "https://www.easeus.com/video-editing-tips/convert-youtube-video-to-mp3.html"

    Public LocalLastIndex As Integer = 0
    Public Mp3CutterWebAddress As String = "https://mp3cut.net/"


    ''' <summary>
    ''' Restores defaults for a subset of the fields; fields not listed here, such as UserName or
    ''' ShowCalendar, keep their current values. "Alarm_IL" selects Hebrew-interface and
    ''' Hebrew-calendar defaults, and every other kind gets the second set.
    ''' </summary>
    Public Sub Reset(sel_prog_Kind As String)
        Select Case sel_prog_Kind
            Case "Alarm_IL"
                AudioDeviceIndex = 0
                AutoLanguageSelection = False
                Clock = 2
                InterfaceLanguage = 1
                Is_Hide = False
                Is_Jewish = True
                Location = New Point(0, 0)
                LocationFileName = "World.plc"
                ManuelFileName = "bell1.mp3"
                MeSize = New Size(1024, 768)
                WarningCounter = 0
                MuteSounds = False
                PlaceName = "ירושלים"
                Region = "Israel"
                sel_Calendar_Type = "Hebrew"
                SplitterDistance = 546
                WindowState = 0 'System.Windows.Forms.FormWindowState.Normal
                SelMusicDir = ""
                HolidaysFilename = "No Holidays.hol"
                AudioDeviceName = ""
                CheckWebState = "Oref"
            ' Any other kind, including an empty one, lands here. It differs from the first branch
            ' only in InterfaceLanguage, Is_Jewish, PlaceName, Region and sel_Calendar_Type.
            Case Else
                AudioDeviceIndex = 0
                AutoLanguageSelection = False
                Clock = 2
                InterfaceLanguage = 0
                Is_Hide = False
                Is_Jewish = False
                Location = New Point(0, 0)
                LocationFileName = "World.plc"
                ManuelFileName = "bell1.mp3"
                MeSize = New Size(1024, 768)
                WarningCounter = 0
                MuteSounds = False
                PlaceName = "New York"
                Region = "US"
                sel_Calendar_Type = "Civil"
                SplitterDistance = 546
                WindowState = 0 'System.Windows.Forms.FormWindowState.Normal
                SelMusicDir = ""
                HolidaysFilename = "No Holidays.hol"
                AudioDeviceName = ""
                CheckWebState = "Oref"

        End Select

    End Sub

    ''' <summary>
    ''' Fills the fields from a file written by SaveSettings, matching entries to fields by their
    ''' position in the file. Entries 0 to 20 must be present: a missing one (other than 1, 13, 19
    ''' or 20) throws to the outer Catch, which calls Reset. From entry 21 on, missing entries only
    ''' stop reading, so shorter files still load.
    ''' </summary>
    Public Sub LoadSettingFromFile(FileName As String)
        Try
            If FileExist(FileName) Then
                ' SaveSettings joins lines with CR LF, so splitting on CR leaves the LF at the
                ' start of every line after the first. It sits inside the name part, which
                ' SetValue ignores.
                Dim Strs() As String = OpenUnicodeTextFile(FileName).Split(vbCr)
                ' SetValue swallows its own conversion errors, but indexing Strs past its end
                ' throws here in the caller. The Try blocks around single entries exist to catch
                ' exactly that.
                SetValue(Strs(0), AudioDeviceIndex)
                Try
                    SetValue(Strs(1), Advance)
                Catch ex As Exception
                    Advance = False
                End Try
                SetValue(Strs(2), AutoLanguageSelection)
                SetValue(Strs(3), Clock)
                SetValue(Strs(4), UrlUsing)
                SetValue(Strs(5), AddIdDrive)
                SetValue(Strs(6), InterfaceLanguage)
                SetValue(Strs(7), Is_Hide)
                SetValue(Strs(8), Is_Jewish)
                SetValue(Strs(9), Location)
                SetValue(Strs(10), LocationFileName)
                SetValue(Strs(11), ManuelFileName)
                SetValue(Strs(12), MeSize)
                ' When entry 13 is absent, WarningCounter keeps whatever value it had before the
                ' call.
                Try
                    SetValue(Strs(13), WarningCounter)
                Catch ex As Exception
                End Try
                SetValue(Strs(14), MuteSounds)
                SetValue(Strs(15), PlaceName)
                SetValue(Strs(16), Region)
                SetValue(Strs(17), sel_Calendar_Type)
                SetValue(Strs(18), SplitterDistance)
                Try
                    SetValue(Strs(19), ShowCalendar)
                Catch ex As Exception
                    ShowCalendar = True
                End Try
                Try
                    SetValue(Strs(20), ShowEmergency)
                Catch ex As Exception
                    ShowEmergency = False
                End Try
                ' Entries 21 onward are all inside this Try. If one of the unguarded indexes is
                ' out of range, reading stops there, and the later fields keep their current
                ' values without a Reset.
                Try
                    SetValue(Strs(21), WindowState)
                    SetValue(Strs(22), SelMusicDir)
                    SetValue(Strs(23), UserName)
                    Try
                        ' When slot 24 holds a Boolean entry whose text contains "True",
                        ' SecondsSum is set to the seconds since midnight instead; for example, at
                        ' 14:30:00 it becomes 52200. The same happens if slot 24 is missing.
                        If Strs(24).Contains("Boolean~True") Then
                            SecondsSum = CInt(Now.TimeOfDay.TotalSeconds)
                        Else
                            SetValue(Strs(24), SecondsSum)
                        End If

                    Catch ex As Exception
                        SecondsSum = CInt(Now.TimeOfDay.TotalSeconds)
                    End Try
                    Try
                        SetValue(Strs(25), ShowTables)
                    Catch ex As Exception
                        ShowTables = False
                    End Try

                    SetValue(Strs(26), Support_Phone)
                    Try
                        SetValue(Strs(27), SaveProtocol)
                    Catch ex As Exception
                        SaveProtocol = False
                    End Try
                    SetValue(Strs(28), ProtocolIndex)
                    Try
                        SetValue(Strs(29), DisplayCount)
                    Catch ex As Exception
                        DisplayCount = 10
                    End Try
                    SetValue(Strs(30), HolidaysFilename)
                    SetValue(Strs(31), AudioDeviceName)
                    SetValue(Strs(32), FontSize)
                    ' Val reads the leading digits, so "90" gives 90 and "abc" gives 0. Both are
                    ' replaced by "100", while "125" is kept.
                    If Val(Me.FontSize) < 100 Then FontSize = "100"
                    SetValue(Strs(33), CheckWebState)
                    SetValue(Strs(34), DryContact)
                    SetValue(Strs(35), CityName)
                    SetValue(Strs(36), ClientName)
                    SetValue(Strs(37), ContactName)
                    SetValue(Strs(38), MailAddress)
                    SetValue(Strs(39), PhoneNum)
                    ' Entries 40 to 50 share one Try, so the first missing one skips the rest of
                    ' this group. Those fields keep their current values.
                    Try
                        SetValue(Strs(40), Comments)
                        SetValue(Strs(41), AlarmSoundFileName)
                        SetValue(Strs(42), AlarmAreaName)
                        SetValue(Strs(43), AlarmTestAddress)
                        SetValue(Strs(44), AlarmYishuvName)
                        SetValue(Strs(45), AlarmYishuvCode)
                        SetValue(Strs(46), Mic_Volume)
                        SetValue(Strs(47), Request_Sended)
                        SetValue(Strs(48), MicrophoneIndex)
                        SetValue(Strs(49), InternetConnection)
                        SetValue(Strs(50), ClientState)
                    Catch ex As Exception
                    End Try
                    Try
                        SetValue(Strs(51), ShowRestartBtn)
                    Catch ex As Exception
                    End Try
                    Try
                        SetValue(Strs(52), Request_Sended_date)
                    Catch ex As Exception
                    End Try
                    Try
                        SetValue(Strs(53), ShowDisplay)
                    Catch ex As Exception
                    End Try
                    ' The Catch gives the converter address its declared default again. The other
                    ' optional entries from 51 on keep their current values when missing.
                    Try
                        SetValue(Strs(54), Mp3ConverterWebAddress)
                    Catch ex As Exception
                        Mp3ConverterWebAddress = "https://www.easeus.com/video-editing-tips/convert-youtube-video-to-mp3.html"
                    End Try
                    Try
                        SetValue(Strs(55), LocalLastIndex)
                    Catch ex As Exception
                    End Try
                    Try
                        SetValue(Strs(56), Mp3CutterWebAddress)
                    Catch ex As Exception
                    End Try

                Catch ex As Exception
                End Try
                ' Both checks run after any successful read. They cover files whose slot 30 or 31
                ' is absent, or where these fields were never set before the call.
                If HolidaysFilename Is Nothing Then HolidaysFilename = "No Holidays.Hol"
                If AudioDeviceName Is Nothing Then AudioDeviceName = ""
            Else
                ' A missing file, or any exception not caught inside, resets to the defaults of
                ' the current program kind.
                Reset(Prog_Kind)
            End If
        Catch ex As Exception
            Reset(Prog_Kind)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every field as one "name~type~value" line, in the same slot order that
    ''' LoadSettingFromFile reads. The stored names are labels only; some differ from the field
    ''' names (slot 0 is "AlarmDeviceIndex", slot 23 "ClientID", slot 34 "RcEnable"), and loading
    ''' never looks at them. Adding a field means giving it a new slot here and reading the same
    ''' index there.
    ''' </summary>
    Public Sub SaveSettings(FileName As String)
        Dim Strs As String = ""
        ' VB array bounds are inclusive, so S(56) has 57 slots, numbered 0 to 56.
        Dim S(56) As String
        S(0) = GetStringFromObj(AudioDeviceIndex, "AlarmDeviceIndex")
        S(1) = GetStringFromObj(Advance, "Advance")
        S(2) = GetStringFromObj(AutoLanguageSelection, "AutoLanguageSelection")
        S(3) = GetStringFromObj(Clock, "Clock")
        S(4) = GetStringFromObj(UrlUsing, "UrlUsing")
        S(5) = GetStringFromObj(AddIdDrive, "AddIdDrive")
        S(6) = GetStringFromObj(InterfaceLanguage, "InterfaceLanguage")
        S(7) = GetStringFromObj(Is_Hide, "Is_Hide")
        S(8) = GetStringFromObj(Is_Jewish, "Is_Jewish")
        S(9) = GetStringFromObj(Location, "Location")
        S(10) = GetStringFromObj(LocationFileName, "LocationFileName")
        S(11) = GetStringFromObj(ManuelFileName, "ManuelAlarmFileName")
        S(12) = GetStringFromObj(MeSize, "MeSize")
        S(13) = GetStringFromObj(WarningCounter, "WWWC")
        S(14) = GetStringFromObj(MuteSounds, "MuteSounds")
        S(15) = GetStringFromObj(PlaceName, "PlaceName")
        S(16) = GetStringFromObj(Region, "Region")
        S(17) = GetStringFromObj(sel_Calendar_Type, "sel_Calendar_Type")
        S(18) = GetStringFromObj(SplitterDistance, "SplitterDistance")
        S(19) = GetStringFromObj(ShowCalendar, "ShowCalendar")
        S(20) = GetStringFromObj(ShowEmergency, "ShowEmergency")
        S(21) = GetStringFromObj(WindowState, "WindowState")
        S(22) = GetStringFromObj(SelMusicDir, "SelMusicDir")
        S(23) = GetStringFromObj(UserName, "ClientID")
        S(24) = GetStringFromObj(SecondsSum, "SecondsSum")
        S(25) = GetStringFromObj(ShowTables, "ShowTables")
        S(26) = GetStringFromObj(Support_Phone, "Support_Phone")
        S(27) = GetStringFromObj(SaveProtocol, "SaveProtocol")
        S(28) = GetStringFromObj(ProtocolIndex, "ProtocolIndex")
        S(29) = GetStringFromObj(DisplayCount, "DisplayCount")
        S(30) = GetStringFromObj(HolidaysFilename, "HolidaysFilename")
        S(31) = GetStringFromObj(AudioDeviceName, "AudioDeviceName")
        S(32) = GetStringFromObj(FontSize, "FontSize")
        S(33) = GetStringFromObj(CheckWebState, "CheckWebState")
        S(34) = GetStringFromObj(DryContact, "RcEnable")
        S(35) = GetStringFromObj(CityName, "CityName")
        S(36) = GetStringFromObj(ClientName, "ClientName")
        S(37) = GetStringFromObj(ContactName, "ContactName")
        S(38) = GetStringFromObj(MailAddress, "MailAddress")
        S(39) = GetStringFromObj(PhoneNum, "PhoneNum")
        S(40) = GetStringFromObj(Comments, "Comments")
        S(41) = GetStringFromObj(AlarmSoundFileName, "AlarmSoundFileName")
        S(42) = GetStringFromObj(AlarmAreaName, "AlarmAreaName")
        S(43) = GetStringFromObj(AlarmTestAddress, "AlarmTestAddres")
        S(44) = GetStringFromObj(AlarmYishuvName, "AlarmYishuvName")
        S(45) = GetStringFromObj(AlarmYishuvCode, "AlarmYishuvCode")
        S(46) = GetStringFromObj(Mic_Volume, "Mic_Volume")
        S(47) = GetStringFromObj(Request_Sended, "Request_Sended")
        S(48) = GetStringFromObj(MicrophoneIndex, "MicrophoneIndex")
        S(49) = GetStringFromObj(InternetConnection, "InternetConnection")
        S(50) = GetStringFromObj(ClientState, "ClientState")
        S(51) = GetStringFromObj(ShowRestartBtn, "ShowRestartBtn")
        S(52) = GetStringFromObj(Request_Sended_date, "Request_Sended_date")
        S(53) = GetStringFromObj(ShowDisplay, "ShowDisplay")
        S(54) = GetStringFromObj(Mp3ConverterWebAddress, "Mp3ConverterWebAddress")
        S(55) = GetStringFromObj(LocalLastIndex, "LocalLastIndex")
        S(56) = GetStringFromObj(Mp3CutterWebAddress, "Mp3CutterWebAddress")


        ' Lines are joined with CR LF and no trailing line break, so the file holds exactly 57
        ' lines.
        For i As Int16 = 0 To S.Length - 1
            If i > 0 Then Strs &= vbCrLf
            Strs &= S(i)
        Next
        SaveUnicodeTextFile(FileName, Strs)
    End Sub

    ''' <summary>
    ''' Builds "name~type~value" from the runtime type of obj, which must not be Nothing because
    ''' GetType is called on it. Only Boolean, Single, Integer, String, Byte, Point and Size are
    ''' recognised; any other type yields "name~~" with empty type and value, which SetValue then
    ''' skips.
    ''' </summary>
    Private Function GetStringFromObj(obj As Object, objName As String) As String
        Dim Str As String = ""
        Dim objType As String = ""
        If obj.GetType Is GetType(Boolean) Then Str = obj.ToString : objType = "Boolean"
        If obj.GetType Is GetType(Single) Then Str = obj.ToString : objType = "Single"
        If obj.GetType Is GetType(Integer) Then Str = obj.ToString : objType = "Integer"
        If obj.GetType Is GetType(String) Then Str = obj.ToString : objType = "String"
        If obj.GetType Is GetType(Byte) Then Str = obj.ToString : objType = "Byte"

        ' Point and Size need their own text forms. For example, a Location of (10, 20) is saved
        ' as "Location~Point~X_10_Y_20".
        If obj.GetType Is GetType(Point) Then Str = ConvertPointToString(obj) : objType = "Point"
        If obj.GetType Is GetType(Size) Then Str = ConvertSizeToString(obj) : objType = "Size"
        Return objName & "~" & objType & "~" & Str
    End Function

    ''' <summary>
    ''' Sets obj from the type tag and value of one saved line, using only the second and third "~"
    ''' parts. Every failure is swallowed, so a bad or unknown entry leaves the field unchanged,
    ''' except that a Boolean that can't be converted becomes False.
    ''' </summary>
    Private Sub SetValue(str As String, ByRef obj As Object)
        Try
            ' Values must not contain "~", because only the text between the second and third
            ' tilde is used as the value.
            Dim Strs() As String = str.Split("~")
            Select Case Strs(1)
                Case "Boolean"
                    Try
                        obj = CBool(Strs(2))
                    Catch ex As Exception
                        obj = False
                    End Try

                ' A failed CInt, CSng or CByte conversion, such as "300" for a Byte, goes to the
                ' outer Catch and leaves obj as it was.
                Case "Integer"
                    obj = CInt(Strs(2))
                Case "Single"
                    obj = CSng(Strs(2))
                Case "String"
                    obj = Strs(2)
                Case "Byte"
                    obj = CByte(Strs(2))
                Case "Point"
                    obj = ConvertStringToPoint(Strs(2))
                Case "Size"
                    obj = ConvertStringToSize(Strs(2))
            End Select
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Expects the "X_n_Y_n" form that ConvertPointToString writes. "X_10_Y_-5" splits into X, 10,
    ''' Y, -5, and indexes 1 and 3 give Point(10, -5). A shorter or non-numeric string throws to the
    ''' caller.
    ''' </summary>
    Public Function ConvertStringToPoint(str As String) As Point
        Dim strs() As String = str.Split("_")
        Return New Point(CInt(strs(1)), CInt(strs(3)))
    End Function
    Public Function ConvertPointToString(p As Point) As String
        Return "X_" & p.X.ToString & "_Y_" & p.Y.ToString
    End Function

    '*******************
    Public Function ConvertStringToSize(str As String) As Size
        ' Reads the "W_n_H_n" form the same way, so "W_1024_H_768" gives Size(1024, 768).
        Dim strs() As String = str.Split("_")
        Return New Size(CInt(strs(1)), CInt(strs(3)))
    End Function
    ''' <summary>
    ''' Writes the form ConvertStringToSize expects, for example "W_1024_H_768" for the default
    ''' MeSize.
    ''' </summary>
    Public Function ConvertSizeToString(s As Size) As String
        Return "W_" & s.Width.ToString & "_H_" & s.Height.ToString
    End Function
End Class
