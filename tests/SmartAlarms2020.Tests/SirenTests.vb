
' The alerts answer handled by frmMain.webClientSiren_SUB, which turns the siren (audio
' state 5) on and off.
Public Class SirenTests

    ' Hands the answer to frmMain as its WebClient's DownloadStringCompleted does.
    Private Shared Sub Answer(f As frmMain, text As String)
        Dim ctor As ConstructorInfo = GetType(DownloadStringCompletedEventArgs).GetConstructors(BindingFlags.NonPublic Or BindingFlags.Instance).Single()
        Dim e As Object = ctor.Invoke(New Object() {text, Nothing, False, Nothing})
        GetType(frmMain).GetMethod("webClientSiren_SUB", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {Nothing, e})
    End Sub

    <Fact>
    Public Sub AlertForTheChosenAreaTurnsTheSirenOnAndOkClearsIt()
        ' The settings as frmMain's load reads them from the exe folder (no Setting.txt: the defaults).
        MainPath = AppDomain.CurrentDomain.BaseDirectory
        pSettings.LoadSettingFromFile(MainPath & "Setting.txt")
        Using f As frmMain = Smart_Alarms_2020.My.MyProject.Forms.frmMain
            f.conAlarmYishuvName = "תל אביב"
            ' Areas are matched as whole names: one that only contains the chosen name is not it.
            Answer(f, "{""data"": [""באר שבע"", ""תל אביב - יפו""]}")
            Assert.Equal(0, CInt(f.conAudioState))
            Answer(f, "{""data"": [""באר שבע"", ""תל אביב""]}")
            Assert.Equal(5, CInt(f.conAudioState))
            Answer(f, "OK")
            Assert.Equal(0, CInt(f.conAudioState))
        End Using
    End Sub
End Class
