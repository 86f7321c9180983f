
' The start. The main window is loaded as the program's start loads it (the default
' instance of My.Forms), against the copy of the data folder that the build puts beside the exe.
Public Class StartTests

    <Fact>
    Public Sub LoadFillsTheEventsTableAndWritesTheStartRow()
        Dim f As frmMain = Smart_Alarms_2020.My.MyProject.Forms.frmMain
        Try
            f.Show()
            ' The shipped events table is chosen for today and its three bells are loaded.
            Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "/", MainPath)
            Assert.Equal(3, dtEvents.Rows.Count)
            Assert.Equal("Start of day", dtEvents.Rows(0)("EventText"))
            Assert.Equal(2, CInt(f.conState))
            ' The protocol holds the start row.
            Assert.Contains(DtProtocol.Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Contains("Start"))
        Finally
            ' Disposing skips the closing question; the timers (licence check, siren) go with it.
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OlderShorterSettingFileLoadsAndSavesAgain()
        Dim settingFile As String = Path.GetTempFileName()
        Dim settings As New cSettings
        settings.Reset(Prog_Kind)
        settings.SaveSettings(settingFile)
        ' A file written before the holidays file name was kept, on line 31.
        File.WriteAllText(settingFile, String.Join(vbCrLf, File.ReadAllText(settingFile).Split({vbCrLf}, StringSplitOptions.None).Take(25)))
        settings = New cSettings
        settings.LoadSettingFromFile(settingFile)
        settings.SaveSettings(settingFile)
        Assert.Contains("~String~No Holidays", File.ReadAllText(settingFile))
        File.Delete(settingFile)
    End Sub

    <Fact>
    Public Sub SavedCommentsLoadAgain()
        Dim settingFile As String = Path.GetTempFileName()
        Dim settings As New cSettings
        settings.Reset(Prog_Kind)
        settings.Comments = "Bells in both buildings"
        settings.SaveSettings(settingFile)
        settings = New cSettings
        settings.LoadSettingFromFile(settingFile)
        Assert.Equal("Bells in both buildings", settings.Comments)
        File.Delete(settingFile)
    End Sub
End Class
