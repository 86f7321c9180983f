' Main window of a scheduled-bell program. On load it reads settings and data files, then keeps
' two state machines, the working mode (conState) and the current audio source (conAudioState),
' whose property setters update toolbar images, timers, the status line and helper forms. Timers
' drive the rest: one polls a web alert feed and switches the audio state to the siren when the
' configured locality appears, one checks the licence by looking up codes built from the machine's
' MAC addresses, one counts unregistered use, and one restarts the program when a newer restart
' time is written to a shared file. Most state lives in the shared pSettings object, which is
' saved to Setting.txt on close and at several points in between. The ucMain control (ucMain1)
' must exist before any property setter runs.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class frmMain
#Region "Class Properties"

    ''' <summary>
    ''' Passed into the conClientStatus setter by the licence check; when True, the licence offer
    ''' form is shown for an unregistered client even after a request was already sent.
    ''' </summary>
    Dim bShow_Offer_Licence_Form As Boolean
    Dim DaysToExpire As Integer

    Private ReadOnly client1 As New Http.HttpClient
    Dim LastSirenJson As String = ""
    Dim toolsVisible As Boolean = False
    ''' <summary>
    ''' Set True once the siren feed answers with "OK", empty text, or a list containing the
    ''' configured locality; set False when a download is still busy or fails. SetMeText reads it to
    ''' pick the connection message in "Oref" mode.
    ''' </summary>
    Friend SirenInternetConnection As Boolean = False
    ''' <summary>
    ''' One WebClient serves every siren poll, and its DownloadStringCompleted handler is
    ''' webClientSiren_SUB, attached in Me_Load_Sub. IsBusy is checked before each new request
    ''' because one WebClient runs only one download at a time.
    ''' </summary>
    Dim webClientSiren As New WebClient
    ''' <summary>
    ''' Set only by Restart, so the FormClosing handler skips the confirmation prompt and all the
    ''' save steps when the program restarts itself.
    ''' </summary>
    Dim ForceExit As Boolean = False

    ''' <summary>
    ''' Holds the UTC time of this process's start or last requested restart; tmrCheckLastRestart
    ''' compares it with the time stored in LastRestart.txt.
    ''' </summary>
    Public LastRestart As Date
    Dim myState As Byte = 2 '0=frmEdit 1=Simulation 2=Real Time 3 = frmEmergency
    ''' <summary>
    ''' Holds the current audio source. From the setters below: 0 idle, 2 emergency, 3 manual alarm,
    ''' 4 music folder, 5 siren, 6 edit mode. The value also indexes StateNames in SetMeText, so it
    ''' must stay within 0 to 6.
    ''' </summary>
    Dim myAudioState As Byte = 0
    Friend LastFrmMainState As Byte
    ''' <summary>
    ''' Filled from field 9 of the client details returned by the licence lookup; SetMeText shows
    ''' its numeric value via Val.
    ''' </summary>
    Friend Client_ID As String = ""
    ''' <summary>
    ''' Backing field of prClientId, the code passed to the licence offer form.
    ''' </summary>
    Dim myClientID As String = ""

    ''' <summary>
    ''' 0 and 1 are the two stages that SetLblStateText labels; Me_Load_Sub sets 1.
    ''' </summary>
    Friend myLicence_Stage As Byte = 0
    Friend sc1 As New cSerialCode
    Dim myCivilDate As CSS.Civil_Date
    Dim myLocation As CSS.PlaceProperties
    ''' <summary>
    ''' Backing field of prCheckStatusPeriod. The default only names a period; SecondsForCheck
    ''' changes only when the property setter runs.
    ''' </summary>
    Dim myCheckStatusPeriod As String = "One Minute"

    Dim ActivateMessage As String
    Public ucMain1 As ucMain
    ''' <summary>
    ''' Set at the end of Me_Load_Sub. The move and resize handlers ignore events until then, so
    ''' start-up layout changes do not overwrite the saved window geometry.
    ''' </summary>
    Public AfterLoad As Boolean
#End Region

    Dim myClientStatus As String = "Status_On"
    Dim myClientStatusText As String = ""

#Region "Properties"
    ''' <summary>
    ''' The setter acts only when the value changes, in a fixed order: refresh the title and status
    ''' line, close any playing clip, stop emergency playback unless the new state is 2, then adjust
    ''' the siren form, the manual-alarm button and timer, and the music-folder button. Every state
    ''' except 5 is stored in Last_Audio_State, so after a siren the feed handler can return to the
    ''' source that was active before it.
    ''' </summary>
    Public Property conAudioState As Byte
        Get
            Return myAudioState
        End Get
        Set(value As Byte)
            If myAudioState <> value Then
                myAudioState = value
                SetMeText(conInterfaceLanguage)
                bsp.CloseClip()
                ' State 2 is emergency playback; moving to any other state stops the emergency
                ' list through the emergency control.
                If myAudioState <> 2 Then
                    ucMain1.ucEmergency1.tsbStop_Click_Sub()
                End If
                If myAudioState = 6 Then
                    ucMain1.lblStatus.BackColor = Color.WhiteSmoke
                Else
                    ucMain1.lblStatus.BackColor = Color.White
                End If
                ' State 5 is the siren. The manual alarm button is disabled while it plays and the
                ' siren form shows the configured locality; any other state closes that form.
                If myAudioState = 5 Then
                    tsbPlayUserAlarm.Enabled = False
                    Play_Or_Stop_Siren_Sub()
                    frmSiren.prYishuv = conAlarmYishuvName
                    frmSiren.Show()
                Else
                    Last_Audio_State = myAudioState
                    tsbPlayUserAlarm.Enabled = True
                    If frmSiren.Visible Then
                        frmSiren.Close()
                    End If
                End If
                ' Only state 3 runs tmrUserAlarm. Play_Or_Stop_User_Alarm_Sub sets its interval to
                ' the clip length, so the tick returns the state to 0 when the clip ends.
                If myAudioState = 3 Then
                    tsbPlayUserAlarm.Image = My.Resources.g_pause
                    tmrUserAlarm.Enabled = True
                Else
                    tsbPlayUserAlarm.Image = My.Resources.g_play
                    tmrUserAlarm.Enabled = False
                End If
                ' The options form holds copies of the two play buttons; their images are mirrored
                ' only while that form is open.
                If frm_Options_Visible Then
                    frmOptions.btnPlayUserAlarm.Image = tsbPlayUserAlarm.Image
                End If
                If myAudioState = 4 Then
                    tsbPlayMusicFolder.Image = My.Resources.g_pause
                Else
                    tsbPlayMusicFolder.Image = My.Resources.g_music_folder_b
                End If
                If frm_Options_Visible Then
                    frmOptions.btnPlayMusicFolder.Image = tsbPlayMusicFolder.Image
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept in pSettings so it survives restarts. Once True, an unregistered client is no longer
    ''' forced into the offer form at each status change unless bShow_Offer_Licence_Form asks for
    ''' it.
    ''' </summary>
    Public Property conRequest_Sended As Boolean
        Get
            Return pSettings.Request_Sended
        End Get
        Set(value As Boolean)
            pSettings.Request_Sended = value
        End Set
    End Property

    ''' <summary>
    ''' The DaysToExpire parameter is not read. The setter also copies the text into the warning
    ''' tray icon's balloon, which SetMeText reads back for the status line.
    ''' </summary>
    Public Property conClientStatusText(Optional DaysToExpire As Single = 0) As String
        Get
            Return myClientStatusText
        End Get
        Set(value As String)
            myClientStatusText = value
            NotifyIconWarning.BalloonTipText = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the last status. The setter turns a status name into balloon text, the
    ''' tray icon's visibility, the on/off state of ucMain1, tmrWarningCounter and, for the blocking
    ''' statuses, the licence offer form. DaysToExpire is read only for the warning and time-limited
    ''' texts; the unregistered case computes its own. A name not listed changes only the stored
    ''' value and the balloon title.
    ''' </summary>
    Public Property conClientStatus(Optional DaysToExpire As Single = 0, Optional bShow_Offer_Licence_Form As Boolean = False) As String
        Get
            Return myClientStatus
        End Get
        Set(value As String)
            myClientStatus = value
            With NotifyIconWarning
                .BalloonTipTitle = Trans.gTrans(Trans.רישיון_הצלצול_החכם, conInterfaceLanguage)
                Select Case myClientStatus
                    ' Fewer than seven days remain (see chk_Status_By_Client_Details_Str). The
                    ' program keeps running and the balloon shows for ten seconds.
                    Case "Status_Warning"
                        conClientStatusText = Trans.gTrans(Trans.הרישיון_עומד_לפוג_בעוד, conInterfaceLanguage) & Format(DaysToExpire, "####.#") & " " & Trans.gTrans(Trans.ימים, conInterfaceLanguage)
                        .ShowBalloonTip(10000)
                        .Visible = True
                        ucMain1.conClientStatus = "Status_On"
                        tmrWarningCounter.Enabled = False
                    Case "Time_Limited"
                        conClientStatusText = Trans.gTrans(Trans.הרישיון_בתוקף_עוד, conInterfaceLanguage) & Format(DaysToExpire, "####.#") & " " & Trans.gTrans(Trans.ימים, conInterfaceLanguage)
                        ucMain1.conClientStatus = "Status_On"
                        tmrWarningCounter.Enabled = False
                    Case "Status_On"
                        conClientStatusText = Trans.gTrans(Trans.הרישיון_פעיל, conInterfaceLanguage)
                        .Visible = False
                        ucMain1.conClientStatus = "Status_On"
                        tmrWarningCounter.Enabled = False
                    ' Status_Off and Status_No_File switch ucMain1 off and open the offer form;
                    ' only the missing-file case keeps tmrWarningCounter running.
                    Case "Status_Off"
                        conClientStatusText = Trans.gTrans(Trans.תוקף_הרישיון_פג, conInterfaceLanguage)
                        .ShowBalloonTip(10000)
                        .Visible = True
                        ucMain1.conClientStatus = "Status_Off"
                        Show_Offer_Licence_Form("Status_Off")
                        tmrWarningCounter.Enabled = False
                    Case "Status_No_File"
                        conClientStatusText = Trans.gTrans(Trans.אין_קובץ_נתוני_לקוח, conInterfaceLanguage)
                        .ShowBalloonTip(10000)
                        .Visible = True
                        ucMain1.conClientStatus = "Status_Off"
                        Show_Offer_Licence_Form("Status_No_File")
                        tmrWarningCounter.Enabled = True
                    ' The formula reads the counter as minutes: 7 minus WarningCounter/60/24 gives
                    ' the days left of a seven-day period. For example, 2880 gives 5 days left,
                    ' while 11520 gives -1, which is flipped to 1 and paired with the "ended"
                    ' text.
                    Case "Status_Unregistered"
                        tmrWarningCounter.Enabled = True
                        DaysToExpire = CSng(7 - pSettings.WarningCounter / 60 / 24)
                        Dim strStart, strDays As String
                        If DaysToExpire > 0 Then
                            strStart = Trans.gTrans(Trans.השימוש_הזמני_עומד_להסתיים_בעוד, conInterfaceLanguage)
                        Else
                            strStart = Trans.gTrans(Trans.השימוש_הזמני_הסתיים_לפני, conInterfaceLanguage)
                            DaysToExpire = -DaysToExpire
                        End If
                        strDays = Trans.gTrans(Trans.ימים, conInterfaceLanguage)
                        ucMain1.conClientStatus = "Status_On"
                        conClientStatusText = strStart & Format(DaysToExpire, " ####.0 ") & strDays
                        .ShowBalloonTip(120000)
                        .Visible = True
                        ' 10080 is 7 × 24 × 60, the count at which the computed days reach zero.
                        ' Past it the counter stops and ucMain1 is switched off.
                        If pSettings.WarningCounter > 10080 Then
                            tmrWarningCounter.Enabled = False
                            ucMain1.conClientStatus = "Status_Off"
                        Else
                            ucMain1.conClientStatus = "Status_On"
                        End If
                        ' The offer form is forced while no request has been sent, or when the
                        ' caller passes True for bShow_Offer_Licence_Form.
                        If Not pSettings.Request_Sended Or bShow_Offer_Licence_Form Then
                            Show_Offer_Licence_Form("Status_Unregistered")
                        End If
                End Select
            End With
        End Set
    End Property

    ''' <summary>
    ''' Maps a period name to SecondsForCheck in seconds; for example, "One Hour" gives 3600 and
    ''' "One Month" is taken as 30 days (2592000). The three-hour name is spelled with an
    ''' underscore, and any name not listed keeps the previous SecondsForCheck.
    ''' </summary>
    Public Property prCheckStatusPeriod As String
        Get
            Return myCheckStatusPeriod
        End Get
        Set(value As String)
            myCheckStatusPeriod = value
            Select Case myCheckStatusPeriod
                Case "One Minute"
                    SecondsForCheck = 60
                Case "One Hour"
                    SecondsForCheck = 3600
                Case "Three_Hours"
                    SecondsForCheck = 10800
                Case "One Day"
                    SecondsForCheck = 86400
                Case "Two Days"
                    SecondsForCheck = 172800
                Case "One Week"
                    SecondsForCheck = 604800
                Case "One Month"
                    SecondsForCheck = 2592000
            End Select
        End Set
    End Property

    Public Property prClientId As String
        Get
            Return myClientID
        End Get
        Set(value As String)
            myClientID = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the shared SelDllClock and pSettings.Clock equal.
    ''' </summary>
    Public Property conClock As Byte
        Get
            Return SelDllClock
        End Get
        Set(value As Byte)
            SelDllClock = value
            pSettings.Clock = SelDllClock
        End Set
    End Property

    Public Property conLicence_Stage As Byte
        Get
            Return myLicence_Stage
        End Get
        Set(value As Byte)
            myLicence_Stage = value
            SetLblStateText()
        End Set
    End Property

    ''' <summary>
    ''' The getter falls back to place 0 while no Hebrew name is set, so callers do not get an empty
    ''' location. The setter copies name and region into pSettings, pushes the place to ucMain1 and
    ''' refreshes the state label.
    ''' </summary>
    Public Property conLocation As CSS.PlaceProperties
        Get
            If myLocation.HebName = Nothing Then
                myLocation = ModAstroFunction.PlaceDataByNumber(0)
            End If
            Return myLocation
        End Get
        Set(value As CSS.PlaceProperties)
            myLocation = value
            With pSettings
                .PlaceName = myLocation.HebName
                .Region = myLocation.sRegion
            End With
            ucMain1.conPlace = myLocation
            SetLblStateText()
        End Set
    End Property

    ''' <summary>
    ''' Also switches ucMain1's calendar type between "Hebrew" and "Civil".
    ''' </summary>
    Public Property conIsJewish As Boolean
        Get
            Return pSettings.Is_Jewish
        End Get
        Set(value As Boolean)
            pSettings.Is_Jewish = value
            ucMain1.conIsJewish = value
            Select Case value
                Case True
                    ucMain1.conCalendarType = "Hebrew"
                Case False
                    ucMain1.conCalendarType = "Civil"
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Settings are saved only when the flag actually changes. Hiding first forces real-time mode
    ''' (state 2) if another mode is active, passes the events control's changed flag and file name
    ''' to EventTableAlramAboutChange, and tells the user; then the window hides behind the tray
    ''' icon NotifyIcon1. Showing reverses the two visibilities.
    ''' </summary>
    Public Property conIsHide As Boolean
        Get
            Return pSettings.Is_Hide
        End Get
        Set(value As Boolean)
            If pSettings.Is_Hide <> value Then
                pSettings.Is_Hide = value
                pSettings.SaveSettings(MainPath + "Setting.txt")
            End If
            Select Case value
                Case True
                    If conState <> 2 Then
                        conState = 2
                        With ucMain1.ucEvents1
                            EventTableAlramAboutChange(.prFileChanged, .prFileName, dtEvents)
                        End With
                        showMsg(Trans.gTrans(Trans.התוכנה_עברה_למצב_זמן_אמת, conInterfaceLanguage), conInterfaceLanguage, "")
                    End If
                    NotifyIcon1.Visible = True
                    Me.Visible = False
                Case False
                    NotifyIcon1.Visible = False
                    Me.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Each mode sets an audio state: edit gives 6, emergency gives 2 and opens the emergency
    ''' panel, simulation and real time give 0. The editing-only tools (cutter, converter and some
    ''' separators) are visible only in mode 0. When pSettings.ShowDisplay is on, the display form
    ''' closes in edit and emergency modes, opens maximised in real time, and opens at normal size
    ''' matching the events grid in simulation.
    ''' </summary>
    Public Property conState As Byte
        Get
            Return myState
        End Get
        Set(value As Byte)
            myState = value
            Select Case myState
                Case 0
                    conAudioState = 6
                Case 3
                    If conAudioState <> 2 Then
                        conAudioState = 2
                    End If
                    tsbShowEmergency_Click_Sub(True)
                Case 1, 2
                    conAudioState = 0
            End Select
            toolsVisible = (myState = 0)
            tsbOption.Visible = True
            tsbHolidays.Visible = True
            tsbCutMusic.Visible = toolsVisible
            tsbMp3Conv.Visible = toolsVisible
            tss2.Visible = toolsVisible
            tsls7.Visible = True
            tsls8.Visible = toolsVisible
            tsls9.Visible = True
            tsls10.Visible = toolsVisible
            tsls11.Visible = toolsVisible
            ucMain1.conState = myState
            ImageByState(myState, pSettings.InterfaceLanguage)
            If pSettings.ShowDisplay Then
                Select Case myState
                    Case 0, 3
                        If frmDisplay_visible Then
                            frmDisplay.Close()
                        End If
                    Case 2
                        frmDisplay.FormBorderStyle = FormBorderStyle.Sizable
                        frmDisplay.WindowState = FormWindowState.Maximized
                        frmDislayShow()
                    Case 1
                        frmDisplay.FormBorderStyle = FormBorderStyle.Sizable
                        frmDisplay.WindowState = FormWindowState.Normal
                        frmDisplay.Location = New Point(25, 100)
                        frmDisplay.Size = ucMain1.ucEvents1.Size
                        frmDislayShow()
                End Select
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stores the language and passes it to the form texts, ucMain1 and the player bsp. Values
    ''' above 2 are resolved by SetInterfaceLanguage from the installed UI culture.
    ''' </summary>
    Public Property conInterfaceLanguage As Byte
        Get
            Return pSettings.InterfaceLanguage
        End Get
        Set(value As Byte)
            pSettings.InterfaceLanguage = value
            SetInterfaceLanguage(value)
            ucMain1.conInterfaceLanguage = value
            bsp.prInterfaceLanguage = value
        End Set
    End Property

    Public Property conInternetConnection As Boolean
        Get
            Return pSettings.InternetConnection
        End Get
        Set(value As Boolean)
            pSettings.InternetConnection = value
        End Set
    End Property

    ''' <summary>
    ''' Controls tmrCheckSiren: "None" stops it and closes any clip, while "Oref" and "Test" run it
    ''' only while conInternetConnection is True. Any other value changes only the stored setting.
    ''' </summary>
    Public Property conCheckWebState As String
        Get
            Return pSettings.CheckWebState
        End Get
        Set(value As String)
            pSettings.CheckWebState = value
            Select Case pSettings.CheckWebState
                Case "None"
                    tmrCheckSiren.Enabled = False
                    bsp.CloseClip()
                Case "Oref"
                    tmrCheckSiren.Enabled = conInternetConnection
                Case "Test"
                    tmrCheckSiren.Enabled = True And conInternetConnection
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Kept in pSettings and passed on to the siren form, which shows it while state 5 plays.
    ''' </summary>
    Public Property conAlarmYishuvName As String
        Get
            Return pSettings.AlarmYishuvName
        End Get
        Set(value As String)
            pSettings.AlarmYishuvName = value
            frmSiren.prYishuv = value
        End Set
    End Property
