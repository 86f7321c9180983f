' Provides the options dialog, whose constructor hosts the licence user control and sets layout
' direction. Its Load handler copies current values from pSettings and frmMain into the controls
' and binds the settlement combo to cYishuvim1's name view. The conInterfaceLanguage setter
' relabels every control through gTrans, and the language radio buttons push a choice both to
' frmMain and back into this form. Closing saves pSettings and the audio sources table, then stops
' any alarm preview. State is shared through AfterNew, frm_Options_Visible, pSettings and
' frmMain's properties.
Imports System.Text
Imports cYishuvimAreas.modYishuvimData

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    '##########################################################################################################
    Dim cYishuvim1 As New cYishuvimAreas.cYishuvimAreas("sfjskjfs45395")

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AfterNew = True
        ' uc1 is created by its field initializer before this body runs, so it already exists
        ' here; it sits just under lblLicence and stays left-to-right whatever the form direction.
        tpLicence.Controls.Add(uc1)
        uc1.Location = New Point(0, lblLicence.Height)
        uc1.RightToLeft = RightToLeft.No
        uc1.BringToFront()

        ' The language setter only changes direction when the new value differs from its Hebrew
        ' default, so for a Hebrew interface the direction chosen here is the one kept.
        Select Case frmMain.conInterfaceLanguage
            Case cLanguage.Hebrew, cLanguage.Arabic
                RightToLeft = Windows.Forms.RightToLeft.Yes
            Case cLanguage.English
                RightToLeft = Windows.Forms.RightToLeft.No
        End Select


    End Sub

    ''' <summary>
    ''' Only the two listed kinds change anything; any other value leaves the radio buttons as
    ''' designed. "Alarm_Pub" also forces the stored interface language to English.
    ''' </summary>
    Public WriteOnly Property conProgKind As String 'Program kind
        Set(value As String)

            Select Case value
                Case "Alarm_Pub"
                    pSettings.InterfaceLanguage = cLanguage.English
                    rbnCleverSign.Visible = False
                    rbnSiren.Visible = False
                Case "Alarm_IL"
                    rbnCleverSign.Visible = True
                    rbnSiren.Visible = True

            End Select

        End Set
    End Property

    ''' <summary>
    ''' True starts previewing the selected alarm file and False stops it. While the client status
    ''' is "Status_Off" it only beeps, so even the stop call made on close changes nothing.
    ''' </summary>
    Private Sub Play_Or_Stop_Sub(sel_Play_Or_Stop As Boolean)

        If frmMain.conClientStatus = "Status_Off" Then
            Beep()
            Exit Sub
        End If

        Try
            If sel_Play_Or_Stop Then

                ' The siren-check timer is paused during the preview and re-enabled on stop, with
                ' conAudioState switched between editing and bell to match.
                frmMain.tmrCheckSiren.Enabled = False
                frmMain.conAudioState = AudioState_Editing

                ' Volume comes from the Alarms row's "Volume" text through Val then CByte, e.g.
                ' "80" gives 80. A value above 255 makes CByte throw, the catch shows the message
                ' and the button image stays unchanged.
                bsp.Play_Playlist({MainPath & "Alarms/" & pSettings.AlarmSoundFileName}, CByte(Val(dvAudioSourcesEnable(eAudioSource.Alarms)("Volume"))), False)
                btnPlaySiren.Image = My.Resources.Z_Pause

            Else

                frmMain.tmrCheckSiren.Enabled = True
                frmMain.conAudioState = AudioState_Bell
                bsp.CloseClip()
                btnPlaySiren.Image = My.Resources.Z_Play
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing until dtAudioSources is loaded; otherwise it only repaints the form.
    ''' </summary>
    Sub RefreshBinding()

        If dtAudioSources Is Nothing Then Exit Sub
        Refresh()

    End Sub

    ''' <summary>
    ''' Starts as Hebrew, so a first set to Hebrew skips the direction, about-image and font block
    ''' in the setter.
    ''' </summary>
    Private MyInterfaceLanguage As Byte = cLanguage.Hebrew

    ''' <summary>
    ''' Direction, about image and font are applied only on a real change, but uc1 and all captions
    ''' are refreshed on every set, so setting the same value still relabels the form.
    ''' </summary>
    Public WriteOnly Property conInterfaceLanguage As Byte 'set the interface language in this control and in UserControl1
        Set(value As Byte)

            If MyInterfaceLanguage <> value Then 'a new value for interface language

                MyInterfaceLanguage = value

                Select Case MyInterfaceLanguage 'must be first
                    Case cLanguage.Hebrew, cLanguage.Arabic
                        Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                        pnlAbout.BackgroundImage = My.Resources.g_about_he
                    Case cLanguage.English
                        Me.RightToLeft = Windows.Forms.RightToLeft.No
                        pnlAbout.BackgroundImage = My.Resources.g_about_en
                End Select

                Select Case MyInterfaceLanguage
                    Case cLanguage.Hebrew
                        ' Arabic uses a different font face from Hebrew and English.
                        Call changeFontName("Arial", 1, Me)
                    Case cLanguage.Arabic
                        Call changeFontName("Sakkal majalla", 1, Me)
                    Case cLanguage.English 'English
                        Call changeFontName("Arial", 1, Me)

                End Select

            End If

            MyInterfaceLanguage = value

            uc1.prInterfaceLanguage = value

            lblDisplayLinesCount.Text = gTrans(Trans.מספר_השורות_לתצוגה, MyInterfaceLanguage)
            BtnOK.Text = gTrans(Trans.סגור, MyInterfaceLanguage)

            btnTeamViewer.Text = gTrans(Trans.שליטה_מרחוק, MyInterfaceLanguage)
            chkShowSimulationButton.Text = gTrans(Trans.הצג_זמן_מדומה, MyInterfaceLanguage)
            chkAdvance.Text = gTrans(Trans.מתקדם, MyInterfaceLanguage)
            chkShowRestartBtn.Text = gTrans(Trans.כפתור_אתחול, MyInterfaceLanguage)

            chkShowRestartBtn.Text = gTrans(Trans.אפשרויות, MyInterfaceLanguage)
            btnCheckLicenceStatus.Text = gTrans(Trans.בדוק_מצב_רישיון, MyInterfaceLanguage)

            lblLang.Text = gTrans(Trans.בחירת_שפת_מימשק, MyInterfaceLanguage)
            lblLicence.Text = gTrans(Trans.רישיון_תוכנה, MyInterfaceLanguage)
            lblLocation.Text = gTrans(Trans.בחירת_מיקום_גיאוגרפי, MyInterfaceLanguage)
            lblOthers.Text = gTrans(Trans.שונות, MyInterfaceLanguage)
            lblFontSize.Text = gTrans(Trans.גודל_הגופן, MyInterfaceLanguage)

            chkShowRestartBtn.Text = "#######"

            ' Language choices keep fixed captions in their own script, so each stays recognisable
            ' whatever the interface language.
            rbnEnglish.Text = "English"
            rbnEY.Text = gTrans(Trans.ישראל, MyInterfaceLanguage)
            rbnHebrew.Text = "עברית"
            rbnArabic.Text = "عربيه"
            rbnHL.Text = gTrans(Trans.חו_ל, MyInterfaceLanguage)

            rbnCivil.Text = gTrans(Trans.לוח_לועזי, MyInterfaceLanguage)
            rbnJewish.Text = gTrans(Trans.לוח_עברי, MyInterfaceLanguage)
            lblCalendar.Text = gTrans(Trans.בחירת_לוח_שנה, MyInterfaceLanguage)

            rbnSiren.Text = gTrans(Trans.התרעות, MyInterfaceLanguage)
            rbnManuelBell_audioDevices.Text = gTrans(Trans.צלצול_ידני_התקן_שמע, MyInterfaceLanguage)
            rbnMusicFolder.Text = gTrans(Trans.נגן_מוסיקה, MyInterfaceLanguage)
            rbnCleverSign.Text = gTrans(Trans.הצג_החכם, MyInterfaceLanguage)
            ' The window title is left blank in every language.
            Me.Text = ""

            btnSelectManuelAlarmFile.Text = gTrans(Trans.בחר, MyInterfaceLanguage)
            btnSelMusicDirectory.Text = gTrans(Trans.בחר, MyInterfaceLanguage)

            grpUserAlarm.Text = gTrans(Trans.צלצול_ידני, MyInterfaceLanguage)
            grpMusicFolder.Text = gTrans(Trans.נגן_מוסיקה, MyInterfaceLanguage)

            lblVolume_MusicFolder.Text = gTrans(Trans.עוצמה, MyInterfaceLanguage)
            lblVolume_UserAlram.Text = gTrans(Trans.עוצמה, MyInterfaceLanguage)
            ' Label1 gets the same volume caption as the two volume labels above.
            Label1.Text = gTrans(Trans.עוצמה, MyInterfaceLanguage)

            rbnCheckOrefWeb.Text = gTrans(Trans.התרעות_פקוד_העורף, MyInterfaceLanguage)
            rbnCheckTestWeb.Text = gTrans(Trans.בדיקת_מערכת, MyInterfaceLanguage)
            rbnDontCheck.Text = gTrans(Trans.ללא_התרעות, MyInterfaceLanguage)

            lblAlarms.Text = gTrans(Trans.התרעות, MyInterfaceLanguage)
            lblAdvanceOptions.Text = gTrans(Trans.אפשרויות, MyInterfaceLanguage)

            Label3.Text = gTrans(Trans.שם_המקום, MyInterfaceLanguage)
            Label4.Text = gTrans(Trans.אזור_התרעה, MyInterfaceLanguage)
            btnAlarmSound.Text = gTrans(Trans.בחר_קובץ_התרעה, MyInterfaceLanguage)
            chkInternet.Text = gTrans(Trans.חיבור_אינטרנט, MyInterfaceLanguage)
            chkShowDisplay.Text = gTrans(Trans.תצוגת_טבלת_אירועים, MyInterfaceLanguage)
            lblAudioDevices.Text = gTrans(Trans.התקן_השמע_לצלצולים, MyInterfaceLanguage)

            rbnLanguage.Text = gTrans(Trans.שפת_מימשק, MyInterfaceLanguage)
            rbnCalendar.Text = gTrans(Trans.לוח_שנה, MyInterfaceLanguage)
            rbnLicence.Text = gTrans(Trans.רישיון_תוכנה, MyInterfaceLanguage)
            rbnAbout.Text = gTrans(Trans.אודות, MyInterfaceLanguage)
            rbnOther.Text = gTrans(Trans.שונות, MyInterfaceLanguage)
            rbnFeedback.Text = gTrans(Trans.משוב, MyInterfaceLanguage)

            lblFeedBack.Text = gTrans(Trans.שלח_משוב, MyInterfaceLanguage)
            lblEmailAddress.Text = gTrans(Trans.כתובת_דוא_ל, MyInterfaceLanguage)
            lblFeedBackTitle.Text = gTrans(Trans.תוכן_המכתב, MyInterfaceLanguage)
            btnSendFeedback.Text = gTrans(Trans.שלח, MyInterfaceLanguage)

            ToolTip1.SetToolTip(btnSelectManuelAlarmFile, gTrans(Trans.בחר_צלצול_ידני_להשמעה_מיידית, MyInterfaceLanguage))

        End Set
    End Property

    Private myPlay_Or_Stop As Boolean = False

    ''' <summary>
    ''' Acts only on a user selection: items and text set in Load arrive while the combo is
    ''' unfocused, so they are ignored.
    ''' </summary>
    Private Sub cmbAlarmDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAudioDevices.SelectedIndexChanged
        If cmbAudioDevices.Focused = False Then Exit Sub 'after frmmainload
        If cmbAudioDevices.SelectedIndex < 0 Then Exit Sub 'after frmmainload

        bsp.prWinInt = frmMain.Handle.ToInt32()
        ' The player index is looked up by name because the combo lists only enabled devices, so
        ' its positions can differ from AudioDeviceArr positions. The stored index is CByte of the
        ' combo position, so a position above 255 would throw.
        bsp.prAudioDeviceIndex = GetAudioIndexByName(cmbAudioDevices.Text)
        pSettings.AudioDeviceIndex = CByte(cmbAudioDevices.SelectedIndex)
        pSettings.AudioDeviceName = cmbAudioDevices.Text
        Selected_Device_Is_Enable = Audio_Device_Exist(pSettings.AudioDeviceName, Device_Is_Enable_Show_Alarm)

    End Sub
    '##########################################################################################################

    Private AfterNew As Boolean = False

    ''' <summary>
    ''' Runs only after construction and only for the button becoming checked, not the one being
    ''' unchecked. frmMain is updated first, then this form's captions.
    ''' </summary>
    Private Sub rbnEnglish_CheckedChanged(sender As Object, e As EventArgs) Handles rbnEnglish.CheckedChanged

        If AfterNew = False OrElse rbnEnglish.Checked = False Then Exit Sub

        frmMain.conInterfaceLanguage = cLanguage.English
        conInterfaceLanguage = cLanguage.English

    End Sub

    Private Sub rbnHebrew_CheckedChanged(sender As Object, e As EventArgs) Handles rbnHebrew.CheckedChanged

        If AfterNew = False OrElse rbnHebrew.Checked = False Then Exit Sub
        frmMain.conInterfaceLanguage = cLanguage.Hebrew
        conInterfaceLanguage = cLanguage.Hebrew

    End Sub

    Dim uc1 As New ucLicenceData

    ''' <summary>
    ''' Closing always saves both files, so changes made anywhere in the dialog persist without a
    ''' separate save step.
    ''' </summary>
    Private Sub frmOptions_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        pSettings.SaveSettings(MainPath & "Setting.txt")
        SaveAudioSourcesFile(MainPath & "GeneralData\AudioSources.dat", dtAudioSources)

        Call Play_Or_Stop_Sub(False)
        ' Cleared last, after saving and stopping the preview.
        frm_Options_Visible = False

    End Sub

    Private Sub frmOptions_Invalidated(sender As Object, e As InvalidateEventArgs) Handles Me.Invalidated

    End Sub

    Private Sub frmOptions_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

    End Sub

    ''' <summary>
    ''' Program kind is applied before the language, then the matching language radio is checked.
    ''' Since AfterNew is already True, that check re-sends the current language to frmMain and to
    ''' this form.
    ''' </summary>
    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles Me.Load

        frm_Options_Visible = True

        Me.conProgKind = Prog_Kind

        Me.conInterfaceLanguage = frmMain.conInterfaceLanguage

        RefreshBinding()

        Select Case MyInterfaceLanguage
            Case cLanguage.Hebrew
                rbnHebrew.Checked = True
            Case cLanguage.English
                rbnEnglish.Checked = True
            Case cLanguage.Arabic

                rbnArabic.Checked = True

        End Select


        ' Hebrew can be picked only in the "Alarm_IL" program kind.
        rbnHebrew.Enabled = (Prog_Kind = "Alarm_IL")

        ' IsChool on the current location decides whether rbnEY or rbnHL starts checked.
        Dim BolChool As Boolean = IsChool(frmMain.conLocation)

        If BolChool = False Then
            rbnEY.Checked = True
        Else
            If BolChool Then rbnHL.Checked = True
        End If

        Dim myIsJewish = frmMain.conIsJewish

        If myIsJewish = False Then
            rbnCivil.Checked = True
        Else
            If myIsJewish Then rbnJewish.Checked = True
        End If

        lblAlarmSound.Text = pSettings.AlarmSoundFileName

        ' The three text boxes bind to the same view as the combo, so they follow the selected
        ' settlement. DataSourceUpdateMode.Never keeps edits in them from writing back into the
        ' view.
        cmbYishuvim.DataSource = cYishuvim1.dvYishuvimNames
        cmbYishuvim.DisplayMember = Yish_Name


        ' Clearing first keeps one Text binding per box, since adding a second binding to the same
        ' property throws.
        txtYishuvCode.DataBindings.Clear()
        txtYishuvCode.DataBindings.Add(New Binding("Text", cYishuvim1.dvYishuvimNames, Yish_Code, True, DataSourceUpdateMode.Never))

        txtAreaName.DataBindings.Clear()
        txtAreaName.DataBindings.Add(New Binding("Text", cYishuvim1.dvYishuvimNames, Yish_Area_Name, True, DataSourceUpdateMode.Never))

        txtAreaCode.DataBindings.Clear()
        txtAreaCode.DataBindings.Add(New Binding("Text", cYishuvim1.dvYishuvimNames, Yish_Area_Code, True, DataSourceUpdateMode.Never))

        cmbYishuvim.Text = pSettings.AlarmYishuvName

        ' An unrecognised state leaves all three radios unchecked and btnPlaySiren as designed.
        Select Case frmMain.conCheckWebState
            Case "Oref"
                rbnCheckOrefWeb.Checked = True
                btnPlaySiren.Enabled = True
            Case "Test"
                rbnCheckTestWeb.Checked = True
                btnPlaySiren.Enabled = True
            Case "None"
                rbnDontCheck.Checked = True
                btnPlaySiren.Enabled = True

        End Select


        ' The stored percentage gets a " %" suffix, e.g. 100 shows as "100 %".
        cmbFontSize.Text = pSettings.FontSize & " %"
        cmbDisplayLinesCount.Text = pSettings.DisplayCount.ToString

        txtMp3Converter.Text = pSettings.Mp3ConverterWebAddress

        txtMp3CutterWebAddress.Text = pSettings.Mp3CutterWebAddress

        chkShowRestartBtn.Checked = pSettings.ShowRestartBtn

        chkInternet.Checked = frmMain.conInternetConnection

        chkAdvance.Checked = pSettings.Advance
        chkShowDisplay.Checked = pSettings.ShowDisplay
        chkURL_Using.Checked = pSettings.UrlUsing
        ' The registry button shows only when the internet connection box is unchecked.
        btnShowRegEdit.Visible = chkInternet.Checked = False
        txtSupportPhone.Text = pSettings.Support_Phone
        txtPass.Visible = False

        ' The device list is refreshed before filling the combo; only entries that are non-null
        ' and enabled are added.
        Update_Audio_Devices()

        cmbAudioDevices.Items.Clear()
        If AudioDeviceEnableCount > 0 Then
            For i As Short = 0 To AudioDeviceArr.Count - 1
                If (AudioDeviceArr.Item(i) Is Nothing) = False Then 'List devices only
                    If AudioDeviceEnable(i) Then cmbAudioDevices.Items.Add(AudioDeviceArr.Item(i))

                End If
            Next
            ' Setting the saved name while the combo is unfocused leaves the selection handler
            ' inert.
            cmbAudioDevices.Text = pSettings.AudioDeviceName
        Else
            cmbAudioDevices.Text = ""
        End If
        ' The manual-bell volume must lie within the control's Minimum and Maximum, or assigning
        ' Value throws.
        nudMauelBellVolume.Value = CDec(dvAudioSourcesEnable(eAudioSource.ManuelBell).Item("Volume"))
        ' An index past the listed devices falls back to 0, e.g. stored 3 with two items gives 0.
        If pSettings.AudioDeviceIndex > cmbAudioDevices.Items.Count - 1 Then pSettings.AudioDeviceIndex = 0
        If pSettings.AudioDeviceName Is Nothing Then pSettings.AudioDeviceName = ""

        lblManuelAlarmFile.Text = pSettings.ManuelFileName

        lblMusicDirectory.Text = pSettings.SelMusicDir

        ' Licence data is filled from the main form's client id, and the About page is selected
        ' last so the dialog opens on it.
        uc1.SetData(frmMain.prClientId)
        rbnAbout.Checked = True

    End Sub

    ''' <summary>
    ''' Builds a mailto URI and opens it with the default handler. Subject and body are
    ''' percent-escaped with Nothing treated as empty, e.g. "Hi there" becomes "Hi%20there". The
    ''' address is appended unescaped.
    ''' </summary>
    Private Sub SendMailByDefaultProgram(Address As String, Subject As String, Body As String)

        Dim builder As New StringBuilder

        builder.Append("mailto:" + Address)
        builder.Append("?subject=" + Uri.EscapeDataString(If(Subject, "")))
        builder.Append("&body=" + Uri.EscapeDataString(If(Body, "")))
        Process.Start(builder.ToString())
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which saves settings and stops the preview.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.Close()

    End Sub

    Private Sub lblLicenceState_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub lblLicenceState_CursorChanged(sender As Object, e As EventArgs)

    End Sub

End Class
