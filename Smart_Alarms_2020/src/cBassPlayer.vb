' Wraps the BASS audio library as a playlist player with volume, output-device and microphone
' control. A music folder or a file array is filtered into the dtPlayList table. Play opens the
' next row into the single shared stream handle and starts it, and a 500 ms timer calls Play again
' whenever the channel stops and the list has more than one row. Device and volume setters
' re-initialize BASS on the chosen device, and several error paths re-run the prAudioDeviceIndex
' setter to recover. ErrorReport turns failures into text, which reaches the user through showMsg
' or the ErrMessage event.
Imports System.IO
Imports Un4seen.Bass

''' <summary>
''' Holds one BASS stream at a time. Every method that opens a file frees the previous handle first,
''' so only the most recently opened file can be played or measured.
''' </summary>
Public Class cBassPlayer
    Dim bErr As Boolean
    Dim InterfaceLanguage As Byte
    ''' <summary>
    ''' Handle of the current BASS stream, where 0 means none. It is tested with Math.Abs(...) &gt;
    ''' 0 elsewhere because a handle held in a signed Integer can be negative.
    ''' </summary>
    Dim stream As Integer
    Friend EmptyDir As Boolean
    Const col_Enable As String = "Enable"
    Const col_Filename As String = "Filename"
    Dim currentPlaybackRate As Double = 1
    ''' <summary>
    ''' Playlist rows with Filename and Enable columns, addressed by myAudioFilesIndex in Play.
    ''' </summary>
    Dim dtPlayList As New DataTable
    Dim FsDrain As IntPtr = IntPtr.Zero

    Dim isAudioOnly As Boolean = False
    Dim isFullScreen As Boolean = False

    Dim LastFileName As String = ""
    Dim myIsLoop As Boolean = False
    Dim Media_Duration As Double
    Dim Media_Position As Double
    Dim mediaPosition As Long
    Dim Microphones() As String
    ''' <summary>
    ''' Row Play used last. It is -1 before the first call, so Play's pre-increment lands on row 0.
    ''' </summary>
    Dim myAudioFilesIndex As Integer

    Dim myBASS_ACTIVE As BASSActive = 0
    ''' <summary>
    ''' Polls the channel every 500 ms to chain to the next track. It is switched off whenever the
    ''' list is reloaded or playback is closed.
    ''' </summary>
    Dim Timer1 As Timer

    ''' <summary>
    ''' Zero-based output device choice. It stays -1 until prAudioDeviceIndex is set and is passed
    ''' to BASS_Init as myDeviceIndex + 1.
    ''' </summary>
    Dim myDeviceIndex As Integer = -1
    Dim myDeviceName As String = ""
    Dim myDeviceStatus As String = ""
    Dim myFilename As String = ""

    Dim myMicIndex As Byte = 0
    Dim myMicOnOff As Boolean = True
    Dim myMicVolume As Single = 1
    Dim myMusicDir As String = ""
    ''' <summary>
    ''' Sort mode used by prMusicDir: 1 sorts by file name, 2 by modification date, and any other
    ''' value by a random ID, which gives a shuffled order.
    ''' </summary>
    Dim myMusicOrder As Byte
    Dim myPlaylistFiles() As String
    Dim myVolume As Integer = 100
    Dim myWinInt As Integer
    Dim UseCtrl As Control
    Dim UseHand As IntPtr

    Public AutoStart As Boolean
    Public Event AudioFilesIndexChanged(Index As Integer)
    Public Event ErrMessage(Str As String)
    Public Event NormalMessage(Str As String)
    Public IsReady As Boolean = True
    ReadOnly Property prBASS_ACTIVE As Integer
        Get
            ' Reports the BASSActive state of the current stream; Timer1_Tick relies on it to
            ' detect the end of a track.
            Return Bass.BASS_ChannelIsActive(stream)
        End Get
    End Property

    Property prDeviceName As String
        Set(value As String)
            myDeviceName = value
        End Set
        Get
            Return myDeviceName
        End Get
    End Property

    Property prDeviceStatus As String
        Set(value As String)
            myDeviceStatus = value
        End Set
        Get
            Return myDeviceStatus
        End Get
    End Property

    Property prAudioFilesIndex As Integer
        Set(value As Integer)
            myAudioFilesIndex = value
        End Set
        Get
            Return myAudioFilesIndex
        End Get
    End Property

    ''' <summary>
    ''' Window handle stored as an integer and handed to BASS_Init as the owner window whenever a
    ''' device is re-initialized.
    ''' </summary>
    Property prWinInt As Integer
        Set(value As Integer)
            myWinInt = value
        End Set
        Get
            Return myWinInt
        End Get
    End Property

    Sub New()
        Un4seen.Bass.BassNet.Registration("licensee@mail.example", "REGISTRATION_KEY")
        bErr = Bass.BASS_PluginLoad("basswma.dll")
        ' Device -1 asks BASS for the system default output at 44100 Hz; this result replaces the
        ' plugin result in bErr.
        bErr = Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero)
        Timer1 = New Timer
        Timer1.Interval = 500
        AddHandler Timer1.Tick, AddressOf Timer1_Tick

        ' The Filename and Enable columns must exist before any playlist is loaded.
        dtPlayList.Columns.Add(col_Filename, GetType(String))
        dtPlayList.Columns.Add(col_Enable, GetType(Boolean))
    End Sub

    Private Sub Timer1_Tick()
        ' Only the stopped state acts. With two or more rows, Play advances to the next track; a
        ' single-row list is not restarted here, so its repeats come from the loop flag instead.
        Select Case prBASS_ACTIVE
            Case BASSActive.BASS_ACTIVE_STOPPED
                If dtPlayList.Rows.Count > 1 Then
                    Play()
                End If
            Case BASSActive.BASS_ACTIVE_PLAYING
            Case BASSActive.BASS_ACTIVE_PAUSED
            Case BASSActive.BASS_ACTIVE_STALLED
            Case Else
                Exit Sub
        End Select
    End Sub

    Property prMusicOrder As Byte
        Set(value As Byte)
            myMusicOrder = value
        End Set
        Get
            Return myMusicOrder
        End Get
    End Property


    Sub CloseClip()
        Try
            ' Stops the channel without freeing it; OpenMediaFile and GetAudioDuration free the
            ' handle later. The timer is switched off so Tick does not start the next track
            ' straight away.
            If Math.Abs(stream) > 0 Then
                bErr = Bass.BASS_ChannelStop(stream)
                Timer1.Enabled = False
            End If
        Catch ex As Exception
            ' The path is shown relative to MainPath by removing that prefix.
            showMsg(myFilename.Replace(MainPath, "") & vbNewLine & ex.Message, pSettings.InterfaceLanguage, "CloseClip")
            Timer1.Enabled = False
        End Try
    End Sub

    'Allowed files: mp3, wav, snd, wma, wmv
    Public Property prPlayListFiles As String()
        Set(value As String())
            ' IsReady stays False while the table is rebuilt, so callers can tell the list is
            ' being replaced.
            IsReady = False
            Try
                myPlaylistFiles = value
                ' Clearing the table and stopping the timer first keeps Tick from calling Play on
                ' a half-built list.
                dtPlayList.Rows.Clear()
                Timer1.Enabled = False
                Dim fi As FileInfo
                ' The Int16 counter limits the list to 32767 entries; a longer array raises an
                ' overflow, which the Catch turns into ErrMessage.
                For n1 As Int16 = 0 To myPlaylistFiles.Length - 1
                    fi = New FileInfo(myPlaylistFiles(n1))
                    ' Files must exist and be larger than 100 bytes, so a 0-byte or 80-byte .mp3
                    ' is silently left out. As a result the table can be shorter than value, and
                    ' its row indexes need not match myPlaylistFiles, which the getter returns
                    ' unfiltered.
                    If fi.Exists AndAlso fi.Length > 100 Then
                        ' The extension is compared without its dot and in lower case, so
                        ' "Song.MP3" passes; wmv is accepted here even though prMusicDir does not
                        ' collect it.
                        Dim Ext As String = fi.Extension.ToLower.Replace(".", "")
                        If Ext = "mp3" OrElse Ext = "snd" OrElse Ext = "wav" OrElse Ext = "wma" OrElse Ext = "wmv" Then
                            Dim nr As DataRow = dtPlayList.NewRow
                            nr(col_Filename) = myPlaylistFiles(n1)
                            nr(col_Enable) = True
                            dtPlayList.Rows.Add(nr)
                        End If
                    End If
                Next
                ' Resetting to -1 makes the next Play start with the first row.
                myAudioFilesIndex = -1
            Catch ex As Exception
                RaiseEvent ErrMessage(ex.Message)
            End Try
            IsReady = True
        End Set
        Get
            Return myPlaylistFiles
        End Get
    End Property

    Public Property prMusicDir As String
        Set(value As String)
            ' Static, so it keeps its value between calls. The sentinel differs from any real
            ' path, so the first missing folder is reported, and repeated assignments of that same
            ' missing folder stay silent until the value changes.
            Static Old As String = "?!?!"
            myMusicDir = value
            Dim dt2 As New DataTable("Table")
            dt2.Columns.Add("FileName", GetType(String))
            dt2.Columns.Add("Title", GetType(String))
            dt2.Columns.Add("Date", GetType(Date))
            dt2.Columns.Add("ID", GetType(Integer))
            If My.Computer.FileSystem.DirectoryExists(myMusicDir) Then
                For Each F In My.Computer.FileSystem.GetFiles(myMusicDir)
                    Dim fr As New System.IO.FileInfo(F)
                    Dim Ext As String = fr.Extension.ToLower
                    If Ext = ".mp3" OrElse Ext = ".snd" OrElse Ext = ".wav" OrElse Ext = ".wma" Then
                        Dim Rw As DataRow = dt2.NewRow
                        Rw("FileName") = fr.FullName
                        Rw("Date") = fr.LastWriteTime
                        Rw("Title") = "None"
                        ' Each accepted file gets a random ID between 0 and 100000, which gives
                        ' the shuffled order for sort modes other than 1 or 2; equal IDs are
                        ' possible.
                        Randomize(Now.Ticks)
                        Rw("ID") = CInt(Rnd() * 100000)
                        dt2.Rows.Add(Rw)
                    End If
                Next
                dt2.AcceptChanges()
                ' EmptyDir is visible to other code and becomes True when no file in the folder
                ' had an accepted extension.
                EmptyDir = (dt2.Rows.Count = 0)
                If EmptyDir Then
                    RaiseEvent ErrMessage(myMusicDir & vbNewLine & gTrans(התיקייה_ריקה, InterfaceLanguage) & vbNewLine & "prMusicDir")
                End If
                Dim DV As DataView = New DataView(dt2)
                ' If A.mp3 was written later than B.mp3, order 1 yields A then B, and order 2
                ' yields B then A.
                Select Case prMusicOrder
                    Case 1
                        DV.Sort = "FileName"
                    Case 2
                        DV.Sort = "Date"
                    Case Else
                        DV.Sort = "ID"
                End Select
                ' The array is sized from the view; with zero files, DV.Count - 1 is -1, which
                ' gives an empty array.
                Dim myFiles(DV.Count - 1) As String
                dtPlayList.Rows.Clear()
                Timer1.Enabled = False
                For n As Int16 = 0 To DV.Count - 1
                    ' These placeholder rows are discarded when the prPlayListFiles setter clears
                    ' dtPlayList and refills it from myFiles.
                    dtPlayList.Rows.Add()
                    myFiles(n) = DV(n)("FileName")
                Next
                ' Going through the prPlayListFiles setter applies its existence, size and
                ' extension filters and resets the play index.
                prPlayListFiles = myFiles
                dt2.Dispose()
                DV.Dispose()
            Else
                If Old <> myMusicDir Then
                    RaiseEvent ErrMessage(myMusicDir & vbNewLine & gTrans(התיקייה_אינה_קיימת, InterfaceLanguage) & vbNewLine & "prMusicDir")
                    Old = myMusicDir
                End If
                dtPlayList.Rows.Clear()
                ' An empty array still runs the setter, which stops the timer and resets the
                ' index.
                prPlayListFiles = {}
            End If
        End Set
        Get
            Return myMusicDir
        End Get
    End Property

    ''' <summary>
    ''' Read by Play when each track starts, so changing it does not alter a track already playing.
    ''' </summary>
    Property prIsLoop As Boolean
        Set(value As Boolean)
            myIsLoop = value
        End Set
        Get
            Return myIsLoop
        End Get
    End Property


    Property prMicOnOff As Boolean
        Set(newMicOnOff As Boolean)
            ' Applied to the recording input immediately.
            myMicOnOff = newMicOnOff
            SetMicVolume()
        End Set
        Get
            Return myMicOnOff
        End Get
    End Property

    Sub UpdateInputInfo(Input_ As Integer)
        Dim Input As Long
        Dim Level As Single
        'BASS is initialized, so explicitly initialize the recording device
        Bass.BASS_RecordInit(Input_)
        'Get the input level for the requested input
        Input = Bass.BASS_RecordGetInput(Input_, Level)
        ' If the chosen input cannot be read or reports a negative level, the master input (-1) is
        ' queried instead, and a level that is still negative falls back to 1.
        If (Input = -1 Or Level < 0) Then
            Input = Bass.BASS_RecordGetInput(-1, Level)
            If (Level < 0) Then
                Level = 1
            End If
        End If

        ' The top byte of the returned flags holds the input type.
        Select Case (Input And &HFF000000)
            Case BASSInputType.BASS_INPUT_TYPE_DIGITAL
                Exit Select
            Case BASSInputType.BASS_INPUT_TYPE_MIC
                Exit Select
            Case BASSInputType.BASS_INPUT_TYPE_SYNTH
                Exit Select
            Case BASSInputType.BASS_INPUT_TYPE_PHONE
                Exit Select
            Case BASSInputType.BASS_INPUT_TYPE_WAVE
                Exit Select
            Case BASSInputType.BASS_INPUT_TYPE_AUX
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing until the Microphones array has entries.
    ''' </summary>
    Private Sub SetMicVolume()
        Const Enabled As Boolean = True
        'True = mic is enabled, False = mic is disabled
        If Microphones IsNot Nothing AndAlso Microphones.Length > 0 Then
            'If mic should be on, put it on the mixer for recording
            'Otherwise, take the mic off the mixer
            Select Case myMicOnOff
                Case True
                    If myMicOnOff = Enabled Then
                        ' myMicVolume is passed both when switching on and when switching off, so
                        ' turning the input back on restores the same level.
                        bErr = Bass.BASS_RecordSetInput(myMicIndex, BASSInput.BASS_INPUT_ON, myMicVolume)
                    End If
                Case False
                    bErr = Bass.BASS_RecordSetInput(myMicIndex, BASSInput.BASS_INPUT_OFF, myMicVolume)
            End Select
            ' BASS_ErrorGetCode returns the code of the last BASS call on this thread, which here
            ' is the BASS_RecordSetInput above.
            Select Case Bass.BASS_ErrorGetCode()
                Case BASSError.BASS_OK
                Case BASSError.BASS_ERROR_INIT
                    ' BASS_ERROR_INIT means no recording device was initialized, so the mic device
                    ' is initialized and selected. The input setting is not retried in this call;
                    ' it takes effect on the next prMicOnOff or prMicVolume assignment.
                    bErr = Bass.BASS_RecordInit(myMicIndex)
                    bErr = Bass.BASS_RecordSetDevice(myMicIndex)
                    If myMicOnOff Then
                        If Not bErr Then
                            ErrorReport("SetMicVolume", "BASS_RecordSetDevice")
                        End If
                    End If
                Case BASSError.BASS_ERROR_ILLPARAM
                    ' Errors are reported only while the mic is meant to be on; failures when
                    ' switching it off stay silent.
                    If myMicOnOff Then
                        ErrorReport("SetMicVolume", "This device has a problem." & vbNewLine & "Try another microphone!")
                    End If
                Case Else
                    If myMicOnOff Then
                        If Not bErr Then
                            ErrorReport("SetMicVolume", "BASS_RecordSetInput")
                        End If
                    End If
            End Select
        End If
    End Sub

    Property prMicVolume As Single
        Set(newMicVolume As Single)
            myMicVolume = newMicVolume
            SetMicVolume()
        End Set
        Get
            Return myMicVolume
        End Get
    End Property

    Property prVolume As Integer
        Set(value As Integer)
            ' Only the upper bound is clamped: for example, 150 is stored as 100 and applied as
            ' 1.0.
            If value > 100 Then value = 100
            myVolume = value
            ' AudioDeviceEnableCount comes from outside this class. With no devices the value is
            ' still stored but not applied.
            If AudioDeviceEnableCount = 0 Then
                RaiseEventNoSoundDevice()
                Exit Property
            End If
            ' BASS_SetVolume takes a value from 0 to 1, so a volume of 75 is passed as 0.75.
            bErr = Bass.BASS_SetVolume(myVolume / 100)
            ' Error 8 is BASS_ERROR_INIT. Assigning prAudioDeviceIndex to itself re-initializes
            ' the current device, then the volume is set again; any exception from that recovery
            ' is ignored, and the outcome is judged by bErr.
            If bErr = False And Bass.BASS_ErrorGetCode = 8 Then
                Try
                    prAudioDeviceIndex = prAudioDeviceIndex
                    bErr = Bass.BASS_SetVolume(myVolume / 100)
                Catch ex As Exception

                End Try
            End If

            If Not bErr Then ErrorReport("prVolume", "BASS_SetVolume")
        End Set
        Get
            Return myVolume
        End Get
    End Property

    Private Sub RaiseEventNoSoundDevice()
        RaiseEvent ErrMessage("No Sound Device" & vbNewLine & "prVolume")
    End Sub

    Sub Play_Playlist(Files() As String, Volume As Byte, isLoop As Boolean)
        ' Stops the current track before the list is replaced; setting the index to -1 makes Play
        ' start at row 0.
        CloseClip()
        prIsLoop = isLoop
        prAudioFilesIndex = -1
        prPlayListFiles = Files
        ' The volume is applied before Play, so the first track starts at the requested level.
        prVolume = Volume
        Play()
    End Sub

    Sub Play()
        Dim StrFileName As String = ""
        Try
            ' Pre-increment: the row played is the one after the previous call.
            ' AudioFilesIndexChanged can fire twice when the index wraps.
            myAudioFilesIndex += 1
            RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)
            ' Past the end of a 3-row list, index 3 wraps to 0 and playback continues. With 1 row
            ' the index also becomes 0, but the timer stops and nothing plays, so a single track
            ' plays once per Play_Playlist unless it loops.
            If myAudioFilesIndex >= dtPlayList.Rows.Count Then
                If dtPlayList.Rows.Count > 1 Then
                    myAudioFilesIndex = 0
                    RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)
                Else
                    myAudioFilesIndex = 0
                    Timer1.Enabled = False
                    RaiseEvent AudioFilesIndexChanged(myAudioFilesIndex)
                    Exit Sub
                End If
            End If
            If dtPlayList.Rows.Count = 0 Then
                Exit Sub
            End If
            ' A disabled row ends this call without skipping ahead; if the timer is running, the
            ' next stopped-state tick tries the following row.
            If dtPlayList.Rows(myAudioFilesIndex).Item(col_Enable) = False Then
                Exit Sub
            End If
            StrFileName = dtPlayList.Rows(myAudioFilesIndex).Item(col_Filename)
            Dim fi As New FileInfo(StrFileName)
            RaiseEvent NormalMessage(fi.DirectoryName & " " & fi.Name & "  Index: " & myAudioFilesIndex.ToString)
            ' When the file cannot be opened, the timer is stopped only if this file differs from
            ' the last one that failed; a repeated failure of the same file leaves the timer as it
            ' is.
            If Not OpenMediaFile(StrFileName) Then
                If LastFileName <> StrFileName Then
                    LastFileName = StrFileName
                    Timer1.Enabled = False
                End If

                Exit Sub
            End If
            ' BASS_ChannelFlags sets or clears BASS_SAMPLE_LOOP through its mask argument. A
            ' looping track never reaches the stopped state, so Tick never advances past it.
            If myIsLoop Then
                Bass.BASS_ChannelFlags(stream, BASSFlag.BASS_SAMPLE_LOOP, BASSFlag.BASS_SAMPLE_LOOP)
            Else
                Bass.BASS_ChannelFlags(stream, 0, BASSFlag.BASS_SAMPLE_LOOP)
            End If
            bErr = Bass.BASS_ChannelPlay(stream, False)
            Dim ErrN As Integer = Bass.BASS_ErrorGetCode()
            If Not bErr Then
                PrintOnLogFile("Sub Play Err: " & ErrN.ToString & " ")
                ' A lost buffer is handled by freeing BASS, re-initializing the stored device with
                ' the prWinInt window and reopening the same file; other errors are only reported.
                If ErrN = BASSError.BASS_ERROR_BUFLOST Then
                    Bass.BASS_Free()
                    bErr = Bass.BASS_Init(myDeviceIndex + 1, 44100, BASSInit.BASS_DEVICE_DEFAULT, New IntPtr(prWinInt))
                    If OpenMediaFile(StrFileName) Then
                        If myIsLoop Then Bass.BASS_ChannelFlags(stream, BASSFlag.BASS_SAMPLE_LOOP, BASSFlag.BASS_SAMPLE_LOOP)
                        bErr = Bass.BASS_ChannelPlay(stream, False)
                    End If
                Else
                    ErrorReport("Play", "BASS_ChannelPlay")
                End If
            End If
            ' Enabled after every attempt that gets this far, so Tick keeps advancing even when
            ' BASS_ChannelPlay failed.
            Timer1.Enabled = True
        Catch ex As Exception
            RaiseEvent ErrMessage("File Error" & vbNewLine & ex.Message & vbNewLine & StrFileName.Replace(MainPath, "") & vbNewLine & "Sub Play")
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the shared stream field, so any channel that is playing is freed and replaced by the
    ''' measured file. It returns whole seconds, while sngDuration receives the exact value.
    ''' </summary>
    Function GetAudioDuration(FileName As String, ByRef sngDuration As Single) As Long
        Dim DurationInt As Long
        Dim Duration As Single
        Try
            If stream <> 0 Then
                bErr = Bass.BASS_StreamFree(stream)
                If Not bErr Then ErrorReport("GetAudioDuration", "BASS_StreamFree")
            End If
            ' The stream is created with the loop flag. A zero handle is reported but measuring
            ' continues, and any exception returns 0.
            stream = Bass.BASS_StreamCreateFile(FileName, 0, 0, BASSFlag.BASS_SAMPLE_LOOP)
            Dim fi As New FileInfo(FileName)
            Dim InvalidFile As String = ""
            If fi.Length = 0 Then InvalidFile = "Empty File"
            If stream = 0 Then
                ErrorReport("GetAudioDuration ," & InvalidFile, "FileName=" & fi.Name & vbNewLine & "BASS_StreamCreateFile ,Length=" & fi.Length.ToString)
            End If
            Duration = Bass.BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTE)  'This shows the full song length in bytes.
            sngDuration = CSng(Bass.BASS_ChannelBytes2Seconds(stream, CLng(Duration)))
            ' DurationInt holds the truncated seconds and is raised by one when Fnw1 of the exact
            ' duration exceeds 0.05.
            Dim m1 As Single = Fnw1(sngDuration)
            DurationInt = Int(sngDuration)
            If m1 > 0.05 Then
                DurationInt += 1
            End If
            Return DurationInt
        Catch ex As Exception
            Return 0
        End Try
    End Function

    WriteOnly Property prInterfaceLanguage As Byte
        Set(value As Byte)
            InterfaceLanguage = value
        End Set
    End Property

    Private Sub ErrorReport(SubName As String, FuncStr As String)
        ' Reads the code left by the most recent BASS call, so this must run before any other BASS
        ' call is made.
        Dim ErrN As Integer = Bass.BASS_ErrorGetCode()

        Dim ErrMsg As String = ""
        ' The message has the form "FuncStr / Err=N / NAME", for example "BASS_SetVolume / Err=8 /
        ' INIT".
        ErrMsg &= FuncStr & " / Err=" & ErrN.ToString & " / "
        Select Case ErrN
            Case BASSError.BASS_ERROR_MEM                     ' 1
                ErrMsg &= "MEM"
            Case BASSError.BASS_ERROR_FILEOPEN                '  2
                ErrMsg &= "FILEOPEN"
                ' File-open and init errors show a translated message right away and then appear
                ' again in the general report below, because their codes are positive.
                showMsg(gTrans(יש_בעיה_בפתיחת_הקובץ, Me.InterfaceLanguage) & vbNewLine & ErrMsg, 0, SubName)
            Case BASSError.BASS_ERROR_DRIVER                  '  3
                ErrMsg &= "DRIVER"
            Case BASSError.BASS_ERROR_BUFLOST                 '  4
                ErrMsg &= "BUFLOST"
            Case BASSError.BASS_ERROR_HANDLE                  '  5
                ErrMsg &= "HANDLE"
            Case BASSError.BASS_ERROR_FORMAT                  '  6
                ErrMsg &= "FORMAT"
            Case BASSError.BASS_ERROR_POSITION                '  7
                ErrMsg &= "POSITION"
            Case BASSError.BASS_ERROR_INIT                    '  8
                ErrMsg &= "INIT"
                showMsg(gTrans(יש_בעיה_בכרטיס_הקול, Me.InterfaceLanguage) & vbNewLine & ErrMsg, 0, SubName)
            Case BASSError.BASS_ERROR_START                   ' = 9
                ErrMsg &= "START"
            Case BASSError.BASS_ERROR_ALREADY                 ' = 14
                ErrMsg &= "ALREADY"
            Case BASSError.BASS_ERROR_NOCHAN                  ' = 18
                ErrMsg &= "NOCHAN"
            Case BASSError.BASS_ERROR_ILLTYPE                 ' = 19
                ErrMsg &= "ILLTYPE"
            Case BASSError.BASS_ERROR_ILLPARAM                ' = 20
                ErrMsg &= "ILLPARAM"
            Case BASSError.BASS_ERROR_NO3D                    ' = 21
                ErrMsg &= "NO3D"
            Case BASSError.BASS_ERROR_NOEAX                   ' = 22
                ErrMsg &= "NOEAX"
            Case BASSError.BASS_ERROR_DEVICE                  ' = 23
                ErrMsg &= "DEVICE"
            Case BASSError.BASS_ERROR_NOPLAY                  ' = 24
                ErrMsg &= "NOPLAY"
            Case BASSError.BASS_ERROR_FREQ                    ' = 25
                ErrMsg &= "FREQ"
            Case BASSError.BASS_ERROR_NOTFILE                 ' = 27
                ErrMsg &= "NOTFILE"
            Case BASSError.BASS_ERROR_NOHW                    ' = 29
                ErrMsg &= "NOHW"
            Case BASSError.BASS_ERROR_EMPTY                   ' = 31
                ErrMsg &= "EMPTY"
            Case BASSError.BASS_ERROR_NONET                   ' = 32
                ErrMsg &= "NONET"
            Case BASSError.BASS_ERROR_CREATE                  ' = 33
                ErrMsg &= "CREATE"
            Case BASSError.BASS_ERROR_NOFX                    ' = 34
                ErrMsg &= "NOFX"
            Case BASSError.BASS_ERROR_NOTAVAIL                ' = 37
                ErrMsg &= "NOTAVAIL"
            Case BASSError.BASS_ERROR_DECODE                  ' = 38
                ErrMsg &= "DECODE"
            Case BASSError.BASS_ERROR_DX                      ' = 39
                ErrMsg &= "DX"
            Case BASSError.BASS_ERROR_TIMEOUT                 ' = 40
                ErrMsg &= "TIMEOUT"
            Case BASSError.BASS_ERROR_FILEFORM                ' = 41
                ErrMsg &= "FILEFORM"
            Case BASSError.BASS_ERROR_SPEAKER                 ' = 42
                ErrMsg &= "SPEAKER"
            Case BASSError.BASS_ERROR_VERSION                 ' = 43
                ErrMsg &= "VERSION"
            Case BASSError.BASS_ERROR_CODEC                   ' = 44
                ErrMsg &= "CODEC"
            Case BASSError.BASS_ERROR_ENDED                   ' = 45
                ErrMsg &= "ENDED"
            Case BASSError.BASS_ERROR_BUSY                    ' = 46
                ErrMsg &= "BUSY"
            ' -1 gets a name, but since it is not positive no message is shown; codes missing from
            ' this list are shown with the number alone.
            Case -1
                ErrMsg &= "UNKNOWN"
            Case BASSError.BASS_OK
                Return
        End Select
        If ErrN > 0 Then
            showMsg(ErrMsg, 0, SubName & " Error Report")
        End If

    End Sub

    ReadOnly Property prGetMicrophonesNames() As String()
        Get
            Refresh_Microphones_DeviceList(True)
            Return Microphones
        End Get
    End Property


    Public Property prAudioDeviceIndex() As Integer

        Set(ByVal Value As Integer)
            ' Any playing track is stopped because the output is about to be freed.
            CloseClip()
            If AudioDeviceEnableCount > 0 Then
                ' An index at or beyond the number of devices falls back to 0; with no devices,
                ' the stored index is kept.
                If Value < AudioDeviceArr.Count Then
                    myDeviceIndex = Value
                Else
                    myDeviceIndex = 0
                End If
            End If
            ' BASS is freed even when no device is available, which leaves the player
            ' uninitialized in that case.
            Bass.BASS_Free()
            If AudioDeviceEnableCount > 0 Then
                Bass.BASS_Free()
                ' BASS numbers real output devices from 1, hence myDeviceIndex + 1, and prWinInt
                ' supplies the owner window. Other methods re-initialize the same device by
                ' assigning this property to itself.
                bErr = Bass.BASS_Init(myDeviceIndex + 1, 44100, BASSInit.BASS_DEVICE_DEFAULT, New IntPtr(prWinInt))
                If Not bErr Then ErrorReport("prAudioDeviceIndex", "BASS_Init")

                If bErr Then
                    ' prDeviceStatus reflects only the result of this initialization.
                    prDeviceStatus = "OK"
                Else
                    prDeviceStatus = "Err"
                End If
            Else
                RaiseEvent ErrMessage(gTrans({"אין_התקני_שמע_זמינים"}, Me.InterfaceLanguage) & vbNewLine & "prAudioDeviceIndex")
            End If
        End Set
        Get
            Return myDeviceIndex
        End Get

    End Property


    Property prMicIndex() As Byte
        Set
            ' An index that is out of range, or given before any microphone list exists, falls
            ' back to device 0.
            If Microphones IsNot Nothing Then
                If Value < Microphones.Length Then
                    myMicIndex = Value
                Else
                    myMicIndex = 0
                End If
            Else
                myMicIndex = 0
            End If

            'BASS needs a recording device initialized before enabling recording
            'If device hasn't been previously initiliazed, init it
            If Microphones IsNot Nothing AndAlso Microphones.Length > 0 Then
                bErr = Bass.BASS_RecordInit(myMicIndex)
                Dim Err As Integer = Bass.BASS_ErrorGetCode()
                ' Error 14 is BASS_ERROR_ALREADY: the device was initialized earlier, which is not
                ' treated as a failure.
                If Not bErr And Err <> 14 Then ErrorReport("prMicIndex", "BASS_RecordInit")
                'Enable the current device
                bErr = Bass.BASS_RecordSetDevice(myMicIndex)
                If Not bErr Then ErrorReport("prMicIndex", "BASS_RecordSetDevice")
            End If
        End Set
        Get
            Return myMicIndex
        End Get
    End Property

    ''' <summary>
    ''' Replaces the shared stream with a new one for Filename that uses floating-point sample data,
    ''' and returns True when a handle was obtained.
    ''' </summary>
    Private Function OpenMediaFile(Filename As String) As Boolean
        Static OldFilename As String = ""
        If Math.Abs(stream) > 0 Then
            bErr = Bass.BASS_ChannelStop(stream)
        End If
        bErr = Bass.BASS_StreamFree(stream)
        stream = Bass.BASS_StreamCreateFile(Filename, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT)
        ' Errors are reported only the first time a given file name is tried in a row; a second
        ' failing attempt on the same name stays silent but still returns False through the last
        ' line.
        If Not OldFilename = Filename Then
            OldFilename = Filename
            If stream = 0 Then
                ErrorReport("OpenMediaFile", Filename & vbNewLine & "BASS_StreamCreateFile")
                Return False
            End If
        End If
        Return Math.Abs(stream) > 0
    End Function

    Private Sub Refresh_Microphones_DeviceList(ShowErr As Boolean)

    End Sub


    ''' <summary>
    ''' Builds Microphones from the recording devices BASS reports, initializing each one so its
    ''' info can be read.
    ''' </summary>
    Private Sub Refresh_Microphones_DeviceList_New(ShowErr As Boolean)
        'Get a list of recording devices
        Dim info As BASS_DEVICEINFO = New BASS_DEVICEINFO()
        Dim device As Int16 = Bass.BASS_RecordGetDeviceCount()
        ' Raises an error only when asked to and when no list has ever been built; with zero
        ' devices, ReDim to -1 leaves an empty array.
        If device = 0 And ShowErr = True AndAlso Microphones Is Nothing Then RaiseEvent ErrMessage("Refresh_Microphones_DeviceList")
        ReDim Preserve Microphones(device - 1)
        For i As Integer = 0 To device - 1
            Bass.BASS_RecordInit(i)
            If Bass.BASS_RecordGetDeviceInfo(i, info) Then
                ' A device whose info cannot be read keeps its previous entry, or Nothing.
                Microphones(i) = info.ToString()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends a timestamped line to LogFile.txt under MainPath using file number 1. The text
    ''' "Clear" first truncates the file and is then logged itself.
    ''' </summary>
    Sub PrintOnLogFile(Txt As String)

        If Txt = "Clear" Then
            FileOpen(1, MainPath & "LogFile.txt", OpenMode.Output)
            FileClose(1)
        End If
        FileOpen(1, MainPath & "LogFile.txt", OpenMode.Append)
        ' Write encloses the string in quotes, so each entry appears quoted in the log.
        Write(1, Now.ToString & "-" & Txt & vbNewLine)
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Returns the length of the current stream in seconds, with one recovery attempt.
    ''' </summary>
    Function getDuration() As Double
        Try
            Dim sampleDuration As Long = Bass.BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTE)  'This shows the full song length in bytes.
            Return Bass.BASS_ChannelBytes2Seconds(stream, sampleDuration)
        Catch ex As Exception
            Try
                ' On an exception, the current device is re-initialized through the
                ' prAudioDeviceIndex setter, which also stops the clip, and the query is repeated;
                ' a second failure returns 0.
                prAudioDeviceIndex = prAudioDeviceIndex
                Dim sampleDuration As Long = Bass.BASS_ChannelGetLength(stream, BASSMode.BASS_POS_BYTE)  'This shows the full song length in bytes.
                Return Bass.BASS_ChannelBytes2Seconds(stream, sampleDuration)
            Catch ex2 As Exception
                Return 0
            End Try
        End Try
    End Function
End Class