#End Region

#Region "frmMain Form"

    ''' <summary>
    ''' ucMain1 is created here, before Load, because the property setters called during Me_Load_Sub
    ''' all reach into it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        CreateEventsControl()
    End Sub

    ''' <summary>
    ''' The control fills pnlUcMain and is brought to the front over the designer's content.
    ''' </summary>
    Private Sub CreateEventsControl()
        ucMain1 = New ucMain
        With ucMain1
            .Dock = DockStyle.Fill
            .Visible = True
            pnlUcMain.Controls.Add(ucMain1)
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Loads the protocol, audio sources, emergency sounds and holidays tables. A missing emergency
    ''' sounds or holidays file is replaced by a new empty table that is written to disk at once.
    ''' MainPath and pSettings must be loaded before this runs.
    ''' </summary>
    Private Sub LoadFiles()
        FreeAlarmsCount = 150
        modProtocol.OpenProtocolFile(MainPath + "GeneralData\Protocol.txt")
        modAudioSources.OpenAudioSourcesTableFile(MainPath + "GeneralData\AudioSources.dat")
        Dim EmergencySoundsFile As String = MainPath + "Emergency Sounds\EmergencySounds.txt"
        If FileExist(EmergencySoundsFile) Then
            dtEmergencySounds = modEmergencySounds.OpenEmergencySoundsTable(EmergencySoundsFile)
        Else
            dtEmergencySounds = modEmergencySounds.CreateNewTable("Null")
            SaveSimpleDataTable(MainPath + "Emergency Sounds\EmergencySounds.txt", dtEmergencySounds)
        End If
        dvEmergencySounds = dtEmergencySounds.DefaultView
        Dim HolidaysFile As String = MainPath + "Holidays/" + pSettings.HolidaysFilename
        If FileExist(HolidaysFile) Then
            modHolidaysNew.OpenHolidaysNewTable(HolidaysFile)
        Else
            dtHolidaysNew = modHolidaysNew.CreateNewHolidaysNewTable("Null")
            modHolidaysNew.Save_Holidays_File()
        End If
        dvHolidaysNew = dtHolidaysNew.DefaultView
        dvHolidaysNew.Sort = "Days"
        ' Only one saved place name keeps place 0; every other name is replaced by place 17.
        Select Case pSettings.PlaceName
            Case "ירושלים"
                conLocation = ModAstroFunction.PlaceDataByNumber(0)
            Case Else
                conLocation = ModAstroFunction.PlaceDataByNumber(17)
        End Select
        ucMain1.ucEmergency1.RefreshBinding()
        ' The events tables are built for the Hebrew year of ucMain1's current civil date, in the
        ' location's time zone.
        RefreshDtEventsTables(CivilDateToHebrew_Date(ucMain1.conCivilDate, conLocation.nTimeZone).Year)
        ucMain1.ucAllTables1.RefreshBinding()
        ucMain1.ucAllTables1.UpdateTitle()
        ucMain1.ucEvents1.RefreshBinding()
    End Sub

    ''' <summary>
    ''' Unless ForceExit is set, the user must confirm closing, and Cancel keeps the form open.
    ''' After confirmation the handler writes the protocol row and file, pending event changes and
    ''' settings, with the saved size held to at least 483 × 400. Both tray icons are then hidden.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ForceExit = False Then
            If frmDisplay_visible Then
                frmDisplay.Close()
            End If
            If showMsgOkCancel(cDictionary.SelectValue(conInterfaceLanguage, New String() {"התכנה תיסגר"}) + vbCrLf + cDictionary.SelectValue(conInterfaceLanguage, New String() {"על מנת להשאירה עובדת ניתן ללחוץ על כפתור מזעור"}), conInterfaceLanguage, "") = False Then
                e.Cancel = True
                Exit Sub
            End If
            WriteProtocolRow("Close", "", "FormClosing")
            SaveProtocolFile(MainPath + "GeneralData\Protocol.txt", DtProtocol)
            With ucMain1.ucEvents1
                EventTableAlramAboutChange(.prFileChanged, .prFileName, dtEvents)
            End With
            With pSettings
                .PlaceName = conLocation.HebName
                .Region = conLocation.sRegion
                .MeSize = Size
                If .MeSize.Width < 483 Then
                    .MeSize.Width = 483
                End If
                If .MeSize.Height < 400 Then
                    .MeSize.Height = 400
                End If
                .SaveSettings(MainPath + "Setting.txt")
            End With
            NotifyIconWarning.Visible = False
            NotifyIcon1.Visible = False
            bsp.CloseClip()
        End If
    End Sub

    ''' <summary>
    ''' LastRestart is taken in UTC, the same form WriteLastRestart stores, so tmrCheckLastRestart
    ''' compares like with like.
    ''' </summary>
    Private Sub frmMain_New_Load(sender As Object, e As EventArgs) Handles Me.Load
        LastRestart = Now.ToUniversalTime
        Me_Load_Sub()
        SetIcon()
    End Sub

    ''' <summary>
    ''' Geometry is saved only for a visible, non-minimised window after loading has finished.
    ''' </summary>
    Private Sub frmMain_New_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        If Me.Visible AndAlso WindowState <> FormWindowState.Minimized AndAlso AfterLoad Then
            pSettings.Location = Location
        End If
    End Sub

    Private Sub frmMain_MinimumSizeChanged(sender As Object, e As EventArgs) Handles Me.MinimumSizeChanged
    End Sub

    Private Sub frmMain_New_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.Visible AndAlso WindowState <> FormWindowState.Minimized AndAlso AfterLoad Then
            pSettings.MeSize = Size
            pSettings.WindowState = CByte(WindowState)
        End If
    End Sub

    ''' <summary>
    ''' 0 and 1 give the translated winter and summer clock names; any other value gives an empty
    ''' string.
    ''' </summary>
    Public Function sSummerClockName(i As Byte) As String
        Dim str As String = ""
        If i = 0 Then
            str = Trans.gTrans(Trans.שעון_חורף, pSettings.InterfaceLanguage)
        End If
        If i = 1 Then
            str = Trans.gTrans(Trans.שעון_קיץ, pSettings.InterfaceLanguage)
        End If
        Return str
    End Function

    ''' <summary>
    ''' Counts characters whose code lies in 1488 to 1514 inclusive and returns the count boxed as
    ''' Object. For example, a string with three characters in that range and two outside it returns
    ''' 3.
    ''' </summary>
    Public Function HebrewLettersCount(txbsubject As String) As Object
        Dim count As Integer = 0
        For i As Int16 = 0 To txbsubject.Length - 1
            Dim c As Integer = AscW(txbsubject(i))
            If c >= 1488 And c <= 1514 Then
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Start-up sequence, where order matters: MainPath must be set before the settings file is
    ''' read, and a missing Media folder ends the process. The files load before the interface
    ''' language is applied, and conState = 2 comes last, after AfterLoad, so its display and audio
    ''' effects act on a fully loaded form.
    ''' </summary>
    Private Sub Me_Load_Sub()
        Dim di As DirectoryInfo
        Dim WarningCounter As Integer
        Dim cs As DataGridViewCellStyle
        ' The player receives the window handle as a 32-bit integer.
        bsp.prWinInt = Me.Handle.ToInt32
        MainPath = My.Application.Info.DirectoryPath + "/"
        pSettings.LoadSettingFromFile(MainPath + "Setting.txt")
        ucMain1.SC1.SplitterDistance = pSettings.SplitterDistance
        ucMain1.Refresh()
        selWs = New SmartBellWs1.WSSoapClient
        MainMediaPath = MainPath + "Media/"
        di = New DirectoryInfo(MainMediaPath)
        If Not di.Exists Then
            MsgBox(MainMediaPath + " don't exist")
            End
        End If
        di = New DirectoryInfo(MainPath + "Icons/")
        If Not di.Exists Then
            di.Create()
        End If
        My.Application.SaveMySettingsOnExit = True
        ' The larger of the stored warning count and the one in settings is kept, so the count
        ' does not go back when one copy is lower.
        WarningCounter = Read_Warning_Counter()
        If WarningCounter > pSettings.WarningCounter Then
            pSettings.WarningCounter = WarningCounter
        End If
        WindowState = FormWindowState.Maximized
        ' Every siren download is handled by webClientSiren_SUB, and the feed is read as UTF-8.
        AddHandler webClientSiren.DownloadStringCompleted, AddressOf webClientSiren_SUB
        webClientSiren.Encoding = Encoding.UTF8
        ' Automatic selection checks only the default input language: exactly "Hebrew (Israel)"
        ' gives 1 and anything else gives 0, so Arabic is never chosen here.
        If pSettings.AutoLanguageSelection Then
            Select Case InputLanguage.DefaultInputLanguage.Culture.EnglishName
                Case "Hebrew (Israel)"
                    pSettings.InterfaceLanguage = 1
                Case Else
                    pSettings.InterfaceLanguage = 0
            End Select
        End If
        SetLblStateText()
        ucMain1.lblFileName.Text = "Start"
        LoadFiles()
        conInterfaceLanguage = pSettings.InterfaceLanguage
        conIsJewish = pSettings.Is_Jewish
        ucMain1.conCalendarType = pSettings.sel_Calendar_Type
        conLicence_Stage = 1
        ' The licence recheck period is set to one hour (SecondsForCheck 3600), whatever the field
        ' default says.
        prCheckStatusPeriod = "One Hour"
        ucMain1.Selected_Device_Is_Enable_Tick_Sub()
        With bsp
            .AutoStart = True
            .prIsLoop = True
            .prAudioDeviceIndex = GetAudioIndexByName(pSettings.AudioDeviceName)
        End With
        ucMain1.setLblTimerTexts()
        ucMain1.AfterLoad = True
        SetIcon()
        ucMain1.prShowCalendar = pSettings.ShowCalendar
        conAudioState = 0
        WriteProtocolRow("Start", "OK", "Me_Load")
        With ucMain1.ucMonthlyCal1
            .AfterLoad = True
            .uc_SizeChanged()
            .Refresh_Monthly_Sch()
            .Visible = True
        End With
        ' tmrDelay applies the saved web-check mode on its first tick, so siren polling starts
        ' after load finishes; tmrCheckClientStatus runs the licence lookup.
        tmrDelay.Enabled = True
        tmrCheckClientStatus.Enabled = True
        AfterLoad = True
        cs = New DataGridViewCellStyle
        ' Font size is a percentage of 12 points; for example, FontSize 150 gives 18 points.
        cs.Font = New Font("Arial", 12 * CSng(pSettings.FontSize) / 100)
        ucMain1.ucEvents1.dgEvents.RowsDefaultCellStyle = cs
        Me.Refresh()
        conState = 2
        ucMain1.ucEvents1.Visible = True
        ' The three panels are restored from settings through the same subs the toolbar buttons
        ' use, which keeps the button images in step.
        tsbShowCal_Click_Sub(pSettings.ShowCalendar)
        tsbShowEmergency_Click_Sub(pSettings.ShowEmergency)
        tsbShowTables_Click_Sub(pSettings.ShowTables)
    End Sub

    Friend Sub SetIcon()
        Icon = My.Resources.g_new_icon2
    End Sub

    ''' <summary>
    ''' Builds the place name in the interface language, followed by the stage label ("Free State"
    ''' for 0, "Premium State" for 1).
    ''' </summary>
    Public Sub SetLblStateText()
        Dim sb As New StringBuilder
        Select Case conInterfaceLanguage
            Case 0
                sb.Append(conLocation.EngName)
            Case 1
                sb.Append(conLocation.HebName)
        End Select
        sb.Append(" / ")
        Select Case conLicence_Stage
            Case 0
                sb.Append(" / Free State")
            Case 1
                sb.Append(" / Premium State")
        End Select
    End Sub

    ''' <summary>
    ''' Returns Gray for a checked button and WhiteSmoke otherwise.
    ''' </summary>
    Private Function BackColorByChecked(tsb As ToolStripButton) As Color
        Dim c As Color
        Select Case tsb.Checked
            Case True
                c = Color.Gray
            Case False
                c = Color.WhiteSmoke
        End Select
        Return c
    End Function

    ''' <summary>
    ''' Picks the image set by language (1, 2 or any other value), then lights exactly one of the
    ''' four mode buttons for states 0 to 3. Any other state leaves the images as they were.
    ''' </summary>
    Private Sub ImageByState(SelState As Byte, selLang As Byte)
        Dim EditOn, SimulationOn, RealTimeOn, EmergencyOn, EditOff, SimulationOff, RealTimeOff, EmergencyOff As Image
        Select Case selLang
            Case 1
                EditOn = My.Resources.g_edit_mode_on
                SimulationOn = My.Resources.g_simulator_mode_on
                RealTimeOn = My.Resources.g_real_time_mode_on
                EmergencyOn = My.Resources.g_emergency_mode_on
                EditOff = My.Resources.g_edit_mode_off
                SimulationOff = My.Resources.g_simulator_mode_off
                RealTimeOff = My.Resources.g_real_time_mode_off
                EmergencyOff = My.Resources.g_emergency_mode_off
            Case 2
                EditOn = My.Resources.g_edit_mode_ar_on
                SimulationOn = My.Resources.g_simulation_ar_on
                RealTimeOn = My.Resources.g_real_time_ar_on
                EmergencyOn = My.Resources.g_emergency_en_ar
                EditOff = My.Resources.g_edit_mode_ar_off
                SimulationOff = My.Resources.g_simulation_ar_off
                RealTimeOff = My.Resources.g_real_time_ar_off
                EmergencyOff = My.Resources.g_emergency_ar_off
            Case Else
                EditOn = My.Resources.g_edit_mode_en_on
                SimulationOn = My.Resources.g_simulation_en_on
                RealTimeOn = My.Resources.g_real_time_en_on
                EmergencyOn = My.Resources.g_emergency_en_on
                EditOff = My.Resources.g_edit_mode_en_off
                SimulationOff = My.Resources.g_simulation_en_off
                RealTimeOff = My.Resources.g_real_time_en_off
                EmergencyOff = My.Resources.g_emergency_en_off
        End Select
        Select Case SelState
            Case 0
                tsbEditState.Image = EditOn
                tsbSimulation.Image = SimulationOff
                tsbRealTime.Image = RealTimeOff
                tsbEmergency.Image = EmergencyOff
            Case 3
                tsbEditState.Image = EditOff
                tsbSimulation.Image = SimulationOff
                tsbRealTime.Image = RealTimeOff
                tsbEmergency.Image = EmergencyOn
            Case 2
                tsbEditState.Image = EditOff
                tsbSimulation.Image = SimulationOff
                tsbRealTime.Image = RealTimeOn
                tsbEmergency.Image = EmergencyOff
            Case 1
                tsbEditState.Image = EditOff
                tsbSimulation.Image = SimulationOn
                tsbRealTime.Image = RealTimeOff
                tsbEmergency.Image = EmergencyOff
        End Select
    End Sub

    ''' <summary>
    ''' Values above 2 mean automatic: the installed UI culture name selects 1 if it contains
    ''' "Hebrew", 2 if it contains "Arabic", and 0 otherwise. Languages 1 and 2 lay the toolbar out
    ''' right to left.
    ''' </summary>
    Public Sub SetInterfaceLanguage(selInterfaceLanguage As Byte)
        Dim CultureName As String
        If selInterfaceLanguage > 2 Then
            CultureName = My.Computer.Info.InstalledUICulture.EnglishName
            If CultureName.Contains("Hebrew") Then
                selInterfaceLanguage = 1
            ElseIf CultureName.Contains("Arabic") Then
                selInterfaceLanguage = 2
            Else
                selInterfaceLanguage = 0
            End If
        End If
        NotifyIcon1.Text = Trans.gTrans(Trans.הצלצול_החכם, selInterfaceLanguage)
        tsmi1.Text = Trans.gTrans(Trans.הצג, selInterfaceLanguage)
        tsmi2.Text = Trans.gTrans(Trans.סגור, selInterfaceLanguage)
        NotifyIconNewVersion.Text = Trans.gTrans(Trans.הצלצול_החכם__גירסא_חדשה_זמינה_להורדה, selInterfaceLanguage)
        NotifyIconNewVersion.BalloonTipTitle = Trans.gTrans(Trans.הצלצול_החכם__גירסא, selInterfaceLanguage)
        NotifyIconNewVersion.BalloonTipText = Trans.gTrans(Trans.לחץ_כאן_להורדה, selInterfaceLanguage)
        Select Case selInterfaceLanguage
            Case 1, 2
                tsMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Case 0
                tsMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        End Select
        ImageByState(myState, pSettings.InterfaceLanguage)
        tsbOption.ToolTipText = Trans.gTrans(Trans.פתח_חלון_אפשרויות, selInterfaceLanguage)
        tsbMinimize.ToolTipText = Trans.gTrans(Trans.מזער_את_התוכנה, selInterfaceLanguage)
        tsbPlayUserAlarm.ToolTipText = Trans.gTrans(Trans.השמע_צלצול_ידני, selInterfaceLanguage)
        tsbPlayMusicFolder.ToolTipText = Trans.gTrans(Trans.השמע_תיקיית_אודיו, selInterfaceLanguage)
        tsbEditState.ToolTipText = Trans.gTrans(Trans.השעה_והתאריך_מוקפאים_רק_עריכת_האירועים_אפשרית, selInterfaceLanguage)
        tsbSimulation.ToolTipText = Trans.gTrans(Trans.השעה_והתאריך_נקבעים_על_פי_השעון_והלוח_של_התוכנה, selInterfaceLanguage)
        tsbRealTime.ToolTipText = Trans.gTrans(Trans.השעה_והתאריך_נקבעים_על_פי_השעון_הפנימי_של_המחשב_ואין_אפשרות_לשנות_אותם, selInterfaceLanguage)
        tsbEmergency.ToolTipText = Trans.gTrans(Trans.מאפשר_השמעת_הודעות_לזמן_חירום, selInterfaceLanguage)
        tsbHolidays.ToolTipText = Trans.gTrans(Trans.חופשות, selInterfaceLanguage)
        tsbCutMusic.ToolTipText = Trans.gTrans(Trans.חיתוך_קבצי_שמע, selInterfaceLanguage)
        tsbShowCal.ToolTipText = Trans.gTrans(Trans.הצג_לוח_שנה, selInterfaceLanguage)
        tsbShowEmergency.ToolTipText = Trans.gTrans(Trans.הצג_אירועי_חירום, selInterfaceLanguage)
        tsbShowTables.ToolTipText = Trans.gTrans(Trans.הצג_רשימת_טבלאות, selInterfaceLanguage)
        tsbMp3Conv.ToolTipText = Trans.gTrans(Trans.mp3_convert, selInterfaceLanguage)
        SetMeText(selInterfaceLanguage)
    End Sub

    ''' <summary>
    ''' The version date is the last write time of the executable. The file name depends on
    ''' Prog_Kind, and Smart_Alarms_2020.exe is used when the first file is absent.
    ''' </summary>
    Public Function GetCurrentVersionDate() As Date
        Dim ExeName As String = ""
        Dim fi As FileInfo
        Select Case Prog_Kind
            Case "Alarm_Pub"
                ExeName = "Smart_Bell.exe"
            Case "Alarm_IL"
                ExeName = "Smart_Alarms_2020.exe"
        End Select
        fi = New FileInfo(MainPath + ExeName)
        If Not fi.Exists Then
            fi = New FileInfo(MainPath + "Smart_Alarms_2020.exe")
        End If
        Return fi.LastWriteTime
    End Function

    ''' <summary>
    ''' Rebuilds the window title and the status line. StateNames is indexed by conAudioState, so
    ''' its seven entries follow audio states 0 to 6. While SirenData holds alert names, the status
    ''' label shows them instead of the normal status text.
    ''' </summary>
    Public Sub SetMeText(selInterfaceLanguage As Byte)
        Dim VersionDate As String = FormatDateTime(GetCurrentVersionDate(), DateFormat.ShortDate) & ""
        Dim StateNames() As String = {Trans.gTrans(Trans.צלצול_מתוזמן, selInterfaceLanguage), Trans.gTrans(Trans.מיקרופון, selInterfaceLanguage), Trans.gTrans(Trans.הודעות_חירום, selInterfaceLanguage), Trans.gTrans(Trans.צלצול_ידני, selInterfaceLanguage), Trans.gTrans(Trans.מוסיקת_רקע, selInterfaceLanguage), Trans.gTrans(Trans.סירנה, selInterfaceLanguage), Trans.gTrans(Trans.עריכה, selInterfaceLanguage)}
        Dim HoursSystem As String = ""
        Dim InformationText As String = GetlblInformationText(selInterfaceLanguage)
        ' Shows progress toward the next licence recheck as SecondsSum/SecondsForCheck.
        ucMain1.ucMonthlyCal1.lblCounter.Text = pSettings.SecondsSum.ToString + "/" + SecondsForCheck.ToString
        Dim WebState As String = ""
        Dim SupportPhone, YishuvName, StatusText As String
        Select Case conCheckWebState
            Case "None"
                WebState = Trans.gTrans(Trans.ללא_בדיקת_התרעות, selInterfaceLanguage)
            Case "Test"
                WebState = Trans.gTrans(Trans.בדיקת_מערכת, selInterfaceLanguage)
            Case "Oref"
                Select Case SirenInternetConnection
                    Case True
                        WebState = Trans.gTrans(Trans.יש_תקשורת_עם_פיקוד_העורף, selInterfaceLanguage)
                    Case False
                        WebState = Trans.gTrans(Trans.אין_תקשורת_עם_פיקוד_העורף, selInterfaceLanguage)
                End Select
        End Select
        HoursSystem = Trans.gTrans(Trans.מערכת_שעות, selInterfaceLanguage)
        Me.Text = "T.M. " + False.ToString + "   " + Trans.gTrans(Trans.הצלצול_החכם, selInterfaceLanguage) + "  " + VersionDate + " " + HoursSystem + " "
        SupportPhone = ""
        YishuvName = ""
        YishuvName = pSettings.AlarmYishuvName
        SupportPhone = pSettings.Support_Phone
        ucMain1.lblAudioDevices.Text = "Selected Device: " + pSettings.AudioDeviceName + " Status: " + bsp.prDeviceStatus.Replace(vbCrLf, " ") + "        other devices: " + AudioDeviceArrStr
        ' Any device status other than exactly "OK" paints the audio label red.
        Select Case bsp.prDeviceStatus
            Case "OK"
                ucMain1.lblAudioDevices.BackColor = ucMain1.lblStatus.BackColor
            Case Else
                ucMain1.lblAudioDevices.BackColor = Color.Red
        End Select
        ' Val keeps only the leading number of Client_ID, so "123AB" shows 123 and a non-numeric
        ' ID shows 0.
        StatusText = Trans.gTrans(Trans.סטטוס, selInterfaceLanguage) + ": " + NotifyIconWarning.BalloonTipText + "," + Trans.gTrans(Trans.מספר_הלקוח, selInterfaceLanguage) + ":  " + Val(Client_ID).ToString + " \ " + Trans.gTrans(Trans.מצב, selInterfaceLanguage) + " " + StateNames(conAudioState) + " \ " + InformationText + "  \  " + Trans.gTrans(Trans.אזור_התרעה, selInterfaceLanguage) + " : " + YishuvName + " \ " + WebState + " \ " + Trans.gTrans(Trans.טלפון_לתמיכה, selInterfaceLanguage) + "  " + SupportPhone
        Select Case SirenData
            Case ""
                ucMain1.lblStatus.Text = StatusText
            Case Else
                ucMain1.lblStatus.Text = " כעת התרעה:  " + SirenData
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the window at least 493 × 400 and snaps the width to 7n + 3, where n comes from the
    ''' width before clamping. For example, 510 gives n = 72, and since 510 mod 7 is 6 the width
    ''' becomes 507; 500 mod 7 is already 3, so 500 stays.
    ''' </summary>
    Private Sub frmMain_New_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        Dim w As Int16 = Size.Width
        If Size.Width < 493 Then
            Me.Width = 493
        End If
        If Size.Height < 400 Then
            Me.Height = 400
        End If
        Dim n As Int16 = w \ 7
        If Me.Width Mod 7 <> 3 Then
            Size = New Size(7 * n + 3, Me.Height)
        End If
    End Sub

    Private Sub tsmi1_Click(sender As Object, e As EventArgs) Handles tsmi1.Click
        conIsHide = False
    End Sub

    Private Sub tsmi2_Click(sender As Object, e As EventArgs) Handles tsmi2.Click
        Close()
    End Sub

    Private Sub frmMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
    End Sub

    Private Sub frmMain_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        SetIcon()
    End Sub

    ''' <summary>
    ''' NotifyIconWarning is disposed here so its icon leaves the tray.
    ''' </summary>
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        NotifyIconWarning.Dispose()
    End Sub
    Private Sub tmrCheckForNewVersion_Tick(sender As Object, e As EventArgs) Handles tmrCheckForNewVersion.Tick
        CheckForNewVersion()
    End Sub

    ''' <summary>
    ''' Starts UpdateProgram.exe from the program folder. If starting fails, the process object is
    ''' disposed and nothing is reported.
    ''' </summary>
    Friend Sub RunNewVersion()
        Dim Newapp As New Process
        Try
            Newapp.StartInfo.FileName = MainPath + "UpdateProgram.exe"
            Newapp.Start()
        Catch ex As Exception
            Newapp.Dispose()
        End Try
    End Sub

    Friend Sub CheckForNewVersion()
    End Sub
