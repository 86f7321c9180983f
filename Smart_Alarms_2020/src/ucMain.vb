' Hosts the main screen: a tables list, an emergency panel and a monthly calendar on the left side
' of the split container SC1, and the events grid on the right, all driven by one audio player.
' Each assignment to conCivilDate is the heartbeat: it re-picks the events table when the day
' changes, finds the event active at that moment through Refresh_PrivateEvents, and hands its file
' or folder to RefreshAudio, which decides whether the player must start something new. conState
' switches the child controls between edit, expired, real-time and simulation behaviour. The
' player reports playlist progress back through events, which are stored in the current event row
' so the next refresh resumes from there.
Imports System.Threading.Thread
Imports CSS
Imports Bass.Net
Imports System.Data
Imports System.Windows.Forms

Public Class ucMain

#Region "Members"
    Private myDeviceIndex As Byte = 0
    Private myState As Byte = 2
    ''' <summary>
    ''' Row index into DvEvents of the event found active by the last Refresh_PrivateEvents, or -1
    ''' when none; AudioFilesIndexChanged_Sub writes player progress into this row.
    ''' </summary>
    Private FirstEnableEvent As Integer = -1
    Public ucAllTables1 As New ucTables
    Public ucEvents1 As New ucEvents
    Public ucEmergency1 As New ucEmergency
    Public ucMonthlyCal1 As ucMonthlyCal_A
    Public AfterLoad As Boolean = False
    Private Default_Duration_Using As Boolean

    ''' <summary>
    ''' Together with Last_Event_index this records what RefreshAudio last started; setting either
    ''' back to its empty value forces the next refresh to start playback again even if nothing else
    ''' changed.
    ''' </summary>
    Private Last_FileName_Or_DirName As String = ""
    Friend Last_Event_index As Integer = -1

    Private myCivilDate As Civil_Date
    Private myHebDate As Hebrew_Date
    Private myPlace As PlaceProperties
    Private myRcStatus As Boolean = False
    Private myRightToLeft As String
    Private InterfaceLanguage As Byte
    Private MsgHeb As String = "פג תוקף הגירסא החינמית. אנא רכוש רישיון!"
    Private msgEng As String = "The trial version has expired. You must purchase a Licence to continue using the program!"
    Private MsgHeb1 As String = "פג תוקף הרישיון. אנא חדש אותו!"
    Private msgEng1 As String = "The Licence has expired. Please renew!"
    Private MyInputsReceived() As Boolean
    ''' <summary>
    ''' Time of day in whole seconds when the last error row was written from Refresh_PrivateEvents,
    ''' used to log at most one such row per minute.
    ''' </summary>
    Private LastSecond As Integer = 0
    Private myClientStatus As String = ""
    Private myShowEmergency As Boolean
#End Region 'Members

#Region "Public Properties"
    Public Property prShowCalendar() As Boolean
        Get
            ' The setting is the stored value, so the getter reflects what was persisted rather
            ' than what the panel currently shows.
            prShowCalendar = pSettings.ShowCalendar
        End Get
        Set(ByVal value As Boolean)
            pSettings.ShowCalendar = value
            pnlCalendar.Visible = value
            lblCalendarTitle.Visible = value
        End Set
    End Property
    Public Property conRcStatus() As Boolean
        Get
            conRcStatus = myRcStatus
        End Get
        Set(ByVal value As Boolean)
            myRcStatus = value
        End Set
    End Property

    Public Property conClientStatus() As String
        Get
            conClientStatus = myClientStatus
        End Get
        Set(ByVal value As String)
            myClientStatus = value
            ucEvents1.conClientStatus = value
            ' "Status_Off" paints the status label red; any other value, including an empty
            ' string, returns it to white.
            Select Case value
                Case "Status_Off"
                    lblStatus.BackColor = Color.Red
                Case Else
                    If frmOfferLicence.Visible Then
                    End If
                    lblStatus.BackColor = Color.White
            End Select
        End Set
    End Property
#End Region 'Public Properties

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The child controls are created as field initialisers, so they already exist here and
        ' only need to be placed into their host panels.
        pnlTables.Controls.Add(ucAllTables1)
        pnlEmergency.Controls.Add(ucEmergency1)
        ' Add any initialization after the InitializeComponent() call.
        bsp = New cBassPlayer
        With ucEvents1
            SetDgDezign(.dgEvents, CInt(Val(pSettings.FontSize)))
        End With
        With ucEmergency1
            SetDgDezign(.dgEmergency, 100)
        End With
        With ucAllTables1
            SetDgDezign(.dgTables, 100)
        End With
        With ucAllTables1
            .BackColor = Sel_Back_Color
            .Dock = DockStyle.Fill
            .BringToFront()
            AddHandler .Table_Changed, AddressOf Table_Changed_Sub 'אם משנים טבלה, יש לרענן נתונים
        End With
        With ucEmergency1
            .Dock = DockStyle.Fill
            .BringToFront()
        End With
        ucEvents1.Dock = DockStyle.Fill
        ucEvents1.Visible = False
        SC1.Panel2.Controls.Add(ucEvents1)

        ' The monthly calendar is created after the other children; the language, colour, place
        ' and state setters all reach into ucMonthlyCal1, so none of them may run before this
        ' point.
        ucMonthlyCal1 = New ucMonthlyCal_A
        With ucMonthlyCal1
            .Visible = False
            .conForeColor = sel_Fore_Color
            .conBackColor = Sel_Back_Color
            .conShabat_Chag_BackColor = Shabat_Chag_BackColor
            .conShabat_Chag_ForeColor = Shabat_Chag_ForeColor
            .Dock = DockStyle.Fill
            ' Starts on the Hebrew calendar only, without the civil date shown alongside; the user
            ' can later switch type, which arrives through CalendarType_Changed_Sub.
            .conHebAndCivil = False
            .conCalendarType = "Hebrew"
            AddHandler .CivilDate_Changed, AddressOf CivilDate_Changed_Sub
            AddHandler .CalendarType_Changed, AddressOf CalendarType_Changed_Sub
            AddHandler .On_Off, AddressOf CalendarOn_OFF_Changed_Sub
        End With
        ' Player events feed back into this control: playlist position is stored in the current
        ' event row, and messages go to lblFileName, whose text changes are logged.
        AddHandler bsp.AudioFilesIndexChanged, AddressOf AudioFilesIndexChanged_Sub
        AddHandler bsp.ErrMessage, AddressOf ErrMessage_Sub
        AddHandler bsp.NormalMessage, AddressOf NormalMessage_Sub
        pnlMonthCal.Controls.Add(ucMonthlyCal1)

    End Sub

    Private Sub ErrMessage_Sub(ErrMessage As String)
        ' The colour is set before the text so that lblFileName_TextChanged, which fires on the
        ' text change, already sees red and logs the row as an error.
        lblFileName.BackColor = Color.Red
        lblFileName.Text = ErrMessage
    End Sub
    Private Sub NormalMessage_Sub(NormalMessage As String)
        lblFileName.BackColor = Color.Transparent
        ' Both sides are lowercased, so the match ignores case but the displayed text ends up
        ' lowercase; for example with MainPath "C:\App\" the message "C:\App\Media/Bell.mp3" is
        ' shown as "/bell.mp3".
        lblFileName.Text = NormalMessage.ToLower.Replace(MainPath.ToLower & "media", "")
    End Sub
    Private Sub CalendarType_Changed_Sub(CalendarType As String)
        conCalendarType = CalendarType
    End Sub
    Private Sub CalendarOn_OFF_Changed_Sub(on_Off As Boolean)
        ' Turning the calendar on clears the last played event key, so the next refresh treats the
        ' current event as new and starts its audio again.
        If on_Off Then
            Last_Event_index = -1
        End If
    End Sub
#Region "Public Properties"
    Public WriteOnly Property conIsJewish() As Boolean
        Set(ByVal value As Boolean)
            ucAllTables1.conIsJewish = value
            frmEditEvent.prIsJewish = value
        End Set
    End Property
    Public WriteOnly Property conBackColor() As Color
        Set(value As Color)
            Me.BackColor = value
            ucAllTables1.conAllBackColor = value
            ucEvents1.conAllBackColor = value
            ucMonthlyCal1.conAllBackColor = value
            lblCalendarTitle.BackColor = value
            pnlAllTables.BackColor = value
            ucEmergency1.conAllBackColor = value
        End Set
    End Property
    ''' <summary>
    ''' 0-Eng; 1- Heb;  2-Arab.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage() As Byte
        Set(ByVal value As Byte)
            InterfaceLanguage = value
            ' The byte is cast straight to the RightToLeft enum, where 0 is No, 1 is Yes and 2 is
            ' Inherit; so English gives No, Hebrew Yes, and Arabic lets SC1 inherit the Yes set on
            ' this control below.
            SC1.RightToLeft = value
            ucEvents1.prInterfaceLanguage = value
            ucAllTables1.conInterfaceLanguage = value
            ucMonthlyCal1.conInterfaceLanguage = value
            ucEmergency1.prInterfaceLanguage = value
            ' Values other than 0, 1 or 2 match no case here or in the next Select, so the
            ' previous direction and fonts are kept.
            Select Case InterfaceLanguage
                Case 1
                    conRightToLeft = "RightToLeft"
                Case 2
                    conRightToLeft = "RightToLeft"
                Case 0
                    conRightToLeft = "LeftToRight"
            End Select
            Select Case InterfaceLanguage
                Case 1 'heb
                    RightToLeft = RightToLeft.Yes
                    changeFontName("Arial", 1, Me)
                Case 2 'arab
                    RightToLeft = RightToLeft.Yes
                    changeFontName("Sakkal majalla", 1, Me)
                Case 0 'eng
                    RightToLeft = RightToLeft.No
                    changeFontName("Arial", 1, Me)
            End Select
            ' These labels show file names and device or status text that stay left to right in
            ' every interface language.
            lblStatus.RightToLeft = RightToLeft.No
            lblAudioDevices.RightToLeft = RightToLeft.No
            lblCalendarTitle.Text = gTrans(תאריך_ושעה, InterfaceLanguage)
            lblTables.Text = gTrans(רשימת_הטבלאות, InterfaceLanguage)
            lblTables.RightToLeft = RightToLeft
            lblEmergency.Text = gTrans(הודעות_לשעת_חירום, InterfaceLanguage)
            setLblTimerTexts()
            lblFileName.RightToLeft = RightToLeft.No
        End Set
    End Property
    Public Property conState() As Byte
        Get
            conState = myState
        End Get
        Set(ByVal value As Byte)
            ' The new state is pushed to the events grid and calendar before the per-state
            ' settings below, so those controls already know the state when their other properties
            ' change.
            myState = value
            ucEvents1.conState = value
            ucMonthlyCal1.conState = value
            setLblTimerTexts()
            Select Case myState
                Case States.Edit_State
                    ucMonthlyCal1.conEnable = True
                    ucMonthlyCal1.chkTimer.Enabled = False
                    ucEvents1.dgEvents.ReadOnly = False
                    ucAllTables1.Enabled = True
                    ucEmergency1.prEditMode = True
                    ucEmergency1.tmrEmergency.Enabled = False
                    pb1.Visible = False
                Case States.Case_Expired
                    ucMonthlyCal1.conEnable = False
                    ucMonthlyCal1.chkTimer.Enabled = False
                    ucEvents1.dgEvents.ReadOnly = True
                    ucEvents1.UpdateTitle()
                    ucAllTables1.Enabled = False
                    ucEmergency1.prEditMode = False
                    pb1.Visible = False
                Case States.Real_Time_State
                    ucMonthlyCal1.conEnable = False
                    ucMonthlyCal1.chkTimer.Enabled = False
                    ' Real-time mode forces the timer checkbox on and locks it, because
                    ' RefreshAudio stops all playback whenever that box is unchecked.
                    ucMonthlyCal1.chkTimer.Checked = True
                    ucEvents1.dgEvents.ReadOnly = True
                    ucAllTables1.Enabled = False
                    ' Picks the events table matching the current date straight away instead of
                    ' waiting for the next day change detected in conCivilDate.
                    Refresh_Suitable_Table()
                    ucEmergency1.prEditMode = False
                    ucEmergency1.tmrEmergency.Enabled = False

                    ' Clearing the last played event key makes the next refresh restart the
                    ' current event's audio in the new mode; simulation does the same below.
                    Last_Event_index = -1
                    pb1.Visible = True
                Case States.Simulation_State
                    ucMonthlyCal1.conEnable = True
                    ' Only simulation leaves the timer checkbox usable, letting the user silence
                    ' playback while moving through dates.
                    ucMonthlyCal1.chkTimer.Enabled = True
                    ucEvents1.dgEvents.ReadOnly = True
                    ucAllTables1.Enabled = False
                    ucEmergency1.prEditMode = False
                    ucEmergency1.tmrEmergency.Enabled = False

                    Last_Event_index = -1
                    pb1.Visible = True
            End Select
            ucEvents1.UpdateTitle()
            ucAllTables1.UpdateTitle()
            ucEmergency1.prState = myState
        End Set
    End Property
    Friend Sub Table_Changed_Sub(SelFileName As String) 'אם משנים טבלה, יש לרענן נתונים
        ucEvents1.prFileName = SelFileName
    End Sub

    Public Sub CivilDate_Changed_Sub(selCivilDate As Civil_Date, ObjType As Type)
        ' ObjType tells who raised the change: a Timer type means the calendar's own clock tick,
        ' anything else is taken as a user action.
        Select Case conState
            Case States.Edit_State
                conCivilDate = selCivilDate
            Case States.Real_Time_State
                If ObjType IsNot GetType(Timer) Then
                    ' In real time a manual date change is only accepted after the user agrees to
                    ' switch to simulation; answering No discards the selected date.
                    If MsgBox(cDictionary.SelectValue("אי אפשר לשנות תאריך במצב זמן אמת", InterfaceLanguage) & vbCrLf & cDictionary.SelectValue("האם ברצונך לעבור למצב סימולציה?", InterfaceLanguage), MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Yes Then
                        conState = States.Simulation_State
                        conCivilDate = selCivilDate
                    End If
                Else
                    conCivilDate = selCivilDate
                End If
            Case States.Simulation_State
                conCivilDate = selCivilDate
        End Select
    End Sub

    Public Property conCivilDate() As Civil_Date
        Get
            conCivilDate = myCivilDate
        End Get
        Set(ByVal value As Civil_Date)
            ' b ends up True only when day, month and year are unchanged, meaning just the time of
            ' day moved; it must be computed before myCivilDate is overwritten.
            Dim b As Boolean = True
            b = b And (myCivilDate.Day = value.Day)
            b = b And (myCivilDate.Month = value.Month)
            b = b And (myCivilDate.Year = value.Year)
            myCivilDate = value
            ' Hours is fractional, so this window is the first minute after 02:00; for example
            ' 02:00:30 gives 2.0083, which is above 2 and below 2.0167, and switches the main form
            ' back to real-time state.
            If myCivilDate.Hours > 2 And myCivilDate.Hours < (2 + 1 / 60) Then
                frmMain.conState = States.Real_Time_State
            End If
            frmMain.SetMeText(InterfaceLanguage)

            If conState = States.Edit_State Then
            Else
                ' The suitable table depends only on the date, so it is re-chosen only when the
                ' day differs from the previous value.
                If b Then
                Else
                    Refresh_Suitable_Table()
                End If

                ' The audio state is read from frmMain, not from conState; only when it equals the
                ' edit state value is the active event looked up and audio refreshed, otherwise
                ' the grid selection is just cleared.
                Select Case frmMain.conAudioState
                    Case States.Edit_State
                        Refresh_PrivateEvents()

                    Case Else
                        ucEvents1.dgEvents.ClearSelection()

                End Select

            End If
            If conState = States.Real_Time_State Then
                If b Then
                Else
                    ' A day change while in real time turns on the main form's client status check
                    ' timer.
                    frmMain.tmrCheckClientStatus.Enabled = True
                End If
            End If
            ' Within the same day only the time is passed to the calendar and copied onto the
            ' Hebrew date; a new day needs a full conversion using the place's time zone.
            If b Then
                ucMonthlyCal1.SetTime(myCivilDate.Hours)
                myHebDate.Hours = myCivilDate.Hours
            Else
                myHebDate = CivilDateToHebrew_Date(myCivilDate, myPlace.nTimeZone)
                ucMonthlyCal1.conCivilDate = myCivilDate
            End If
            ' Runs on every date assignment, so the counters inside advance once per assignment
            ' regardless of state.
            Timers_Subs()
        End Set
    End Property
    Private Sub Timers_Subs()

        ' SecondsSum counts date assignments; when it reaches SecondsForCheck the settings file is
        ' saved and the count restarts, except while the file label reads "nothing", when the
        ' count keeps growing.
        pSettings.SecondsSum += 1
        If pSettings.SecondsSum >= SecondsForCheck Then
            If lblFileName.Text.ToLower = "nothing" Then
            Else
                pSettings.SecondsSum = 0
                pSettings.SaveSettings(MainPath & "Setting.txt") 'בדיקה האם יש שינוים בהגדרות השמורות בדיסק
            End If
        End If

        ' Because the count keeps increasing past SecondsForCheck while no file is shown, this
        ' test still fires on every tenth assignment.
        If pSettings.SecondsSum Mod 10 = 0 Then 'כל 10 שניות
            Selected_Device_Is_Enable_Tick_Sub()
        End If
    End Sub

    Friend Sub Selected_Device_Is_Enable_Tick_Sub()
        ' The previous Device_Is_Enable_Show_Alarm value is passed in with the device name, and
        ' the flag is then set to the new result, so each check sees how the last one ended.
        Selected_Device_Is_Enable = Audio_Device_Exist(pSettings.AudioDeviceName, Device_Is_Enable_Show_Alarm)
        If Selected_Device_Is_Enable Then
            Device_Is_Enable_Show_Alarm = True
            bsp.prDeviceStatus = "OK"
        Else
            Device_Is_Enable_Show_Alarm = False
            bsp.prDeviceStatus = "Err"
        End If
        ' The player's device index is looked up by name only when the device changes from
        ' unavailable to available, not on every check.
        If Last_Selected_Device_Is_Enable <> Selected_Device_Is_Enable Then
            Last_Selected_Device_Is_Enable = Selected_Device_Is_Enable
            If Selected_Device_Is_Enable Then
                bsp.prAudioDeviceIndex = GetAudioIndexByName(pSettings.AudioDeviceName)
            Else
            End If
        End If
        frmMain.SetMeText(frmMain.conInterfaceLanguage)
    End Sub

    Private Sub Refresh_Suitable_Table()
        ' The date is converted with the time zone from frmMain.conLocation rather than myPlace.
        Dim indx As Short = Get_Suitable_Table(CivilDateToHebrew_Date(myCivilDate, frmMain.conLocation.nTimeZone))
        Select Case indx
            ' With no matching table the selection is cleared and a placeholder file name is given
            ' to the events grid.
            Case -1 'there is not suitable table
                ucAllTables1.conSelRowIndex = -1
                Table_Changed_Sub("No_File_Found.Events")
            ' An index beyond the last table row matches no case and changes nothing; an index
            ' equal to the current selection is also skipped so the grid is not reloaded.
            Case Is <= DvEventsTables.Count - 1
                If indx = ucAllTables1.conSelRowIndex Then
                Else
                    ucAllTables1.conSelRowIndex = indx
                    Dim SelFileName As String = DvEventsTables(indx)("Name")
                    ' For example a table named "Weekday" resolves to MainPath &
                    ' "EventsTables/Weekday.Events".
                    SelFileName = MainPath & "EventsTables/" & SelFileName & ".Events"
                    Table_Changed_Sub(SelFileName) 'אם משנים טבלה, יש לרענן נתונים
                End If
        End Select

    End Sub

    Public Sub Refresh_PrivateEvents()
        Dim CurrentIsJewish As Boolean, FileName_Or_DirName As String = ""
        Dim message As String = ""
        Dim Volume As Integer = 100
        Dim Event_Type As Byte = 0
        Dim TotalMedia As Integer, CurIndex As Integer
        Dim isLastInTable As Boolean

        Try
            If dtEvents Is Nothing Then
                Exit Sub
            End If

            Dim FirstEnableEventKey As Integer = -1
            ' Returns the row index of the event active at the current date and place, and through
            ' ByRef arguments whether the day is a holiday and the event's key; the key, not the
            ' row index, is what RefreshAudio compares.
            FirstEnableEvent = GetFirstEnableEvent_By_Start_a_End(conCivilDate, conPlace, CurrentIsJewish, FirstEnableEventKey)

            If FirstEnableEvent >= 0 Then
                Try
                    ucEvents1.dgEvents.CurrentCell = ucEvents1.dgEvents.Item("EventText", FirstEnableEvent)
                Catch ex As Exception
                    ErrMessage_Sub("Refresh_PrivateEvents" & vbCrLf & ex.Message)
                End Try
            Else
                ucEvents1.dgEvents.CurrentCell = Nothing
                If ucEvents1.dgEvents.CurrentCell Is Nothing Then
                    ucEvents1.dgEvents.ClearSelection()
                End If
            End If
            ' The time of day is passed in seconds, e.g. Hours 8.5 gives 30600; the call fills the
            ' event type, volume, current position and total count of media, and whether the
            ' current file is the last one in the table.
            FileName_Or_DirName = GetFileOrFolderName(CInt(conCivilDate.Hours * 3600), FirstEnableEvent, Event_Type, Volume, CurIndex, TotalMedia, isLastInTable)
            If FileName_Or_DirName = "NoAudio" Then
                pb1.Visible = False
            Else
                ' Maximum is set before Value so the position is checked against the new total.
                pb1.Maximum = TotalMedia
                pb1.Value = CurIndex
                pb1.Visible = True
                ToolTip1.SetToolTip(pb1, FileName_Or_DirName & vbCrLf & CurIndex.ToString & "/" & TotalMedia.ToString)

            End If
            If frmDisplay_visible Then
                With frmDisplay
                    Dim dateS As Long = CLng(conCivilDate.Hours * 3600)
                    ' The fractional hours are added onto midnight of the date, so Hours 13.25
                    ' shows 13:15:00 on the clock.
                    Dim Dt3 As Date = New Date(conCivilDate.Year, conCivilDate.Month, conCivilDate.Day).AddHours(conCivilDate.Hours)
                    .lblClock.Text = Format(Dt3, "HH:mm:ss")
                    Dim dateStr As String = ""
                    Select Case conCalendarType
                        Case "Hebrew"
                            ' DayOfWeek counts Sunday as 0, so adding 1 gives a 1-based day
                            ' number, Sunday being 1.
                            dateStr = "יום " & WeekDayNameLang(Dt3.DayOfWeek + 1, pSettings.InterfaceLanguage) & "   " & DateToHebDateStr(Dt3, pSettings.InterfaceLanguage)
                        Case Else
                            dateStr = WeekDayNameLang(Dt3.DayOfWeek + 1, pSettings.InterfaceLanguage) & "   " & Format(conCivilDate.Day, "00") & "-" & Format(conCivilDate.Month, "00") & "-" & Format(conCivilDate.Year, "0000")
                    End Select

                    .lblDate.Text = dateStr
                    .prIsHoliday = CurrentIsJewish
                    If CurrentIsJewish Then
                        .prHolidayName = Get_Holiday_Name(conCivilDate)
                    End If

                    .prDayOfWeek = CivilDateToDay(conCivilDate, conPlace.nTimeZone)
                    Dim uu As TimeSpan = TimeSpan.FromHours(conCivilDate.Hours)
                    .SetNextEvent(FirstEnableEventKey, uu)

                    ' The display marks the event as current only if an event was found, the name
                    ' is not empty and the event row's Cancel flag is False.
                    If FirstEnableEvent >= 0 And FileName_Or_DirName <> "" Then
                        If DvEvents(FirstEnableEvent)("Cancel") = False Then
                            .prIsCurrent = True
                        Else
                            .prIsCurrent = False
                        End If
                    Else
                        .prIsCurrent = False
                    End If
                End With
            End If
            If FirstEnableEvent >= 0 And FileName_Or_DirName <> "NoAudio" Then
                Dim dr3 As DataRowView = DvEvents(FirstEnableEvent)
                ' The player is configured from the event row before RefreshAudio may start it, so
                ' volume, loop, order and resume position apply to the coming playback.
                bsp.prVolume = Volume
                bsp.prIsLoop = Not isLastInTable And Event_Type <> 1 'אם לא הגענו לקובץ האחרון בטבלה וגם אם עובדים במצב של אודיו אז לא עושים לופ
                bsp.prMusicOrder = Val(dr3("Music_Order").ToString)
                ' This is the playlist position last stored by AudioFilesIndexChanged_Sub, which
                ' lets a folder resume where it was instead of starting over.
                bsp.prAudioFilesIndex = dr3("AudioFilesIndex")
                ' An event that resolves to an empty name is treated the same as one without
                ' audio.
                If FileName_Or_DirName.Trim = "" Then
                    FileName_Or_DirName = "NoAudio"
                End If
            Else
                FileName_Or_DirName = "NoAudio"
                NormalMessage_Sub("Nothing")
            End If


            If FirstEnableEvent >= 0 And FileName_Or_DirName <> "NoAudio" Then
                ' The event key is passed, so a different event that plays the same file still
                ' counts as new inside RefreshAudio.
                RefreshAudio(FileName_Or_DirName, Event_Type, FirstEnableEventKey)
            Else
                ' Clearing the remembered file ensures playback starts again once an event with
                ' audio becomes active.
                bsp.CloseClip()
                Last_FileName_Or_DirName = ""

            End If
        Catch ex As Exception
            ' Any failure stops playback first, so an error never leaves a stale clip playing.
            bsp.CloseClip()
            message = ex.Message
            ErrMessage_Sub("Refresh_PrivateEvents 2" & vbCrLf & message)
            ' The comparison uses seconds since midnight, limiting protocol rows from this handler
            ' to one per minute while errors repeat.
            If Now.TimeOfDay.TotalSeconds > LastSecond + 60 Then
                LastSecond = Now.TimeOfDay.TotalSeconds
                If frmMain.conState = States.Real_Time_State Or frmMain.conState = States.Simulation_State Then
                    ' Forced to 0 so the grid lookup below reads the first row when the grid has
                    ' one. The field stays 0 until the next refresh, and AudioFilesIndexChanged_Sub
                    ' writes to that row.
                    If FirstEnableEvent < 0 Then
                        FirstEnableEvent = 0
                    End If
                    Dim eventText As Object = ""
                    If FirstEnableEvent < ucEvents1.dgEvents.Rows.Count Then
                        eventText = ucEvents1.dgEvents.Item("EventText", FirstEnableEvent).Value
                    End If
                    WriteProtocolRow(FileName_Or_DirName, message, eventText)
                End If
            End If


        End Try
    End Sub
    ''' <summary>
    ''' Refresh the audio if critiria were changed.
    ''' </summary>
    ''' <param name="FileName_Or_DirName">The name of music file or dir name</param>
    ''' <param name="Event_Type">0 = alarm, 1 = music </param>
    ''' <param name="CurrentIndex">the index in dvEvents of current event.</param>
    ''' <remarks>Play the current file or play the current playlist </remarks>
    Private Sub RefreshAudio(FileName_Or_DirName As String, Event_Type As Byte, CurrentIndex As Integer)
        Try
            ' An unchecked timer box means playback is suppressed entirely, whatever event is
            ' active.
            If ucMonthlyCal1.chkTimer.Checked = False Then
                bsp.CloseClip()
                Exit Sub
            End If

            If conClientStatus = "Status_Off" Then
                ' The Static counter keeps its value across calls for the life of this control, so
                ' the renewal message appears only on the first call while the status is off;
                ' audio is stopped every time.
                Static i As Int16
                i += 1
                If i < 2 Then
                    showMsg(MsgHeb1, InterfaceLanguage, cDictionary.SelectValue("חדש רישיון!", InterfaceLanguage))

                End If
                bsp.CloseClip()
            Else

                If bsp.IsReady Then
                    If FileName_Or_DirName <> "NoAudio" Then
                        Dim newIndex As Boolean = Last_Event_index <> CurrentIndex
                        Dim newFile As Boolean = Last_FileName_Or_DirName <> FileName_Or_DirName
                        ' canChangeFile is True when the player is not currently playing and
                        ' looping is on, i.e. a looped clip has ended and should be started again.
                        Dim canChangeFile As Boolean = Not bsp.prBASS_ACTIVE = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING
                        canChangeFile = canChangeFile And bsp.prIsLoop
                        ' Playback starts for a new file, a new event key or a finished loop, and
                        ' only when the selected audio device was found available by the periodic
                        ' check.
                        If (newFile Or canChangeFile Or newIndex) AndAlso Selected_Device_Is_Enable Then
                            Last_FileName_Or_DirName = FileName_Or_DirName
                            Last_Event_index = CurrentIndex
                            Select Case Event_Type
                                Case 0 'alarm
                                    If newFile Then
                                        ' A different alarm file resets the playlist position, so
                                        ' a stored index from the previous file is not carried
                                        ' over.
                                        bsp.prAudioFilesIndex = -1
                                    End If
                                    ' An alarm is played as a one-item playlist from the Media
                                    ' folder.
                                    bsp.prPlayListFiles = New String() {MainPath & "Media/" & FileName_Or_DirName}
                                    bsp.Play()
                                Case 1 'music
                                    Dim simpl As String = ""
                                    simpl = FileName_Or_DirName
                                    ' A music event names a folder under Media, and the player is
                                    ' given the folder rather than a file list.
                                    bsp.prMusicDir = MainPath & "Media/" & simpl
                                    bsp.Play()
                            End Select
                        End If
                    Else
                        bsp.CloseClip()
                        If Last_FileName_Or_DirName <> "" Then
                            Last_FileName_Or_DirName = ""
                        End If
                    End If
                Else
                    bsp.CloseClip()
                End If
            End If
        Catch ex As Exception
            bsp.CloseClip()
            ErrMessage_Sub("RefreshAudio" & vbCrLf & ex.Message)
            WriteProtocolRow(FileName_Or_DirName, ex.Message, "RefreshAudio")
        End Try
    End Sub

    Private Sub AudioFilesIndexChanged_Sub(Index As Integer)
        ' Nothing is stored when no event is active, since there is no row to hold the position.
        If FirstEnableEvent >= 0 Then
            DvEvents(FirstEnableEvent).Item("AudioFilesIndex") = Index
        End If
    End Sub

    Public Sub setLblTimerTexts()
    End Sub
