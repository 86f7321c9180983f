Imports Un4seen.Bass

' Playback through the module-level player bsp, called as frmMain, ucMain, ucSubEvent and
' ucEmergency call it. Its Timer1 is a WinForms timer, so waits pump messages.
Public Class SoundTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temporary folder, because xUnit builds a new instance per test; the
    ''' trailing slash is needed because paths below are joined by plain concatenation.
    ''' </summary>
    ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "snd_" & Guid.NewGuid().ToString("N")) & "/"
    ReadOnly Errs As New List(Of String)
    ReadOnly Played As New List(Of String)

    ''' <summary>
    ''' Points MainPath at the temporary folder and creates the two subfolders, then builds a fresh
    ''' player whose messages are collected into Errs and Played.
    ''' </summary>
    Sub New()
        MainPath = Dir
        Directory.CreateDirectory(Dir & "GeneralData")
        Directory.CreateDirectory(Dir & "Media/Music")
        Update_Audio_Devices()
        bsp = New cBassPlayer
        AddHandler bsp.ErrMessage, Sub(s) Errs.Add(s)
        AddHandler bsp.NormalMessage, Sub(s) Played.Add(s)
    End Sub

    ''' <summary>
    ''' Stops playback and hides any message boxes a test left open before the folder is removed.
    ''' </summary>
    Sub Dispose() Implements IDisposable.Dispose
        bsp.CloseClip()
        For Each f In Application.OpenForms.OfType(Of frmMsgBox).ToList()
            f.Hide()
        Next
        Directory.Delete(Dir, True)
    End Sub

    ' 8 kHz mono 16-bit silence.
    Friend Shared Function Wav(file As String, seconds As Double) As String
        ' Data size is samples times two bytes, so 1.5 seconds gives 12000 * 2 = 24000 bytes.
        Dim data As Integer = CInt(8000 * seconds) * 2
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + data) : w.Write("WAVEfmt ".ToCharArray())
            ' Writes the fmt chunk: size 16, PCM, one channel, 8000 Hz, byte rate 8000 * 2 =
            ' 16000.
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000)
            w.Write(CShort(2)) : w.Write(CShort(16)) : w.Write("data".ToCharArray()) : w.Write(data)
            ' Zero bytes are silent samples.
            w.Write(New Byte(data - 1) {})
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Polls the condition while letting queued window messages, and so Timer1 ticks, run; it
    ''' returns the condition's last value, so a late success still counts.
    ''' </summary>
    Friend Shared Function PumpUntil(done As Func(Of Boolean), seconds As Double) As Boolean
        Dim deadline = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    <Fact>
    Sub Playlist_ReportsDuration_MovesToNextFile_AndCloseClipStops()
        Dim a = Wav(Dir & "Media/a.wav", 1.0), b = Wav(Dir & "Media/b.wav", 1.5)
        bsp.Play_Playlist({a, b}, 80, False)
        Assert.Equal(1.0, bsp.getDuration(), 2)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, CType(bsp.prBASS_ACTIVE, BASSActive))

        ' The second NormalMessage comes when the one-second first file ends and the player moves
        ' to b.wav.
        Assert.True(PumpUntil(Function() Played.Count = 2, 3), String.Join(" | ", Played))
        Assert.EndsWith("b.wav  Index: 1", Played(1))
        Assert.Equal(1.5, bsp.getDuration(), 2)

        bsp.CloseClip()
        Assert.Equal(BASSActive.BASS_ACTIVE_STOPPED, CType(bsp.prBASS_ACTIVE, BASSActive))
        Assert.Empty(Errs)
    End Sub

    <Fact>
    Sub Playlist_NamingMissingFile_SkipsIt_AndPlaysTheRest()
        Dim missing = Dir & "Media/gone.wav", a = Wav(Dir & "Media/a.wav", 1.0)
        bsp.Play_Playlist({missing, a}, 80, False)
        Assert.Empty(Errs)
        ' The missing file is dropped, so a.wav is reported at index 0 and no error is raised.
        Assert.Equal({Dir & "Media a.wav  Index: 0"}, Played)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, CType(bsp.prBASS_ACTIVE, BASSActive))
    End Sub

    <Fact>
    Sub FileGoneBetweenLoadAndPlay_ShowsFileOpenMessage_AndPlaysNothing()
        Dim a = Wav(Dir & "Media/a.wav", 1.0)
        ' Setting the list directly and then deleting the file makes the open fail at Play; the
        ' failure appears in a frmMsgBox, not in ErrMessage.
        bsp.prPlayListFiles = {a}
        IO.File.Delete(a)
        bsp.Play()
        Assert.Contains(Application.OpenForms.OfType(Of frmMsgBox),
                        Function(f) f.Visible AndAlso f.Label1.Text.Contains(a) AndAlso f.Label1.Text.Contains("FILEOPEN"))
        Assert.Equal(BASSActive.BASS_ACTIVE_STOPPED, CType(bsp.prBASS_ACTIVE, BASSActive))
    End Sub

    <Fact>
    Sub MusicDir_PlaysFolderFilesInTurn()
        Dim music = Dir & "Media/Music"
        Wav(music & "/a.wav", 0.5) : Wav(music & "/b.wav", 0.5)
        ' The text file must be left out: only the two wave files appear, and after b.wav the
        ' folder starts over at a.wav.
        IO.File.WriteAllText(music & "/notes.txt", New String("x"c, 200))
        bsp.prMusicOrder = 1
        bsp.prMusicDir = music
        Assert.False(bsp.EmptyDir)
        bsp.Play()

        Assert.True(PumpUntil(Function() Played.Count = 3, 4), String.Join(" | ", Played))
        Assert.Equal({music & " a.wav  Index: 0", music & " b.wav  Index: 1", music & " a.wav  Index: 0"}, Played)
        Assert.Empty(Errs)
    End Sub

    <Fact>
    Sub MusicDir_EmptyFolder_SetsEmptyDir_AndReportsIt()
        ' The folder created by the constructor is still empty here.
        bsp.prMusicDir = Dir & "Media/Music"
        Assert.True(bsp.EmptyDir)
        Assert.Contains(Errs, Function(s) s.Contains("Empty directory"))
    End Sub
End Class