#End Region
    Private Sub NotifyIconNewVersion_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIconNewVersion.BalloonTipClicked
        NewVersion_Clicked()
    End Sub

    Private Sub NotifyIconNewVersion_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIconNewVersion.MouseClick
        NewVersion_Clicked()
    End Sub

    Private Sub NotifyIconNewVersion_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIconNewVersion.MouseDoubleClick
    End Sub

    Private Sub NewVersion_Clicked()
        RunNewVersion()
    End Sub

#Region "NotifyIcon1"
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        conIsHide = False
    End Sub
#End Region

#Region "tmrUserAlarm"
    ''' <summary>
    ''' The interval equals the manual clip's length, so this tick marks the clip as finished by
    ''' returning to idle.
    ''' </summary>
    Private Sub tmrUserAlarm_Tick(sender As Object, e As EventArgs) Handles tmrUserAlarm.Tick
        conAudioState = 0
    End Sub
#End Region

#Region "Play Alarms"
    ''' <summary>
    ''' A Status_Off licence blocks playback with a beep. Otherwise the clip comes from the Media
    ''' folder and plays at the volume of row 3 of dvAudioSourcesEnable, the same index as audio
    ''' state 3. A missing file resets the state to 0.
    ''' </summary>
    Private Sub Play_Or_Stop_User_Alarm_Sub()
        If conClientStatus = "Status_Off" Then
            Beep()
            Exit Sub
        End If
        If Selected_Device_Is_Enable Then
            Try
                Dim fi As FileInfo
                Dim FileName As String = MainMediaPath & pSettings.ManuelFileName
                fi = New FileInfo(FileName)
                If Not fi.Exists Then
                    showMsg(Trans.gTrans(Trans.הקובץ_אינו_קיים, conInterfaceLanguage) & vbCrLf & fi.Name, 0, "Play_Or_Stop_User_Alarm_Sub")
                    conAudioState = 0
                ElseIf Selected_Device_Is_Enable Then
                    bsp.Play_Playlist({fi.FullName}, CByte(dvAudioSourcesEnable(3)("Volume")), True)
                    ' The player reports duration in seconds. A result below 100 ms is treated as
                    ' unknown, and the timer waits 20000 ms instead.
                    Dim Duration As Integer = CInt(1000 * bsp.getDuration())
                    If Duration < 100 Then
                        Duration = 20000
                    End If
                    tmrUserAlarm.Interval = Duration
                Else
                    Beep()
                End If
            Catch ex As Exception
                MsgBox("Play_Or_Stop_User_Alarm_Sub" & vbCrLf & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Called from the conAudioState setter after the state is already 5. It plays the alarm file
    ''' from the Alarms folder at row 5's volume.
    ''' </summary>
    Private Sub Play_Or_Stop_Siren_Sub()
        If conClientStatus = "Status_Off" Then
            Beep()
            Exit Sub
        End If
        If Selected_Device_Is_Enable Then
            Try
                Dim fi As FileInfo
                Dim FileName As String = MainPath & "Alarms/" & pSettings.AlarmSoundFileName
                fi = New FileInfo(FileName)
                If Not fi.Exists Then
                    showMsg(Trans.gTrans(Trans.הקובץ_אינו_קיים, conInterfaceLanguage) & vbCrLf & fi.Name, 0, "Play_Or_Stop_Siren_Sub")
                Else
                    bsp.Play_Playlist({fi.FullName}, CByte(dvAudioSourcesEnable(5)("Volume")), True)
                    Dim Duration As Integer = CInt(1000 * bsp.getDuration())
                    ' A length under 100 ms is reported as a file or sound card problem, and
                    ' tmrSiren keeps its previous interval.
                    If Duration < 100 Then
                        showMsg(Trans.gTrans(Trans.תקלה_בקובץ_או_בכרטיס_קול, conInterfaceLanguage) & vbCrLf & fi.Name, 0, "Play_Or_Stop_Siren_Sub")
                    Else
                        tmrSiren.Interval = Duration
                    End If
                End If
            Catch ex As Exception
                MsgBox("Play_Or_Stop_Siren_Sub" & vbCrLf & ex.Message)
            End Try
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Only language 1 draws tooltips right to left; Arabic (2) uses the default layout.
    ''' </summary>
    Private Sub ToolTip1_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTip1.Draw
        e.DrawBackground()
        e.DrawBorder()

        Dim f As TextFormatFlags
        Select Case conInterfaceLanguage
            Case 1
                f = TextFormatFlags.RightToLeft Or TextFormatFlags.Right
            Case Else
                f = TextFormatFlags.Default
        End Select
        e.DrawText(f)
    End Sub