#End Region

    Public Property conPlace() As PlaceProperties
        Get
            conPlace = myPlace
        End Get
        Set(ByVal value As PlaceProperties)
            ' The place is forwarded to the calendar; conCivilDate and Refresh_PrivateEvents use
            ' it for time zone conversion.
            myPlace = value
            ucMonthlyCal1.conPlace = myPlace
        End Set
    End Property
    Public Property conCalendarType() As String

        Get
            conCalendarType = pSettings.sel_Calendar_Type
        End Get
        Set(ByVal value As String)
            ' The type is persisted in settings and then read back from there for the calendar, so
            ' both always agree.
            pSettings.sel_Calendar_Type = value

            ucMonthlyCal1.conCalendarType = pSettings.sel_Calendar_Type
        End Set
    End Property
    Public Property conRightToLeft() As String

        Get
            conRightToLeft = myRightToLeft
        End Get
        Set(ByVal value As String)
            myRightToLeft = value
            ucMonthlyCal1.conRightToLeft = myRightToLeft
        End Set
    End Property

    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        ' Saving requires the splitter to have focus, so moves made in code, such as in
        ' pnl_VisibleChanged, are normally not stored; AfterLoad and Visible keep the saved value
        ' from being overwritten during startup.
        If SC1.Focused Then
            If AfterLoad = True And Me.Visible Then
                pSettings.SplitterDistance = SC1.SplitterDistance
            End If
        End If
    End Sub

    Private Sub rbn_CheckedChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub lblFileName_Click(sender As Object, e As EventArgs) Handles lblFileName.Click

    End Sub

    Private Sub lblFileName_TextChanged(sender As Object, e As EventArgs) Handles lblFileName.TextChanged
        Dim msg As String = ""
        ' The background colour is the only error marker here, which is why ErrMessage_Sub sets it
        ' before changing the text.
        If lblFileName.BackColor = Color.Red Then
            msg = "Error"
        Else
            msg = ""
        End If
        ' Every text change becomes a protocol row, with line breaks flattened so the entry stays
        ' on one line.
        WriteProtocolRow(lblFileName.Text.Replace(vbCrLf, " "), msg, "")
    End Sub


    Private Sub pnl_VisibleChanged(sender As Object, e As EventArgs) Handles pnlEmergency.VisibleChanged, pnlTables.VisibleChanged, pnlCalendar.VisibleChanged
        ' The left side is collapsed only when all three panels are hidden; if any one is visible
        ' it gets its normal width.
        Dim b As Boolean = pnlCalendar.Visible Or pnlEmergency.Visible Or pnlTables.Visible
        With SC1
            If b = False Then
                pnlAllTables.BackColor = lblRight.BackColor
                ' Collapsing shrinks the left panel to 1 pixel wide with a 1-pixel splitter, and
                ' the background is matched to lblRight so the strip blends in.
                .Panel1.MinimumSize = New Size(1, .Panel1.MinimumSize.Height)
                .SplitterWidth = 1
                .SplitterDistance = .Panel1.MinimumSize.Width
            Else
                pnlAllTables.BackColor = pnlCalendar.BackColor
                .SplitterWidth = 20
                ' The minimum width is set before SplitterDistance so the distance is placed at
                ' the new 200-pixel minimum.
                .Panel1.MinimumSize = New Size(200, .Panel1.MinimumSize.Height)
                .SplitterDistance = .Panel1.MinimumSize.Width
            End If
        End With
    End Sub

End Class
