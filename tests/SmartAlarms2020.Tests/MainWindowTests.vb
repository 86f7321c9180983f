' The events editor, the tables list, the music button, the tray and the holidays window of
' the main window in edit mode, driven through their buttons; the dialogs they open are answered as
' a user answers them.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' The default frmMain instance, which the constructor shows and puts in edit mode; the tests
    ''' press its buttons, and Dispose tears it down.
    ''' </summary>
    ReadOnly Main As frmMain
    ReadOnly Events As ucEvents
    ' Adding a table saves the open one, so the shipped table is put back after each test.
    ReadOnly SchoolDay As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EventsTables/SchoolDay.Events")
    ''' <summary>
    ''' Read when the test instance is built, before any button can save over the file, so Dispose
    ''' can write the shipped table back.
    ''' </summary>
    ReadOnly Shipped As String = File.ReadAllText(SchoolDay)

    ''' <summary>
    ''' The settings and myFilename are set before the window is shown, so its load sees them.
    ''' </summary>
    Sub New()
        ' A user who has sent the licence request and keeps the alert check off.
        pSettings.Request_Sended = True
        pSettings.CheckWebState = "None"
        ' The events file's name is kept in a module; each new main window loads its table anew.
        myFilename = ""
        Main = Smart_Alarms_2020.My.MyProject.Forms.frmMain
        Main.Show()
        Main.conState = States.Edit_State
        Events = Main.ucMain1.ucEvents1
        ' Selecting a cell on row 0 gives the edit button an event to open.
        Events.dgEvents.CurrentCell = Events.dgEvents("EventText", 0)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' Under Mono a disposed window leaves its tray icons behind, and one still shown fails at
        ' exit, so the licence check that the load starts ends first and its icon is hidden.
        Do While Main.tmrCheckClientStatus.Enabled
            Application.DoEvents()
        Loop
        ' The tray icon is hidden only after the licence check's timer has stopped, so nothing can
        ' show it again before the window is disposed.
        Main.NotifyIconWarning.Visible = False
        Main.conState = States.Real_Time_State
        Main.Dispose()
        myFilename = ""
        ' The shipped table is written back last, after the window that could still save it has
        ' been disposed.
        File.WriteAllText(SchoolDay, Shipped)
    End Sub

    <Fact>
    Public Sub EditKeepsTheMusicOrderAndMovesTheEndWithTheStart()
        Dim order As Object = DvEvents(0)("Music_Order")
        ' The callback moves the start five minutes later and confirms, and every message box is
        ' answered Yes; the end moving by the same five minutes is what gives 08:05:03, while
        ' Music_Order must come through the edit unchanged.
        Answering(DialogResult.Yes, Sub(w)
                                        Dim f As frmEditEvent = CType(w, frmEditEvent)
                                        f.dtpStart.Value = f.dtpStart.Value.AddMinutes(5)
                                        f.btnOK.PerformClick()
                                    End Sub, Sub() Events.tsbEditEvent.PerformClick())
        Assert.Equal("08:05:03", DvEvents(0)("End"))
        Assert.Equal(order, DvEvents(0)("Music_Order"))
        ' An advanced event keeps its own end.
        DvEvents(1)("Advance") = True
        DvEvents(1)("End") = "10:10:00"
        ' Row 1 is selected so the edit button opens the event just marked as advanced.
        Events.dgEvents.CurrentCell = Events.dgEvents("EventText", 1)
        Answering(DialogResult.Yes, Sub(w) CType(w, frmEditEvent).btnOK.PerformClick(), Sub() Events.tsbEditEvent.PerformClick())
        Assert.Equal("10:10:00", DvEvents(1)("End"))
    End Sub

    <Fact>
    Public Sub NewEventStartsWithItsSubEventsOff()
        ' An edit of row 0 is opened and confirmed first. The add window's three sub-event boxes
        ' are then only read, without pressing OK, so Answering closes that window unconfirmed.
        Answering(DialogResult.Yes, Sub(w) CType(w, frmEditEvent).btnOK.PerformClick(), Sub() Events.tsbEditEvent.PerformClick())
        Dim enabled As String = ""
        Answering(DialogResult.Yes, Sub(w) enabled = String.Join(" ", CType(w, frmEditEvent).ucSubEvents.Select(Function(s) s.chkEnable.Checked)),
                  Sub() Events.tsbAddEvent.PerformClick())
        Assert.Equal("False False False", enabled)
    End Sub

    <Fact>
    Public Sub CopiedBackgroundIsDescribedAsAFolder()
        ' Sub-event 1 of row 0 becomes a music entry and row 1 is marked ToDuplicate; after the
        ' equalize window is confirmed, row 1's AudioInfo1 must equal GetSubAudioInfo of its
        ' copied sub-event with True as the second argument.
        DvEvents(0)("SubEvevtPro1") = subEventStr(True, 0, 80, True, "Music")
        DvEvents(1)("ToDuplicate") = True
        Answering(DialogResult.Yes, Sub(w) CType(w, frmEqual).btnOK.PerformClick(), Sub() Events.tsbMusicEQ.PerformClick())
        Assert.Equal(GetSubAudioInfo(DvEvents(1)("SubEvevtPro1"), True), DvEvents(1)("AudioInfo1"))
    End Sub

    <Fact>
    Public Sub AddedTableKeepsItsPriorityAndColumnsAndADeletedOneStaysGone()
        Dim tables As ucTables = Main.ucMain1.ucAllTables1
        Dim extra As String = MainPath & "EventsTables/Extra.Events"
        ' Counted before and after the add, so the new table must show as many visible columns as
        ' the table that was open.
        Dim visible As Func(Of Integer) = Function() Events.dgEvents.Columns.Cast(Of DataGridViewColumn)().Count(Function(c) c.Visible)
        Dim columns As Integer = visible()
        ' Message boxes are answered No. With ok False the properties window gets a name but no
        ' OK, so Answering closes it as a cancelled add.
        Dim addTable As Action(Of Boolean) = Sub(ok) Answering(DialogResult.No, Sub(w)
                                                                                   CType(w, frmEditTableProperties).txtName.Text = "Extra"
                                                                                   If ok Then CType(w, frmEditTableProperties).btnOK.PerformClick()
                                                                               End Sub, Sub() tables.tsbAddTable.PerformClick())
        Try
            addTable(True)
            Assert.Equal(extra, Events.prFileName)
            Assert.Equal(columns, visible())
            ' The new table is the selected row of the tables list, and it must start with
            ' priority 1.
            Assert.Equal(1, DvEventsTables(tables.conSelRowIndex)("Priority"))

            Answering(DialogResult.Yes, Nothing, Sub() tables.tsbDelete.PerformClick())
            ' Deleting the open table falls back to SchoolDay, and the cancelled add that follows
            ' must not create Extra.Events again.
            Assert.Equal(MainPath & "EventsTables/SchoolDay.Events", Events.prFileName)
            addTable(False)
            Assert.False(File.Exists(extra))
        Finally
            ' Removes the file if an assertion failed while it still existed.
            File.Delete(extra)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheEmergencySoundWindowStopsItsPreview()
        Dim list As ucEmergency = Main.ucMain1.ucEmergency1
        Dim playing As Boolean
        list.SelRowIndex = 0
        ' Play is pressed while the window is open and the player's state is read there; Answering
        ' then closes the window, and the player must report stopped.
        Answering(DialogResult.Yes, Sub(w)
                                        CType(w, frmEditEmergencySoundEvent).btnPlay.PerformClick()
                                        playing = bsp.prBASS_ACTIVE = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING
                                    End Sub, Sub() list.tsbEditEvent.PerformClick())
        Assert.True(playing)
        Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_STOPPED, CType(bsp.prBASS_ACTIVE, Un4seen.Bass.BASSActive))
    End Sub

    <Fact>
    Public Sub DeletingTheLastEmergencySoundLeavesNothingSelectedToDeleteOrEdit()
        Dim list As ucEmergency = Main.ucMain1.ucEmergency1
        ' The saved list is restored in Finally, since the add and delete change it on disk.
        Dim saved As String = MainPath & "Emergency Sounds/EmergencySounds.txt", shipped As String = File.ReadAllText(saved)
        Dim count As Integer = dvEmergencySounds.Count
        Try
            ' The added sound is selected and sorts last.
            Answering(DialogResult.Yes, Sub(w) CType(w, frmEditEmergencySoundEvent).btnOK.PerformClick(), Sub() list.tsbAddEvent.PerformClick())
            ' The first delete removes the added sound. The second delete and the edit then come
            ' with nothing selected, and the count returning to its start shows that no shipped
            ' sound was removed.
            Answering(DialogResult.Yes, Nothing, Sub() list.tsbDeleteEvent.PerformClick())
            Answering(DialogResult.Yes, Nothing, Sub() list.tsbDeleteEvent.PerformClick())
            Answering(DialogResult.Yes, Nothing, Sub() list.tsbEditEvent.PerformClick())
            Assert.Equal(count, dvEmergencySounds.Count)
        Finally
            File.WriteAllText(saved, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub SupportButtonWithoutItsProgramRaisesNothing()
        ' A folder without the bundled support program; the options window saves its settings there.
        MainPath = Path.Combine(Path.GetTempPath(), "support_" & Guid.NewGuid.ToString("N")) & "/"
        Directory.CreateDirectory(MainPath)
        Dim failure As Exception = Nothing
        ' An exception from the support button is caught inside the callback, since Answering
        ' catches nothing itself, and is checked afterwards on the test's thread.
        Answering(DialogResult.OK, Sub(w)
                                       Try
                                           CType(w, frmOptions).btnTeamViewer.PerformClick()
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                   End Sub, Sub() Main.tsbOption.PerformClick())
        Assert.Null(failure)
    End Sub

    <Fact>
    Public Sub MusicButtonPlaysEachSongOfTheFolderInTurn()
        Dim music As String = Path.Combine(Path.GetTempPath(), "music_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(music)
        ' Two short wav files. The music button plays the folder, and NormalMessage is raised once
        ' for each song started, which fills played.
        SoundTests.Wav(music & "/a.wav", 0.5) : SoundTests.Wav(music & "/b.wav", 0.5)
        pSettings.SelMusicDir = music
        Dim played As New List(Of String)
        AddHandler bsp.NormalMessage, Sub(s) played.Add(s)
        Main.tsbPlayMusicFolder.PerformClick()
        SoundTests.PumpUntil(Function() played.Count >= 2, 3)
        ' Stops the player so that no song keeps playing after the test.
        bsp.CloseClip()
        ' The folder's order is shuffled; the second song is the other one.
        Assert.Equal(2, played.Take(2).Distinct().Count())
    End Sub

    <Fact>
    Public Sub RestoredFromTheTraySavesTheWindowShown()
        ' A fresh folder, so Setting.txt can only hold what the minimize and restore wrote.
        MainPath = Path.Combine(Path.GetTempPath(), "hide_" & Guid.NewGuid.ToString("N")) & "/"
        Directory.CreateDirectory(MainPath)
        Main.tsbMinimize.PerformClick()
        ' Minimize sends the window to the tray, and the tray menu's item restores it; the restore
        ' must save Is_Hide as False.
        Main.tsmi1.PerformClick()
        Assert.Contains("Is_Hide~Boolean~False", File.ReadAllText(MainPath & "Setting.txt"))
    End Sub
    ' The holidays window, with its editing tools, over a folder of its own holding School.hol.
    Private Shared Function HolidaysWindow() As frmHolidays
        MainPath = Path.Combine(Path.GetTempPath(), "holwin_" & Guid.NewGuid.ToString("N")) & "/"
        pSettings.HolidaysFilename = "School.hol"
        HolidaysTests.SetHolidays(("Sukkot", Today, 3))
        ' Saved before the window is created, so the window finds School.hol on disk with one
        ' three-day holiday starting today.
        Save_Holidays_File()
        Dim f As New frmHolidays
        f.Show()
        f.chkAdvance.Checked = True
        Return f
    End Function

    <Fact>
    Public Sub CancelledAddLeavesTheHolidayOfThatDay()
        Using f = HolidaysWindow()
            ' With no callback, Answering closes the record window without OK, and the table must
            ' still hold only Sukkot.
            Answering(DialogResult.Yes, Nothing, Sub() f.tsbAdd.PerformClick())
            Assert.Equal({"Sukkot"}, dtHolidaysNew.Rows.Cast(Of DataRow)().Select(Function(r) r("Name")))
        End Using
    End Sub

    <Fact>
    Public Sub NewFileSavesTheCurrentEditsFirst()
        Using f = HolidaysWindow()
            ' One confirmed record plus Sukkot makes two rows. New File must save them to
            ' School.hol before it starts Term.hol, which opens empty.
            Answering(DialogResult.Yes, Sub(w) CType(w, frmEditHolidayRecord).btnOK.PerformClick(), Sub() f.tsbAdd.PerformClick())
            Answering(DialogResult.Yes, Sub(w) TypeIn(w, "Term"), Sub() f.tsbNewFile.PerformClick())
            OpenHolidaysNewTable(MainPath & "Holidays/School.hol")
            Assert.Equal(2, dtHolidaysNew.Rows.Count)
            OpenHolidaysNewTable(MainPath & "Holidays/Term.hol")
            Assert.Equal(0, dtHolidaysNew.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ImportedFileJoinsTheList()
        Dim other As String = Path.Combine(Path.GetTempPath(), "import_" & Guid.NewGuid.ToString("N"))
        Using f = HolidaysWindow()
            Directory.CreateDirectory(other)
            File.Copy(MainPath & "Holidays/School.hol", other & "/Exams.hol")
            ' TypeIn fills the file dialog's name box with the copy's full path and presses Open;
            ' the imported file's name must then appear in the window's list of tables.
            Answering(DialogResult.Yes, Sub(w) TypeIn(w, other & "/Exams.hol"), Sub() f.tsbImports.PerformClick())
            Assert.Contains("Exams", f.cmbTables.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ShippedFileShowsItsDate()
        MainPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "/"
        ' The build output folder holds the shipped Holidays folder, and the reset clears the
        ' holidays file name that earlier tests set.
        pSettings.Reset(Prog_Kind)
        Dim shipped As New FileInfo(MainPath & "Holidays/No Holidays.hol")
        Assert.True(shipped.Exists)
        Using f As New frmHolidays
            f.Show()
            ' The window must show the shipped file's last write date in the short date format.
            Assert.Equal(FormatDateTime(shipped.LastWriteTime, DateFormat.ShortDate), f.txtUpdatedAt.Text)
        End Using
    End Sub
End Class