#Region "ToolStrip Buttons"
    Private Sub tsbMinimize_Click(sender As Object, e As EventArgs) Handles tsbMinimize.Click
        conIsHide = True
    End Sub

    Private Sub tsbMinimize_DoubleClick(sender As Object, e As EventArgs) Handles tsbMinimize.DoubleClick
    End Sub

    ''' <summary>
    ''' The monthly schedule is refreshed after the modal holidays dialog closes, since holidays may
    ''' have changed.
    ''' </summary>
    Private Sub tsbHolidays_Click(sender As Object, e As EventArgs) Handles tsbHolidays.Click
        With frmHolidays
            .conInterfaceLanguage = pSettings.InterfaceLanguage
            .ShowDialog()
        End With
        ucMain1.ucMonthlyCal1.Refresh_Monthly_Sch()
    End Sub

    ''' <summary>
    ''' Button images are copied into the options form, and the display form is closed, before the
    ''' modal dialog opens.
    ''' </summary>
    Private Sub tsbSettings_Click(sender As Object, e As EventArgs) Handles tsbOption.Click
        frmOptions.btnPlayUserAlarm.Image = tsbPlayUserAlarm.Image
        frmOptions.btnPlayMusicFolder.Image = tsbPlayMusicFolder.Image
        If frmDisplay_visible Then
            frmDisplay.Close()
        End If
        frmOptions.ShowDialog()
    End Sub

    Private Sub tsbUserAlarm_Click(sender As Object, e As EventArgs) Handles tsbPlayUserAlarm.Click
        tsbUserAlarm_Click_SUB(True)
    End Sub

    ''' <summary>
    ''' Toggles the manual alarm. A second press returns to idle and sets
    ''' Device_Is_Enable_Show_Alarm; otherwise the state becomes 3 and the clip starts.
    ''' </summary>
    Friend Sub tsbUserAlarm_Click_SUB(By_Click As Boolean)
        Select Case conAudioState
            Case 3
                conAudioState = 0
                Device_Is_Enable_Show_Alarm = True
                Exit Sub
            Case Else
                conAudioState = 3
        End Select
        Play_Or_Stop_User_Alarm_Sub()
    End Sub

    ''' <summary>
    ''' Buttons are told apart by Name. Switching to simulation or real time also passes the events
    ''' control's changed flag and file name to EventTableAlramAboutChange, after the mode has
    ''' changed.
    ''' </summary>
    Private Sub tsb_Click(sender As Object, e As EventArgs) Handles tsbEditState.Click, tsbRealTime.Click, tsbSimulation.Click, tsbEmergency.Click
        With ucMain1.ucEvents1
            Select Case sender.Name
                Case tsbEditState.Name
                    conState = 0
                Case tsbSimulation.Name
                    conState = 1
                    EventTableAlramAboutChange(.prFileChanged, .prFileName, dtEvents)
                Case tsbRealTime.Name
                    conState = 2
                    EventTableAlramAboutChange(.prFileChanged, .prFileName, dtEvents)
                Case tsbEmergency.Name
                    conState = 3
            End Select
        End With
    End Sub

    Private Sub tsbHelp_Click(sender As Object, e As EventArgs) Handles tsbHelp.Click
        Try
            Process.Start(MainPath + "choveret.pdf")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tries the older recorder program first, then a newer one. On a system with a SysWOW64
    ''' folder, the sysnative path is used.
    ''' </summary>
    Private Sub tsbRecord_Click(sender As Object, e As EventArgs)
        Dim RecApp As New Process
        Try
            RecApp.StartInfo.FileName = "SndRec32"
            RecApp.Start()
        Catch ex As Exception
            Try
                If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.System).ToLower.Replace("\system32", "") + "\SysWOW64") Then
                    RecApp.StartInfo.FileName = "c:\windows\sysnative\SoundRecorder.exe"
                Else
                    RecApp.StartInfo.FileName = "SoundRecorder"
                End If
                RecApp.Start()
            Catch ex1 As Exception
                MsgBox(RecApp.StartInfo.FileName + vbCrLf + ex1.Message)
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cutter web address; if that throws, the local cutter program is started instead.
    ''' </summary>
    Private Sub tsbCutMusic_Click(sender As Object, e As EventArgs) Handles tsbCutMusic.Click
        Try
            Process.Start(pSettings.Mp3CutterWebAddress)
        Catch ex As Exception
            Shell(MainPath + "MP3Cutter\mp3cutter.exe")
        End Try
    End Sub
#End Region

#Region "Licence Warning"
    ''' <summary>
    ''' Runs once: the timer disables itself, then applies the saved web-check mode through the
    ''' setter, which switches tmrCheckSiren on or off.
    ''' </summary>
    Private Sub tmrDelay_Tick(sender As Object, e As EventArgs) Handles tmrDelay.Tick
        tmrDelay.Enabled = False
        conCheckWebState = pSettings.CheckWebState
    End Sub

    Private Sub NotifyIconWarning_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIconWarning.BalloonTipClicked
        Show_Offer_Licence_Form("")
    End Sub

    Private Sub NotifyIconWarning_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIconWarning.MouseClick
        Show_Offer_Licence_Form("")
    End Sub

    ''' <summary>
    ''' Returns at once if the offer form is already open. For Status_Off, Status_No_File and
    ''' Status_Unregistered the form is modal: OK marks the request sent and saves settings, while
    ''' closing it another way, when no request was ever sent, shows a message and ends the program.
    ''' Other statuses show the form non-modal and on top. The warning tray icon is hidden
    ''' afterwards in every case, errors included.
    ''' </summary>
    Friend Sub Show_Offer_Licence_Form(MSG As String)
        Try
            If frmOfferLicence.Visible Then
                Exit Sub
            End If
            Select Case MSG
                Case "Status_Off"
                    frmOfferLicence.lblInfo.Text = Trans.gTrans(Trans.תוקף_הרישיון_פג, conInterfaceLanguage)
                Case "Status_Unregistered"
                    frmOfferLicence.lblInfo.Text = Trans.gTrans(Trans.הלקוח_אינו_רשום, conInterfaceLanguage)
                Case "Status_No_File"
                    frmOfferLicence.lblInfo.Text = Trans.gTrans(Trans.אין_קובץ_רישיון, conInterfaceLanguage)
            End Select
            frmOfferLicence.uc1.SetData(prClientId)
            frmOfferLicence.prInterfaceLanguage = conInterfaceLanguage
            Select Case conClientStatus
                Case "Status_Off", "Status_No_File", "Status_Unregistered"
                    If frmOfferLicence.Visible Then
                        frmOfferLicence.Close()
                    End If
                    If frmDisplay_visible Then
                        frmDisplay.Close()
                    End If
                    frmOfferLicence.ShowDialog()
                    If frmOfferLicence.DialogResult = DialogResult.OK Then
                        pSettings.Request_Sended = True
                        pSettings.SaveSettings(MainPath & "Setting.txt")
                    ElseIf pSettings.Request_Sended = False Then
                        MsgBox(Trans.gTrans(Trans.על_מנת_להפעיל_את_התוכנה_עליך_למלא_את_הטופס_ולשלוח, conInterfaceLanguage))
                        End
                    End If
                Case Else
                    frmOfferLicence.TopMost = True
                    frmOfferLicence.Show()
            End Select
        Catch ex As Exception
            showMsg(ex.Message, 0, "Show_Offer_Licence_Form")
        End Try
        NotifyIconWarning.Visible = False
    End Sub

    Private Sub NotifyIconWarning_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIconWarning.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' Each tick adds one to the counter. Every 480 ticks the current status is assigned to itself,
    ''' which reruns the setter and shows the balloon again. Every 10 ticks the count is saved to
    ''' settings and through Save_Warning_Counter_On_Registry.
    ''' </summary>
    Private Sub tmrWarningCounter_Tick(sender As Object, e As EventArgs) Handles tmrWarningCounter.Tick
        pSettings.WarningCounter += 1
        SetMeText(conInterfaceLanguage)
        If pSettings.WarningCounter Mod 480 = 0 Then
            conClientStatus = conClientStatus
        End If
        If pSettings.WarningCounter Mod 10 = 0 Then
            pSettings.SaveSettings(MainPath & "Setting.txt")
            Save_Warning_Counter_On_Registry(pSettings.WarningCounter)
        End If
    End Sub
#End Region

#Region "Timers"
    Private Sub tmrCheckSiren_Tick(sender As Object, e As EventArgs) Handles tmrCheckSiren.Tick
        tmrCheckSiren_Tick_SUB()
    End Sub

    ''' <summary>
    ''' Does nothing in "None" mode, when no locality is set, or while pSettings.InternetConnection
    ''' is False. Otherwise it starts one asynchronous download and returns, and webClientSiren_SUB
    ''' handles the answer.
    ''' </summary>
    Private Sub tmrCheckSiren_Tick_SUB()
        Dim Debug As Boolean = False
        Select Case conCheckWebState
            Case "None"
            Case Else
                Try
                    If conAlarmYishuvName.Trim = "" Then
                        Exit Sub
                    End If
                    If pSettings.InternetConnection Then
                        If Debug = False Then
                            Try
                                Dim aaa = $"https://alerts.example/oref/{ "State_All"}.txt"
                                ' "Test" mode downloads from pSettings.AlarmTestAddress instead of
                                ' the live feed.
                                If conCheckWebState = "Test" Then aaa = pSettings.AlarmTestAddress

                                ' A request still running means the last poll has not answered,
                                ' which is shown as a lost connection.
                                If webClientSiren.IsBusy = False Then
                                    webClientSiren.DownloadStringAsync(New Uri(aaa))
                                Else
                                    SirenInternetConnection = False
                                End If
                                Exit Sub
                            Catch ex As Exception
                                ex = ex
                            End Try
                        End If

                        ' With Debug set to True, the alert list is read from Siren.txt in the
                        ' program folder instead. A plain substring match on the locality name
                        ' then chooses between the siren and the previous audio state.
                        Dim sirenStr = OpenUnicodeTextFile(MainPath + "Siren.txt")

                        If sirenStr.Contains(pSettings.AlarmYishuvName) Then
                            conAudioState = 5
                        Else
                            conAudioState = Last_Audio_State
                        End If
                    End If
                Catch ex As Exception
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Runs when a siren download ends. "OK" or empty text means no alerts, so the connection is
    ''' marked good, the previous audio state returns and SirenData is cleared. Otherwise the JSON
    ''' "data" array is read. A download error makes e.Result throw, which is caught and marks the
    ''' connection lost.
    ''' </summary>
    Private Sub webClientSiren_SUB(sender As Object, e As DownloadStringCompletedEventArgs)

        Dim str = ""
        Dim sirenList = ""
        Try
            str = e.Result.Trim
            If str = "OK" Or str = "" Then  ' jeson=OK   means the API is OK but no data
                SirenInternetConnection = True
                conAudioState = Last_Audio_State
                SirenData = ""
                Exit Sub
            End If

            If pSettings.AlarmYishuvName.Trim = "" Then
                Exit Sub
            End If
            Dim Output As JArray
            Dim root As JObject = JObject.Parse(str)
            Output = root.SelectToken("data")
            Dim strItem As String
            ' Names are compared after ReplaceTavim on both sides, and joined with " | " into
            ' SirenData up to the first match. For example, data ["A","B","C"] with locality "B"
            ' gives SirenData "A | B" and audio state 5. With no match all three names are kept
            ' and the audio state is left as it was.
            For I As Int16 = 0 To Output.Count - 1
                strItem = ReplaceTavim(Output(I))
                Dim selYishuv = ReplaceTavim(pSettings.AlarmYishuvName)
                If sirenList <> "" Then
                    sirenList &= " | "
                End If
                sirenList &= strItem
                If selYishuv = strItem Then
                    conAudioState = 5
                    SirenInternetConnection = True
                    Exit For
                End If
            Next
            SirenData = sirenList
        Catch ex As Exception
            MsgBox("webClientSiren_SUB " & ex.Message)
            SirenInternetConnection = False
        End Try
    End Sub
#End Region

#Region "tsb_Mic_ON_OFF"
    Private Sub tsb_Mic_ON_OFF_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub tsb_Mic_ON_OFF_DoubleClick(sender As Object, e As EventArgs)
    End Sub
#End Region


#Region "tsbMusicPlay"

    ''' <summary>
    ''' Toggles music-folder playback as state 4. The folder must exist and the device must be
    ''' enabled; an empty folder leaves the state at 4 with nothing playing. Index -1 places the
    ''' player before its first file, and the volume comes from row 4.
    ''' </summary>
    Friend Sub tsbMusicPlay_Click_SUB()
        If conClientStatus = "Status_Off" Then
            Beep()
            Exit Sub
        End If

        Select Case conAudioState
            Case 4
                conAudioState = 0
                Exit Sub
            Case Else
                conAudioState = 4
        End Select
        Try

            Dim MusicDir As String = ""

            MusicDir = pSettings.SelMusicDir
            If My.Computer.FileSystem.DirectoryExists(MusicDir) Then
                With bsp
                    If Selected_Device_Is_Enable Then
                        .prMusicDir = MusicDir
                        .prAudioFilesIndex = -1
                        If bsp.EmptyDir Then
                            Exit Sub
                        End If
                        ' Only a folder of one file loops it; the timer moves through a longer list.
                        .prIsLoop = (.prPlayListFiles.Length = 1)
                        .prVolume = Val(dvAudioSourcesEnable(4)("Volume"))
                        .Play()
                    End If
                End With

                tsbPlayMusicFolder.Image = My.Resources.Z_Pause
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub tsbMusicPlay_Click(sender As Object, e As EventArgs) Handles tsbPlayMusicFolder.Click

        tsbMusicPlay_Click_SUB()
    End Sub

#End Region

#Region "tmrSiren"
    ''' <summary>
    ''' The interval is the siren clip's length, so this tick ends the siren, and the setter then
    ''' closes the siren form.
    ''' </summary>
    Private Sub tmrSiren_Tick(sender As Object, e As EventArgs) Handles tmrSiren.Tick
        conAudioState = 0
    End Sub
#End Region
    Private Sub tsbPlayDir_MouseDown(sender As Object, e As MouseEventArgs) Handles tsbPlayMusicFolder.MouseDown
        Select Case e.Button
            Case MouseButtons.Left
            Case MouseButtons.Right
        End Select
    End Sub

#Region "Write LastRestart"
    ''' <summary>
    ''' Saves the events table and writes the new UTC time to LastRestart.txt. Any instance whose
    ''' own LastRestart is earlier sees a later time and restarts through tmrCheckLastRestart.
    ''' </summary>
    Private Sub tsbRestart_Click(sender As Object, e As EventArgs)

        With ucMain1.ucEvents1
            .Save_Events_Table(.prFileName, dtEvents)
        End With
        LastRestart = Now.ToUniversalTime


        WriteLastRestart(LastRestart)

    End Sub

    ''' <summary>
    ''' Stores the time as six space-separated numbers, year month day hour minute second, without
    ''' zero padding.
    ''' </summary>
    Sub WriteLastRestart(selDate As Date)
        Dim str As String = DateTimeToString(selDate)
        SaveUnicodeTextFile(MainPath + "GeneralData\LastRestart.txt", str)
    End Sub

    Function ReadLastRestart() As Date
        Dim str As String = OpenUnicodeTextFile(MainPath + "GeneralData\LastRestart.txt")
        Return StringToDateTime(str)
    End Function

    ''' <summary>
    ''' ForceExit is set first, so the FormClosing raised by Application.Restart skips its prompt
    ''' and save steps.
    ''' </summary>
    Sub Restart()
        ForceExit = True
        Try
            Application.Restart()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Function DateTimeToString(SelDate As Date) As String
        Dim str = ""
        str = str & SelDate.Year.ToString & " " & SelDate.Month.ToString & " " & SelDate.Day.ToString & " " & SelDate.Hour.ToString & " " & SelDate.Minute.ToString & " " & SelDate.Second.ToString
        Return str
    End Function

    ''' <summary>
    ''' Reverses DateTimeToString. Text with fewer than six parts gives a fixed fallback date.
    ''' Hours, minutes and seconds are added to the date, so a value past its usual range carries
    ''' over, e.g. hour 25 moves into the next day.
    ''' </summary>
    Function StringToDateTime(str As String) As Date
        Dim arr() As String
        arr = Split(str, " ")
        If arr.Length < 6 Then
            Return New Date(2000, 9, 19)
        End If
        Dim d As New Date(Val(arr(0)), Val(arr(1)), Val(arr(2)))
        d = d.AddHours(arr(3))
        d = d.AddMinutes(arr(4))
        d = d.AddSeconds(arr(5))
        Return d
    End Function
#End Region
    ''' <summary>
    ''' Restarts when the stored time is later than this process's LastRestart.
    ''' </summary>
    Private Sub tmrCheckLastRestart_Tick(sender As Object, e As EventArgs) Handles tmrCheckLastRestart.Tick

        Dim dd = ReadLastRestart()
        If dd > LastRestart Then
            Restart()
        End If
    End Sub

#Region "Conver MP3 Tool"
    Private Sub tsbMp3Conv_Click(sender As Object, e As EventArgs) Handles tsbMp3Conv.Click
        Try
            Process.Start(pSettings.Mp3ConverterWebAddress)
        Catch ex As Exception
            ex = ex
        End Try
    End Sub
#End Region

#Region "tsbShowCal"
    ''' <summary>
    ''' Saves the button's checked state to settings, then applies it through the shared sub.
    ''' </summary>
    Private Sub tsbShowCal_Click(sender As Object, e As EventArgs) Handles tsbShowCal.Click
        pSettings.ShowCalendar = tsbShowCal.Checked

        tsbShowCal_Click_Sub(pSettings.ShowCalendar)
    End Sub

    ''' <summary>
    ''' Used by both the button and Me_Load_Sub. It sets the button's check, the calendar panel and
    ''' title visibility, and the button image together.
    ''' </summary>
    Private Sub tsbShowCal_Click_Sub(tsbShowCal_Checked As Boolean)
        tsbShowCal.Checked = tsbShowCal_Checked
        ucMain1.pnlCalendar.Visible = tsbShowCal_Checked
        ucMain1.lblCalendarTitle.Visible = tsbShowCal_Checked
        If tsbShowCal_Checked Then
            tsbShowCal.Image = My.Resources.g_calander_view_on
        Else
            tsbShowCal.Image = My.Resources.g_calander_view_off
        End If
    End Sub

#End Region

#Region "tsbShowEmergency"
    Private Sub tsbShowEmergency_Click(sender As Object, e As EventArgs) Handles tsbShowEmergency.Click
        pSettings.ShowEmergency = tsbShowEmergency.Checked
        tsbShowEmergency_Click_Sub(pSettings.ShowEmergency)
    End Sub
    ''' <summary>
    ''' Sets the button check, the emergency panel visibility and the button image from one flag,
    ''' for both the button and start-up.
    ''' </summary>
    Private Sub tsbShowEmergency_Click_Sub(tsbShowEmergency_Checked As Boolean)
        tsbShowEmergency.Checked = tsbShowEmergency_Checked
        ucMain1.pnlEmergency.Visible = tsbShowEmergency_Checked

        If tsbShowEmergency_Checked Then
            tsbShowEmergency.Image = My.Resources.g_alarm_list_view_on
        Else
            tsbShowEmergency.Image = My.Resources.g_alarm_list_view_off
        End If
    End Sub
#End Region

#Region "tsbShowTables"
    Private Sub tsbShowTables_Click(sender As Object, e As EventArgs) Handles tsbShowTables.Click
        pSettings.ShowTables = tsbShowTables.Checked
        tsbShowTables_Click_Sub(pSettings.ShowTables)
    End Sub

    ''' <summary>
    ''' Sets the button check, the tables panel visibility and the button image from one flag, for
    ''' both the button and start-up.
    ''' </summary>
    Private Sub tsbShowTables_Click_Sub(tsbShowTables_Checked As Boolean)
        tsbShowTables.Checked = tsbShowTables_Checked
        ucMain1.pnlTables.Visible = tsbShowTables_Checked

        If tsbShowTables_Checked Then
            tsbShowTables.Image = My.Resources.g_table_list_view_on
        Else
            tsbShowTables.Image = My.Resources.g_table_list_view_off
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Keeps the toolstrip spacer at 50 pixels after every resize.
    ''' </summary>
    Private Sub tsMain_Resize(sender As Object, e As EventArgs) Handles tsMain.Resize
        tslSpace.Width = 50
    End Sub


    ''' <summary>
    ''' Toggles the display form between shown and closed.
    ''' </summary>
    Private Sub tss5_Click(sender As Object, e As EventArgs) Handles tss5.Click
        If frmDisplay_visible = False Then
            frmDislayShow()
        Else
            frmDisplay.Close()
        End If
    End Sub

    ''' <summary>
    ''' The display receives the display count and current mode before it is shown on top.
    ''' </summary>
    Private Sub frmDislayShow()
        If frmDisplay_visible = False Then
            frmDisplay.prCount = pSettings.DisplayCount
            frmDisplay.prState = conState
            frmDisplay.Show()
            frmDisplay.TopMost = True
        End If
    End Sub

    Private Sub frmMain_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged
        e = e
    End Sub

    Private Sub frmMain_RightToLeftLayoutChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftLayoutChanged
        e = e
    End Sub

    ''' <summary>
    ''' Runs the licence lookup. Codes are built from every MAC address plus Read_Special_Code,
    ''' prefixed with "PUB" for Alarm_Pub, and looked up in order in
    ''' "Clients_&lt;Prog_Kind&gt;.txt". The first status other than Status_Unregistered wins and
    ''' its code becomes prClientId. If none is registered, the first code at least 7 characters
    ''' long is kept as the ID for the offer form.
    ''' </summary>
    Private Async Sub tmrCheckClientStatus_Tick(sender As Object, e As EventArgs) Handles tmrCheckClientStatus.Tick
        Dim sClientStatus As String = "Status_Unregistered"
        ' DaysToExpire is an Int16 passed to a Single ByRef parameter, so the days come back
        ' rounded to a whole number.
        Dim DaysToExpire As Int16 = 0
        Try
            Dim vKind As String
            If Prog_Kind = "Alarm_Pub" Then
                vKind = "PUB"
            ElseIf Prog_Kind = "Alarm_IL" Then
                vKind = ""
            Else
                vKind = ""
            End If


            Dim ss As String = "Clients_" + Prog_Kind + ".txt"


            Dim ma() As String
            ma = sc1.GetMacAddress()
            ' One slot is added at the end for the special code, and ClientCode is sized to the
            ' grown list.
            ReDim Preserve ma(ma.Length)
            ma(ma.Length - 1) = Read_Special_Code()
            ReDim ClientCode(ma.Length - 1)

            ' save ma to the root , for DBUser only
            Dim us As String
            ' ma.txt receives the current time, then one code per line; write errors are ignored.
            us = MainPath + "ma.txt"
            Using sw As New StreamWriter(us, False)
                Try
                    sw.WriteLine(DateTime.Now)
                    For i As Int16 = 0 To ma.Length - 1
                        sw.WriteLine(ma(i))
                    Next
                Catch ex As Exception
                    ex = ex
                End Try
            End Using


            For i As Int16 = 0 To ma.Length - 1
                ClientCode(i) = vKind + ma(i)
                Dim sClientsDetailsSTR = Await Get_Clients_Details_STR(ClientCode(i), ss, pSettings.InternetConnection)
                sClientStatus = chk_Status_By_Client_Details_Str(sClientsDetailsSTR, DaysToExpire)
                If sClientStatus <> "Status_Unregistered" Then
                    prClientId = ClientCode(i)
                    GoTo SetStatus
                End If
            Next

            For i As Int16 = 0 To ClientCode.Length - 1
                If ClientCode(i).Trim.Length >= 7 Then
                    prClientId = ClientCode(i)
                    Exit For
                End If
            Next
' Both the normal path and the catch assign the status, so a failed lookup still applies
' Status_Unregistered or the last status computed.
SetStatus:
            conClientStatus(DaysToExpire, bShow_Offer_Licence_Form) = sClientStatus
            SetMeText(conInterfaceLanguage)
        Catch ex As Exception
            MsgBox(ex.Message, , "CheckClientStatus")
            conClientStatus(DaysToExpire, bShow_Offer_Licence_Form) = sClientStatus
        End Try

        ' The timer is switched off after the lookup finishes, so the check runs again only when
        ' something re-enables it.
        tmrCheckClientStatus.Enabled = False

    End Sub

    ''' <summary>
    ''' Splits tab-separated details. At least 30 fields are needed, with the status at 7, the
    ''' client ID at 9 and the expiry date (ymd) at 25. Field 31 must parse as True, or the result
    ''' is Status_Unregistered whatever field 7 says; an empty field 31 counts as False, and fewer
    ''' than 32 fields also give Status_Unregistered.
    ''' </summary>
    Private Function chk_Status_By_Client_Details_Str(Client_Details_Str As String, ByRef selDaysToExpire As Single) As String
        Dim dd As Date
        Dim cci As Boolean = False
        Dim sClientDetails() As String = Split(Client_Details_Str, vbTab)
        Dim selClientStatus = "Status_Unregistered"
        Dim Client_Status = ""
        If sClientDetails.Length >= 30 Then
            Client_Status = sClientDetails(7)
            dd = ConvertStrToDate(sClientDetails(25), "ymd")
            Client_ID = sClientDetails(9)
            If sClientDetails.Length >= 32 Then
                If sClientDetails(31) = "" Then sClientDetails(31) = False.ToString
                cci = CBool(sClientDetails(31))
            Else
                cci = False
            End If
        End If
        If cci = False Then
            Return "Status_Unregistered"
        End If
        Select Case Client_Status
            Case "Status_Forever"
                selClientStatus = "Status_On"
            Case "Status_Off"
                selClientStatus = "Status_Off"
            ' Time_Limited becomes Status_Off once the expiry has passed. Otherwise the days left
            ' come from the tick difference, and fewer than 7 gives Status_Warning. For example,
            ' 3.5 days left gives Status_Warning with 3.5, and 20 days gives Time_Limited.
            Case "Time_Limited"

                If dd < Now Then
                    selClientStatus = "Status_Off"
                Else
                    selDaysToExpire = TicksToDays(dd.Ticks - Now.Ticks)
                    If selDaysToExpire < 7 Then
                        selClientStatus = "Status_Warning"
                    Else
                        selClientStatus = "Time_Limited"
                    End If
                End If

            Case "Status_Unregistered"
                selClientStatus = "Status_Unregistered"
            Case "Status_No_File"
                selClientStatus = "Status_No_File"
        End Select

        Return selClientStatus
    End Function

    ''' <summary>
    ''' Uses the same status mapping as chk_Status_By_Client_Details_Str, but the raw status, expiry
    ''' date, client ID and flag come back through GetClientStatusOLD's ByRef arguments.
    ''' </summary>
    Private Function chkStatusOLd(Code As String, ByRef DaysToExpire As Single, WebFilename As String, InternetConnection As Boolean) As String
        Dim dd As Date

        Dim Client_Details_Str As String = ""
        Dim cci As Boolean = False

        Dim str = GetClientStatusOLD(Code, Client_Details_Str, dd, Client_ID, cci, WebFilename, InternetConnection)
        If cci = False Then
            Return "Status_Unregistered"
        End If

        Dim selClientStatus = "Status_Unregistered"
        Select Case str
            Case "Status_Forever"
                selClientStatus = "Status_On"
            Case "Status_Off"
                selClientStatus = "Status_Off"
            Case "Time_Limited"

                If dd < Now Then
                    selClientStatus = "Status_Off"
                Else
                    DaysToExpire = TicksToDays(dd.Ticks - Now.Ticks)
                    If DaysToExpire < 7 Then
                        selClientStatus = "Status_Warning"
                    Else
                        selClientStatus = "Time_Limited"
                    End If
                End If

            Case "Status_Unregistered"
                selClientStatus = "Status_Unregistered"
            Case "Status_No_File"
                selClientStatus = "Status_No_File"
        End Select

        Return selClientStatus
    End Function


End Class
